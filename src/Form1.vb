' Computes body mass index from a height picked in feet and inch drop-downs and a typed weight,
' names the body type, and rates weight-related disease risk when a waist size is given. The load
' handler fills the drop-downs. The calculate handler checks the inputs, writes every result as
' lines in one label, then disables its own button. Any input change turns the label gray and
' enables the button again, so old results look stale until the next calculation.
Imports System.Math

Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'populate list boxes
        Dim i As Integer = 0
        For i = 1 To 6
            ' Feet choices run 3 to 8 (i + 2 for i = 1 to 6). The blank item added after each list
            ' lets the user pick nothing, which the calculate handler rejects.
            cbx_Feet.Items.Add(i + 2)
        Next
        cbx_Feet.Items.Add("")

        For i = 0 To 11
            cbx_Inches.Items.Add(i)
        Next
        cbx_Inches.Items.Add("")
    End Sub

    Private Sub btn_Calculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Calculate.Click
        Dim total_inches As Single = 0.0
        Dim bmi As Double
        Dim susceptibility As String
        Dim ideal_weight As Integer
        Dim weight As Integer = 0
        Dim waist As Single

        'set default value
        bmi = 0
        ' This stays "average" when a positive waist is entered and bmi is under 25, or when the
        ' waist is numeric but not above zero, because no risk branch runs then.
        susceptibility = "average"

        'input validation 
        If cbx_Feet.Text = "" Then
            MsgBox("You must first enter values before clicking 'View Results")
            Exit Sub
        End If

        If cbx_Inches.Text = "" Then
            MsgBox("You must first enter values before clicking 'View Results")
            Exit Sub
        End If

        ' Weight only needs to pass IsNumeric here. CInt below rounds it, for example 150.6
        ' becomes 151, and writing it back shows the user the value used.
        If Not IsNumeric(txt_Weight.Text) Then
            MsgBox("You must first enter values before clicking 'View Results")
            Exit Sub
        End If

        'calculate the total height
        total_inches = Single.Parse(cbx_Feet.Text) * 12 + Single.Parse(cbx_Inches.Text)

        weight = CInt(txt_Weight.Text)
        txt_Weight.Text = weight.ToString()

        'change font color
        lbl_Results.ForeColor = Color.Black

        'calculate bmi
        bmi = Int(weight * 703 / (total_inches ^ 2) * 10) / 10

        'input validation
        If bmi <= 0 Then
            ' Bmi is truncated to one decimal by Int(x*10)/10. For example, 150 lb at 66 in gives
            ' 150*703/4356 = 24.207, then 242.07, then 242, so 24.2. A weight of zero or less, or
            ' one tiny enough to truncate to 0, lands here.
            MsgBox("You must first enter values before clicking 'View Results'.")
            Exit Sub
        End If

        'display bmi
        lbl_Results.Text = "Body Mass Index (BMI) = " & bmi.ToString()

        If bmi < 18.5 Then
            lbl_Results.Text += Chr(13) & Chr(10) & "Body type: Underweight"
        End If

        ' Since bmi has a single decimal, the bounds 18.5, 24.9, 29.9 and 39.9/40 leave no gaps,
        ' so exactly one body-type line is added.
        If bmi >= 18.5 And bmi <= 24.9 Then
            lbl_Results.Text += Chr(13) & Chr(10) & "Body type: Healthy Weight"
        End If

        If bmi > 24.9 And bmi <= 29.9 Then
            lbl_Results.Text += Chr(13) & Chr(10) & "Body type: Overweight"
        End If

        If (bmi > 29.9 And bmi <= 39.9) Then
            lbl_Results.Text += Chr(13) & Chr(10) & "Body type: Obese"
        End If

        If bmi >= 40 Then
            lbl_Results.Text += Chr(13) & Chr(10) & "Body type: Extremely Obese"
        End If

        'check the waist measurement
        If IsNumeric(txt_waist.Text) Then

            'check the validity of the waist measurement
            If Single.Parse(txt_waist.Text) > 0 Then

                'get waist measurement converted to a single
                waist = Single.Parse(txt_waist.Text)

                'use waist measurement to determine risk "susceptibility"
                If bmi >= 25 Then
                    ' Later checks overwrite earlier ones, so the highest band reached wins. A
                    ' large waist raises risk one step only for bmi 25 to 34.9. From 35 up the
                    ' waist is ignored.
                    susceptibility = "increased"
                    ' If neither sex button is checked, the waist never changes the risk.
                    If rad_Male.Checked = True And waist > 40 Then
                        susceptibility = "high"
                    End If
                    If rad_Female.Checked = True And waist > 35 Then
                        susceptibility = "high"
                    End If
                End If

                ' Example: bmi 31, male, waist 42 gives "increased", then "high" at the first
                ' check below, then "very high".
                If bmi >= 30 Then
                    susceptibility = "high"
                    If rad_Male.Checked = True And waist > 40 Then
                        susceptibility = "very high"
                    End If
                    If rad_Female.Checked = True And waist > 35 Then
                        susceptibility = "very high"
                    End If
                End If

                If bmi >= 35 Then
                    susceptibility = "very high"
                End If

                If bmi >= 40 Then
                    susceptibility = "extremely high"
                End If

            End If

        Else
            'if waist measurement not entered then set default value for susceptibility
            susceptibility = "unknown"
        End If

        'display calculation for healthy weight
        ideal_weight = CInt((24.9 * (total_inches ^ 2)) / 703)

        ' Uses the bmi formula solved for weight at bmi 24.9, with CInt rounding. At 66 in,
        ' 24.9*4356/703 = 154.29, so 154. A 150 lb weight shows a difference of -4, and a negative
        ' difference means below the maximum.
        lbl_Results.Text += Chr(13) & Chr(10) & "Maximim healthy weight: " & ideal_weight.ToString & " pounds, " & "a difference of " & (weight - ideal_weight).ToString & " pounds."

        'display disease susceptibility
        lbl_Results.Text += Chr(13) & Chr(10) & "Weight-related disease risk is " & susceptibility & "."

        'give warning about cannot calculate susceptibility without waist measurement
        If susceptibility = "unknown" Then
            lbl_Results.Text += Chr(13) & Chr(10) & "(Cannot determine risk without waist measurement.)"
        End If

        ' The button stays disabled until one of the change handlers below enables it again.
        btn_Calculate.Enabled = False
    End Sub

    Private Sub cbx_Feet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_Feet.SelectedIndexChanged
        ' Gray marks the shown results as out of date. The calculate handler sets the label back
        ' to black.
        lbl_Results.ForeColor = Color.Gray
        btn_Calculate.Enabled = True
    End Sub

    Private Sub cbx_Inches_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_Inches.SelectedIndexChanged
        lbl_Results.ForeColor = Color.Gray
        btn_Calculate.Enabled = True
    End Sub

    Private Sub txt_Weight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Weight.TextChanged
        lbl_Results.ForeColor = Color.Gray
        btn_Calculate.Enabled = True
    End Sub

    Private Sub txt_waist_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_waist.TextChanged
        lbl_Results.ForeColor = Color.Gray
        btn_Calculate.Enabled = True
    End Sub

    Private Sub rad_Male_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_Male.CheckedChanged
        lbl_Results.ForeColor = Color.Gray
        btn_Calculate.Enabled = True
    End Sub

    Private Sub rad_Female_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_Female.CheckedChanged
        lbl_Results.ForeColor = Color.Gray
        btn_Calculate.Enabled = True
    End Sub

    Private Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click
        ' Clearing a text box that held text raises its TextChanged handler, which enables the
        ' calculate button again.
        cbx_Feet.Text = ""
        cbx_Inches.Text = ""
        txt_Weight.Text = ""
        txt_waist.Text = ""
        lbl_Results.Text = ""
    End Sub
End Class

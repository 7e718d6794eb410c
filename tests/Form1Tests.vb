''' <summary>
''' Drives Form1 as the program starts it: created, shown, and used through its own controls.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test drives its own fresh
    ''' Form1, and Dispose closes it afterwards.
    ''' </summary>
    Private ReadOnly form As New Form1()

    Public Sub New()
        ' Showing the form runs its Load event and creates its controls, as happens when the
        ' program starts.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Find(name As String) As Control
        ' Looks a control up by its Name among the form's own child controls.
        Return form.Controls(name)
    End Function

    ''' <summary>
    ''' Waist defaults to blank, so callers that omit it test the no-waist path; exactly one sex
    ''' button is checked.
    ''' </summary>
    Private Sub Enter(feet As String, inches As String, weight As String, Optional waist As String = "", Optional female As Boolean = False)
        Find("cbx_Feet").Text = feet
        Find("cbx_Inches").Text = inches
        Find("txt_Weight").Text = weight
        Find("txt_waist").Text = waist
        CType(Find(If(female, "rad_Female", "rad_Male")), RadioButton).Checked = True
    End Sub

    Private Function ViewResults() As String()
        CType(Find("btn_Calculate"), Button).PerformClick()
        ' Splits on CRLF and keeps empty entries, so index 1 is always the body-type line and Last
        ' is the risk line.
        Return Find("lbl_Results").Text.Split({vbCrLf}, StringSplitOptions.None)
    End Function

    ''' <summary>Clicks View Results and tells whether a message box came up; closes it.</summary>
    Private Function ViewResultsShowsMessage() As Boolean
        Dim shown As Boolean = False
        ' A WinForms timer ticks on the UI thread through the message loop that runs while the
        ' message is up, so it can close the message during the click.
        Using timer As New Timer() With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' ToList takes a copy of the open forms because closing one
                                       ' changes Application.OpenForms while it is being looped
                                       ' over.
                                       For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If open IsNot form Then shown = True : open.Close()
                                       Next
                                   End Sub
            timer.Start()
            ' This returns only after the click handler finishes, so shown reflects whatever came
            ' up during the click.
            ViewResults()
        End Using
        Return shown
    End Function

    <Fact>
    Public Sub StartOpensTheWindowWithTheHeightLists()
        Assert.Equal("Adult Body Mass Index Calculator", form.Text.Trim())
        Assert.Equal({"3", "4", "5", "6", "7", "8", ""}, CType(Find("cbx_Feet"), ComboBox).Items.Cast(Of Object).Select(Function(i) i.ToString()))
        Assert.Equal(Enumerable.Range(0, 12).Select(Function(i) i.ToString()).Concat({""}), CType(Find("cbx_Inches"), ComboBox).Items.Cast(Of Object).Select(Function(i) i.ToString()))
    End Sub

    <Fact>
    Public Sub ViewResultsWritesEveryResultAndDisablesItself()
        ' 5 ft 10 in is 70 in; BMI is 703 × 208.6 / 70² = 29.93, shown as 29.9. The maximum is
        ' 24.9 × 4900 / 703 ≈ 173.6, shown as 174. The difference is taken from the weight rounded
        ' to 209, so 209 − 174 = 35.
        Enter("5", "10", "208.6", "42")
        Assert.Equal({"Body Mass Index (BMI) = 29.9",
                      "Body type: Overweight",
                      "Maximim healthy weight: 174 pounds, a difference of 35 pounds.",
                      "Weight-related disease risk is high."}, ViewResults())
        Assert.Equal("209", Find("txt_Weight").Text)
        Assert.Equal(Color.Black, Find("lbl_Results").ForeColor)
        Assert.False(Find("btn_Calculate").Enabled)
    End Sub

    ''' <summary>
    ''' The cases are a blank feet box, a blank inches box, a non-numeric weight and a zero weight.
    ''' </summary>
    <Theory>
    <InlineData("", "10", "180")>
    <InlineData("5", "", "180")>
    <InlineData("5", "10", "heavy")>
    <InlineData("5", "10", "0")>
    Public Sub InvalidInputShowsTheMessageAndNoResult(feet As String, inches As String, weight As String)
        Enter(feet, inches, weight)
        Assert.True(ViewResultsShowsMessage())
        Assert.Equal("", Find("lbl_Results").Text)
    End Sub

    <Theory>
    <InlineData("cbx_Feet", "6")>
    <InlineData("cbx_Inches", "11")>
    <InlineData("txt_Weight", "181")>
    <InlineData("txt_waist", "43")>
    <InlineData("rad_Female", "")>
    Public Sub ChangingAnInputGraysTheResultsAndEnablesViewResults(input As String, value As String)
        Enter("5", "10", "180", "42")
        ViewResults()
        ' A radio button changes through Checked; every other input changes through Text.
        If TypeOf Find(input) Is RadioButton Then CType(Find(input), RadioButton).Checked = True Else Find(input).Text = value
        Assert.Equal(Color.Gray, Find("lbl_Results").ForeColor)
        Assert.True(Find("btn_Calculate").Enabled)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheEntriesAndResultsButKeepsTheSex()
        Enter("5", "10", "180", "42", female:=True)
        ViewResults()
        CType(Find("btn_Clear"), Button).PerformClick()
        For Each name In {"cbx_Feet", "cbx_Inches", "txt_Weight", "txt_waist", "lbl_Results"}
            Assert.Equal("", Find(name).Text)
        Next
        Assert.True(CType(Find("rad_Female"), RadioButton).Checked)
    End Sub

    ''' <summary>
    ''' At 70 in, 125 lb gives a BMI of 17.9 and 174 lb gives 24.96. At 65 in, 240 lb gives 39.9. At
    ''' 70 in, 280 lb gives 40.2.
    ''' </summary>
    <Theory>
    <InlineData("5", "10", "125", "Body type: Underweight")>
    <InlineData("5", "10", "174", "Body type: Healthy Weight")>
    <InlineData("5", "5", "240", "Body type: Obese")>
    <InlineData("5", "10", "280", "Body type: Extremely Obese")>
    Public Sub BodyTypeFollowsTheBmiBands(feet As String, inches As String, weight As String, bodyType As String)
        Enter(feet, inches, weight)
        Assert.Equal(bodyType, ViewResults()(1))
    End Sub

    ''' <summary>
    ''' At 70 in the weights give BMIs of 21.5, 25.8, 31.6, 35.9 and 40.2. The cases pin waist
    ''' limits of 40 in for men and 35 in for women, show that the lowest and highest bands ignore
    ''' the waist, and show that a waist of 0 gives average.
    ''' </summary>
    <Theory>
    <InlineData("150", "50", False, "average")>
    <InlineData("180", "40", False, "increased")>
    <InlineData("180", "35", True, "increased")>
    <InlineData("180", "36", True, "high")>
    <InlineData("220", "40", False, "high")>
    <InlineData("220", "41", False, "very high")>
    <InlineData("220", "36", True, "very high")>
    <InlineData("250", "30", False, "very high")>
    <InlineData("280", "30", True, "extremely high")>
    <InlineData("220", "0", False, "average")>
    Public Sub DiseaseRiskFollowsBmiSexAndWaist(weight As String, waist As String, female As Boolean, risk As String)
        Enter("5", "10", weight, waist, female)
        Assert.Equal("Weight-related disease risk is " & risk & ".", ViewResults().Last())
    End Sub

    <Fact>
    Public Sub DiseaseRiskIsUnknownWithoutAWaist()
        Enter("5", "10", "220")
        ' Skip(3) drops the BMI, body-type and maximum-weight lines.
        Assert.Equal({"Weight-related disease risk is unknown.", "(Cannot determine risk without waist measurement.)"}, ViewResults().Skip(3))
    End Sub
End Class

Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents cbx_Feet As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_Inches As System.Windows.Forms.ComboBox
    Friend WithEvents txt_Weight As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btn_Calculate As System.Windows.Forms.Button
    Friend WithEvents lbl_Results As System.Windows.Forms.Label
    Friend WithEvents rad_Male As System.Windows.Forms.RadioButton
    Friend WithEvents rad_Female As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_waist As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_Clear As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.cbx_Feet = New System.Windows.Forms.ComboBox()
        Me.cbx_Inches = New System.Windows.Forms.ComboBox()
        Me.txt_Weight = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btn_Calculate = New System.Windows.Forms.Button()
        Me.lbl_Results = New System.Windows.Forms.Label()
        Me.rad_Male = New System.Windows.Forms.RadioButton()
        Me.rad_Female = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_waist = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btn_Clear = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cbx_Feet
        '
        Me.cbx_Feet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbx_Feet.Location = New System.Drawing.Point(48, 48)
        Me.cbx_Feet.Name = "cbx_Feet"
        Me.cbx_Feet.Size = New System.Drawing.Size(33, 21)
        Me.cbx_Feet.TabIndex = 1
        '
        'cbx_Inches
        '
        Me.cbx_Inches.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbx_Inches.Location = New System.Drawing.Point(96, 48)
        Me.cbx_Inches.MaxDropDownItems = 12
        Me.cbx_Inches.Name = "cbx_Inches"
        Me.cbx_Inches.Size = New System.Drawing.Size(40, 21)
        Me.cbx_Inches.TabIndex = 2
        '
        'txt_Weight
        '
        Me.txt_Weight.Location = New System.Drawing.Point(48, 104)
        Me.txt_Weight.Name = "txt_Weight"
        Me.txt_Weight.Size = New System.Drawing.Size(56, 20)
        Me.txt_Weight.TabIndex = 3
        Me.txt_Weight.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(56, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Feet"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(96, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Inches"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Height"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Weight"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(56, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Pounds"
        '
        'btn_Calculate
        '
        Me.btn_Calculate.BackColor = System.Drawing.Color.Lime
        Me.btn_Calculate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Calculate.Location = New System.Drawing.Point(312, 144)
        Me.btn_Calculate.Name = "btn_Calculate"
        Me.btn_Calculate.Size = New System.Drawing.Size(80, 23)
        Me.btn_Calculate.TabIndex = 11
        Me.btn_Calculate.Text = "View Results"
        '
        'lbl_Results
        '
        Me.lbl_Results.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Results.Location = New System.Drawing.Point(168, 40)
        Me.lbl_Results.Name = "lbl_Results"
        Me.lbl_Results.Size = New System.Drawing.Size(376, 88)
        Me.lbl_Results.TabIndex = 12
        '
        'rad_Male
        '
        Me.rad_Male.Checked = True
        Me.rad_Male.Location = New System.Drawing.Point(120, 128)
        Me.rad_Male.Name = "rad_Male"
        Me.rad_Male.Size = New System.Drawing.Size(48, 16)
        Me.rad_Male.TabIndex = 13
        Me.rad_Male.TabStop = True
        Me.rad_Male.Text = "Male"
        '
        'rad_Female
        '
        Me.rad_Female.Location = New System.Drawing.Point(120, 144)
        Me.rad_Female.Name = "rad_Female"
        Me.rad_Female.Size = New System.Drawing.Size(64, 16)
        Me.rad_Female.TabIndex = 14
        Me.rad_Female.Text = "Female"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(56, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Inches"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Waist "
        '
        'txt_waist
        '
        Me.txt_waist.Location = New System.Drawing.Point(48, 160)
        Me.txt_waist.Name = "txt_waist"
        Me.txt_waist.Size = New System.Drawing.Size(56, 20)
        Me.txt_waist.TabIndex = 15
        Me.txt_waist.Text = ""
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(552, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Enter values, then click 'View Results'."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.Yellow
        Me.btn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear.Location = New System.Drawing.Point(432, 144)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(40, 23)
        Me.btn_Clear.TabIndex = 19
        Me.btn_Clear.Text = "Clear"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(552, 187)
        Me.Controls.Add(Me.btn_Clear)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_waist)
        Me.Controls.Add(Me.rad_Female)
        Me.Controls.Add(Me.rad_Male)
        Me.Controls.Add(Me.lbl_Results)
        Me.Controls.Add(Me.btn_Calculate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_Weight)
        Me.Controls.Add(Me.cbx_Inches)
        Me.Controls.Add(Me.cbx_Feet)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Adult Body Mass Index Calculator "
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VirusGameForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ButtonFarEast = New System.Windows.Forms.Button()
        Me.ButtonChina = New System.Windows.Forms.Button()
        Me.ButtonIndia = New System.Windows.Forms.Button()
        Me.ButtonMadagascar = New System.Windows.Forms.Button()
        Me.ButtonMiddleEast = New System.Windows.Forms.Button()
        Me.ButtonGreenland = New System.Windows.Forms.Button()
        Me.ButtonAustralasia = New System.Windows.Forms.Button()
        Me.ButtonCentralAsia = New System.Windows.Forms.Button()
        Me.ButtonAfrica = New System.Windows.Forms.Button()
        Me.ButtonEurope = New System.Windows.Forms.Button()
        Me.ButtonNorthAmerica = New System.Windows.Forms.Button()
        Me.ButtonSouthAmerica = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RichTextBoxQuestion = New System.Windows.Forms.RichTextBox()
        Me.ButtonQuestionD = New System.Windows.Forms.Button()
        Me.ButtonQuestionC = New System.Windows.Forms.Button()
        Me.ButtonQuestionB = New System.Windows.Forms.Button()
        Me.ButtonQuestionA = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBoxNumberInfected = New System.Windows.Forms.TextBox()
        Me.TextBoxNumberDead = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ButtonDisplayCasesAny = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ButtonDisplayVaccProp = New System.Windows.Forms.Button()
        Me.ButtonDisplayDeathsProp = New System.Windows.Forms.Button()
        Me.ButtonDisplayCasesProp = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxNumberHealthy = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxNumberVaccinated = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LabelBuffsNum = New System.Windows.Forms.Label()
        Me.ButtonBuffPropaganda = New System.Windows.Forms.Button()
        Me.ButtonBuffR0 = New System.Windows.Forms.Button()
        Me.ButtonBuffIFR = New System.Windows.Forms.Button()
        Me.ButtonBuffVaccine = New System.Windows.Forms.Button()
        Me.ButtonBuffLockdown = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.LabelVirusVaccineRate = New System.Windows.Forms.Label()
        Me.LabelVirusLockdown = New System.Windows.Forms.Label()
        Me.LabelVirusRecoveryRate = New System.Windows.Forms.Label()
        Me.LabelVirusR0 = New System.Windows.Forms.Label()
        Me.LabelVirusIFR = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelVirusTicksLeft = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.ButtonFarEast)
        Me.Panel1.Controls.Add(Me.ButtonChina)
        Me.Panel1.Controls.Add(Me.ButtonIndia)
        Me.Panel1.Controls.Add(Me.ButtonMadagascar)
        Me.Panel1.Controls.Add(Me.ButtonMiddleEast)
        Me.Panel1.Controls.Add(Me.ButtonGreenland)
        Me.Panel1.Controls.Add(Me.ButtonAustralasia)
        Me.Panel1.Controls.Add(Me.ButtonCentralAsia)
        Me.Panel1.Controls.Add(Me.ButtonAfrica)
        Me.Panel1.Controls.Add(Me.ButtonEurope)
        Me.Panel1.Controls.Add(Me.ButtonNorthAmerica)
        Me.Panel1.Controls.Add(Me.ButtonSouthAmerica)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(435, 65)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(770, 431)
        Me.Panel1.TabIndex = 0
        '
        'ButtonFarEast
        '
        Me.ButtonFarEast.BackColor = System.Drawing.Color.ForestGreen
        Me.ButtonFarEast.FlatAppearance.BorderSize = 2
        Me.ButtonFarEast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonFarEast.Location = New System.Drawing.Point(683, 175)
        Me.ButtonFarEast.Name = "ButtonFarEast"
        Me.ButtonFarEast.Size = New System.Drawing.Size(62, 73)
        Me.ButtonFarEast.TabIndex = 11
        Me.ButtonFarEast.Text = "Far East"
        Me.ButtonFarEast.UseVisualStyleBackColor = False
        '
        'ButtonChina
        '
        Me.ButtonChina.BackColor = System.Drawing.Color.ForestGreen
        Me.ButtonChina.FlatAppearance.BorderSize = 2
        Me.ButtonChina.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonChina.Location = New System.Drawing.Point(598, 34)
        Me.ButtonChina.Name = "ButtonChina"
        Me.ButtonChina.Size = New System.Drawing.Size(156, 135)
        Me.ButtonChina.TabIndex = 10
        Me.ButtonChina.Text = "China"
        Me.ButtonChina.UseVisualStyleBackColor = False
        '
        'ButtonIndia
        '
        Me.ButtonIndia.BackColor = System.Drawing.Color.ForestGreen
        Me.ButtonIndia.FlatAppearance.BorderSize = 2
        Me.ButtonIndia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonIndia.Location = New System.Drawing.Point(598, 175)
        Me.ButtonIndia.Name = "ButtonIndia"
        Me.ButtonIndia.Size = New System.Drawing.Size(79, 110)
        Me.ButtonIndia.TabIndex = 9
        Me.ButtonIndia.Text = "India"
        Me.ButtonIndia.UseVisualStyleBackColor = False
        '
        'ButtonMadagascar
        '
        Me.ButtonMadagascar.BackColor = System.Drawing.Color.ForestGreen
        Me.ButtonMadagascar.FlatAppearance.BorderSize = 2
        Me.ButtonMadagascar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMadagascar.Location = New System.Drawing.Point(501, 345)
        Me.ButtonMadagascar.Name = "ButtonMadagascar"
        Me.ButtonMadagascar.Size = New System.Drawing.Size(24, 43)
        Me.ButtonMadagascar.TabIndex = 8
        Me.ButtonMadagascar.Text = "MD"
        Me.ButtonMadagascar.UseVisualStyleBackColor = False
        '
        'ButtonMiddleEast
        '
        Me.ButtonMiddleEast.BackColor = System.Drawing.Color.ForestGreen
        Me.ButtonMiddleEast.FlatAppearance.BorderSize = 2
        Me.ButtonMiddleEast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMiddleEast.Location = New System.Drawing.Point(464, 207)
        Me.ButtonMiddleEast.Name = "ButtonMiddleEast"
        Me.ButtonMiddleEast.Size = New System.Drawing.Size(45, 83)
        Me.ButtonMiddleEast.TabIndex = 7
        Me.ButtonMiddleEast.Text = "Middle East"
        Me.ButtonMiddleEast.UseVisualStyleBackColor = False
        '
        'ButtonGreenland
        '
        Me.ButtonGreenland.BackColor = System.Drawing.Color.ForestGreen
        Me.ButtonGreenland.FlatAppearance.BorderSize = 2
        Me.ButtonGreenland.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGreenland.Location = New System.Drawing.Point(283, 13)
        Me.ButtonGreenland.Name = "ButtonGreenland"
        Me.ButtonGreenland.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonGreenland.Size = New System.Drawing.Size(45, 44)
        Me.ButtonGreenland.TabIndex = 6
        Me.ButtonGreenland.Text = "GRNLD"
        Me.ButtonGreenland.UseVisualStyleBackColor = False
        '
        'ButtonAustralasia
        '
        Me.ButtonAustralasia.BackColor = System.Drawing.Color.ForestGreen
        Me.ButtonAustralasia.FlatAppearance.BorderSize = 2
        Me.ButtonAustralasia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAustralasia.Location = New System.Drawing.Point(656, 345)
        Me.ButtonAustralasia.Name = "ButtonAustralasia"
        Me.ButtonAustralasia.Size = New System.Drawing.Size(98, 78)
        Me.ButtonAustralasia.TabIndex = 5
        Me.ButtonAustralasia.Text = "Australasia"
        Me.ButtonAustralasia.UseVisualStyleBackColor = False
        '
        'ButtonCentralAsia
        '
        Me.ButtonCentralAsia.BackColor = System.Drawing.Color.ForestGreen
        Me.ButtonCentralAsia.FlatAppearance.BorderSize = 2
        Me.ButtonCentralAsia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCentralAsia.Location = New System.Drawing.Point(513, 34)
        Me.ButtonCentralAsia.Name = "ButtonCentralAsia"
        Me.ButtonCentralAsia.Size = New System.Drawing.Size(79, 202)
        Me.ButtonCentralAsia.TabIndex = 4
        Me.ButtonCentralAsia.Text = "Central Asia"
        Me.ButtonCentralAsia.UseVisualStyleBackColor = False
        '
        'ButtonAfrica
        '
        Me.ButtonAfrica.BackColor = System.Drawing.Color.ForestGreen
        Me.ButtonAfrica.FlatAppearance.BorderSize = 2
        Me.ButtonAfrica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAfrica.Location = New System.Drawing.Point(327, 207)
        Me.ButtonAfrica.Name = "ButtonAfrica"
        Me.ButtonAfrica.Size = New System.Drawing.Size(133, 216)
        Me.ButtonAfrica.TabIndex = 3
        Me.ButtonAfrica.Text = "Africa"
        Me.ButtonAfrica.UseVisualStyleBackColor = False
        '
        'ButtonEurope
        '
        Me.ButtonEurope.BackColor = System.Drawing.Color.ForestGreen
        Me.ButtonEurope.FlatAppearance.BorderSize = 2
        Me.ButtonEurope.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEurope.Location = New System.Drawing.Point(374, 83)
        Me.ButtonEurope.Name = "ButtonEurope"
        Me.ButtonEurope.Size = New System.Drawing.Size(134, 118)
        Me.ButtonEurope.TabIndex = 2
        Me.ButtonEurope.Text = "Europe"
        Me.ButtonEurope.UseVisualStyleBackColor = False
        '
        'ButtonNorthAmerica
        '
        Me.ButtonNorthAmerica.BackColor = System.Drawing.Color.ForestGreen
        Me.ButtonNorthAmerica.FlatAppearance.BorderSize = 2
        Me.ButtonNorthAmerica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonNorthAmerica.Location = New System.Drawing.Point(35, 13)
        Me.ButtonNorthAmerica.Name = "ButtonNorthAmerica"
        Me.ButtonNorthAmerica.Size = New System.Drawing.Size(183, 188)
        Me.ButtonNorthAmerica.TabIndex = 1
        Me.ButtonNorthAmerica.Text = "North America"
        Me.ButtonNorthAmerica.UseVisualStyleBackColor = False
        '
        'ButtonSouthAmerica
        '
        Me.ButtonSouthAmerica.BackColor = System.Drawing.Color.ForestGreen
        Me.ButtonSouthAmerica.FlatAppearance.BorderSize = 2
        Me.ButtonSouthAmerica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSouthAmerica.Location = New System.Drawing.Point(83, 236)
        Me.ButtonSouthAmerica.Name = "ButtonSouthAmerica"
        Me.ButtonSouthAmerica.Size = New System.Drawing.Size(135, 187)
        Me.ButtonSouthAmerica.TabIndex = 0
        Me.ButtonSouthAmerica.Text = "South America"
        Me.ButtonSouthAmerica.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.RichTextBoxQuestion)
        Me.Panel2.Controls.Add(Me.ButtonQuestionD)
        Me.Panel2.Controls.Add(Me.ButtonQuestionC)
        Me.Panel2.Controls.Add(Me.ButtonQuestionB)
        Me.Panel2.Controls.Add(Me.ButtonQuestionA)
        Me.Panel2.Location = New System.Drawing.Point(12, 502)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1192, 184)
        Me.Panel2.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Salmon
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(78, 35)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(324, 96)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Start The Game!"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'RichTextBoxQuestion
        '
        Me.RichTextBoxQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxQuestion.Location = New System.Drawing.Point(21, 12)
        Me.RichTextBoxQuestion.Name = "RichTextBoxQuestion"
        Me.RichTextBoxQuestion.Size = New System.Drawing.Size(574, 151)
        Me.RichTextBoxQuestion.TabIndex = 13
        Me.RichTextBoxQuestion.Text = ""
        '
        'ButtonQuestionD
        '
        Me.ButtonQuestionD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonQuestionD.Location = New System.Drawing.Point(914, 97)
        Me.ButtonQuestionD.Name = "ButtonQuestionD"
        Me.ButtonQuestionD.Size = New System.Drawing.Size(254, 66)
        Me.ButtonQuestionD.TabIndex = 12
        Me.ButtonQuestionD.Text = "Answer D"
        Me.ButtonQuestionD.UseVisualStyleBackColor = True
        '
        'ButtonQuestionC
        '
        Me.ButtonQuestionC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonQuestionC.Location = New System.Drawing.Point(629, 97)
        Me.ButtonQuestionC.Name = "ButtonQuestionC"
        Me.ButtonQuestionC.Size = New System.Drawing.Size(254, 66)
        Me.ButtonQuestionC.TabIndex = 11
        Me.ButtonQuestionC.Text = "Answer C"
        Me.ButtonQuestionC.UseVisualStyleBackColor = True
        '
        'ButtonQuestionB
        '
        Me.ButtonQuestionB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonQuestionB.Location = New System.Drawing.Point(914, 12)
        Me.ButtonQuestionB.Name = "ButtonQuestionB"
        Me.ButtonQuestionB.Size = New System.Drawing.Size(254, 66)
        Me.ButtonQuestionB.TabIndex = 10
        Me.ButtonQuestionB.Text = "Answer B"
        Me.ButtonQuestionB.UseVisualStyleBackColor = True
        '
        'ButtonQuestionA
        '
        Me.ButtonQuestionA.BackColor = System.Drawing.Color.Gainsboro
        Me.ButtonQuestionA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonQuestionA.Location = New System.Drawing.Point(629, 12)
        Me.ButtonQuestionA.Name = "ButtonQuestionA"
        Me.ButtonQuestionA.Size = New System.Drawing.Size(254, 66)
        Me.ButtonQuestionA.TabIndex = 9
        Me.ButtonQuestionA.Text = "Answer A"
        Me.ButtonQuestionA.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.Highlight
        Me.ProgressBar1.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.ProgressBar1.Location = New System.Drawing.Point(171, 20)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(221, 23)
        Me.ProgressBar1.TabIndex = 2
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'TextBoxNumberInfected
        '
        Me.TextBoxNumberInfected.Enabled = False
        Me.TextBoxNumberInfected.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNumberInfected.Location = New System.Drawing.Point(171, 119)
        Me.TextBoxNumberInfected.Name = "TextBoxNumberInfected"
        Me.TextBoxNumberInfected.Size = New System.Drawing.Size(221, 26)
        Me.TextBoxNumberInfected.TabIndex = 3
        '
        'TextBoxNumberDead
        '
        Me.TextBoxNumberDead.Enabled = False
        Me.TextBoxNumberDead.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNumberDead.Location = New System.Drawing.Point(171, 152)
        Me.TextBoxNumberDead.Name = "TextBoxNumberDead"
        Me.TextBoxNumberDead.Size = New System.Drawing.Size(221, 26)
        Me.TextBoxNumberDead.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(98, 122)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Infected"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(120, 155)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Dead"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel3.Controls.Add(Me.ButtonDisplayCasesAny)
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Controls.Add(Me.ButtonDisplayVaccProp)
        Me.Panel3.Controls.Add(Me.ButtonDisplayDeathsProp)
        Me.Panel3.Controls.Add(Me.ButtonDisplayCasesProp)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(435, 14)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(768, 44)
        Me.Panel3.TabIndex = 7
        '
        'ButtonDisplayCasesAny
        '
        Me.ButtonDisplayCasesAny.BackColor = System.Drawing.Color.Gray
        Me.ButtonDisplayCasesAny.FlatAppearance.BorderSize = 2
        Me.ButtonDisplayCasesAny.Location = New System.Drawing.Point(469, 6)
        Me.ButtonDisplayCasesAny.Name = "ButtonDisplayCasesAny"
        Me.ButtonDisplayCasesAny.Size = New System.Drawing.Size(111, 32)
        Me.ButtonDisplayCasesAny.TabIndex = 12
        Me.ButtonDisplayCasesAny.Text = "Cases (Any)"
        Me.ButtonDisplayCasesAny.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(622, 15)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(90, 17)
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = "Border Status"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ButtonDisplayVaccProp
        '
        Me.ButtonDisplayVaccProp.BackColor = System.Drawing.Color.Gray
        Me.ButtonDisplayVaccProp.FlatAppearance.BorderSize = 2
        Me.ButtonDisplayVaccProp.Location = New System.Drawing.Point(345, 6)
        Me.ButtonDisplayVaccProp.Name = "ButtonDisplayVaccProp"
        Me.ButtonDisplayVaccProp.Size = New System.Drawing.Size(111, 32)
        Me.ButtonDisplayVaccProp.TabIndex = 11
        Me.ButtonDisplayVaccProp.Text = "Vacc (Proportion)"
        Me.ButtonDisplayVaccProp.UseVisualStyleBackColor = False
        '
        'ButtonDisplayDeathsProp
        '
        Me.ButtonDisplayDeathsProp.BackColor = System.Drawing.Color.Gray
        Me.ButtonDisplayDeathsProp.FlatAppearance.BorderSize = 2
        Me.ButtonDisplayDeathsProp.Location = New System.Drawing.Point(226, 6)
        Me.ButtonDisplayDeathsProp.Name = "ButtonDisplayDeathsProp"
        Me.ButtonDisplayDeathsProp.Size = New System.Drawing.Size(111, 32)
        Me.ButtonDisplayDeathsProp.TabIndex = 10
        Me.ButtonDisplayDeathsProp.Text = "Deaths (Proportion)"
        Me.ButtonDisplayDeathsProp.UseVisualStyleBackColor = False
        '
        'ButtonDisplayCasesProp
        '
        Me.ButtonDisplayCasesProp.BackColor = System.Drawing.Color.Gray
        Me.ButtonDisplayCasesProp.FlatAppearance.BorderSize = 2
        Me.ButtonDisplayCasesProp.Location = New System.Drawing.Point(107, 6)
        Me.ButtonDisplayCasesProp.Name = "ButtonDisplayCasesProp"
        Me.ButtonDisplayCasesProp.Size = New System.Drawing.Size(111, 32)
        Me.ButtonDisplayCasesProp.TabIndex = 9
        Me.ButtonDisplayCasesProp.Text = "Cases (Proportion)"
        Me.ButtonDisplayCasesProp.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.Label3.Location = New System.Drawing.Point(12, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 25)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Display:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(101, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Healthy"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBoxNumberHealthy
        '
        Me.TextBoxNumberHealthy.Enabled = False
        Me.TextBoxNumberHealthy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNumberHealthy.Location = New System.Drawing.Point(171, 85)
        Me.TextBoxNumberHealthy.Name = "TextBoxNumberHealthy"
        Me.TextBoxNumberHealthy.Size = New System.Drawing.Size(221, 26)
        Me.TextBoxNumberHealthy.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(75, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 20)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Vaccinated"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBoxNumberVaccinated
        '
        Me.TextBoxNumberVaccinated.Enabled = False
        Me.TextBoxNumberVaccinated.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNumberVaccinated.Location = New System.Drawing.Point(171, 51)
        Me.TextBoxNumberVaccinated.Name = "TextBoxNumberVaccinated"
        Me.TextBoxNumberVaccinated.Size = New System.Drawing.Size(221, 26)
        Me.TextBoxNumberVaccinated.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(31, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 20)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Vaccine Progress"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel4.Controls.Add(Me.TextBoxNumberInfected)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.ProgressBar1)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.TextBoxNumberDead)
        Me.Panel4.Controls.Add(Me.TextBoxNumberVaccinated)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.TextBoxNumberHealthy)
        Me.Panel4.Location = New System.Drawing.Point(12, 307)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(404, 189)
        Me.Panel4.TabIndex = 13
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.LabelBuffsNum)
        Me.Panel5.Controls.Add(Me.ButtonBuffPropaganda)
        Me.Panel5.Controls.Add(Me.ButtonBuffR0)
        Me.Panel5.Controls.Add(Me.ButtonBuffIFR)
        Me.Panel5.Controls.Add(Me.ButtonBuffVaccine)
        Me.Panel5.Controls.Add(Me.ButtonBuffLockdown)
        Me.Panel5.Location = New System.Drawing.Point(219, 14)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(196, 287)
        Me.Panel5.TabIndex = 14
        '
        'LabelBuffsNum
        '
        Me.LabelBuffsNum.AutoSize = True
        Me.LabelBuffsNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBuffsNum.Location = New System.Drawing.Point(7, 8)
        Me.LabelBuffsNum.Name = "LabelBuffsNum"
        Me.LabelBuffsNum.Size = New System.Drawing.Size(93, 25)
        Me.LabelBuffsNum.TabIndex = 14
        Me.LabelBuffsNum.Text = "Buffs: 0"
        Me.LabelBuffsNum.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ButtonBuffPropaganda
        '
        Me.ButtonBuffPropaganda.BackColor = System.Drawing.Color.Gray
        Me.ButtonBuffPropaganda.FlatAppearance.BorderSize = 2
        Me.ButtonBuffPropaganda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBuffPropaganda.Location = New System.Drawing.Point(12, 234)
        Me.ButtonBuffPropaganda.Name = "ButtonBuffPropaganda"
        Me.ButtonBuffPropaganda.Size = New System.Drawing.Size(172, 40)
        Me.ButtonBuffPropaganda.TabIndex = 17
        Me.ButtonBuffPropaganda.Text = "Lockdown Effectiveness"
        Me.ButtonBuffPropaganda.UseVisualStyleBackColor = False
        '
        'ButtonBuffR0
        '
        Me.ButtonBuffR0.BackColor = System.Drawing.Color.Gray
        Me.ButtonBuffR0.FlatAppearance.BorderSize = 2
        Me.ButtonBuffR0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBuffR0.Location = New System.Drawing.Point(12, 188)
        Me.ButtonBuffR0.Name = "ButtonBuffR0"
        Me.ButtonBuffR0.Size = New System.Drawing.Size(172, 40)
        Me.ButtonBuffR0.TabIndex = 16
        Me.ButtonBuffR0.Text = "Reduce Infectivity"
        Me.ButtonBuffR0.UseVisualStyleBackColor = False
        '
        'ButtonBuffIFR
        '
        Me.ButtonBuffIFR.BackColor = System.Drawing.Color.Gray
        Me.ButtonBuffIFR.FlatAppearance.BorderSize = 2
        Me.ButtonBuffIFR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBuffIFR.Location = New System.Drawing.Point(12, 142)
        Me.ButtonBuffIFR.Name = "ButtonBuffIFR"
        Me.ButtonBuffIFR.Size = New System.Drawing.Size(172, 40)
        Me.ButtonBuffIFR.TabIndex = 15
        Me.ButtonBuffIFR.Text = "Reduce Mortality"
        Me.ButtonBuffIFR.UseVisualStyleBackColor = False
        '
        'ButtonBuffVaccine
        '
        Me.ButtonBuffVaccine.BackColor = System.Drawing.Color.Gray
        Me.ButtonBuffVaccine.FlatAppearance.BorderSize = 2
        Me.ButtonBuffVaccine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBuffVaccine.Location = New System.Drawing.Point(12, 96)
        Me.ButtonBuffVaccine.Name = "ButtonBuffVaccine"
        Me.ButtonBuffVaccine.Size = New System.Drawing.Size(172, 40)
        Me.ButtonBuffVaccine.TabIndex = 14
        Me.ButtonBuffVaccine.Text = "Vaccine Funding"
        Me.ButtonBuffVaccine.UseVisualStyleBackColor = False
        '
        'ButtonBuffLockdown
        '
        Me.ButtonBuffLockdown.BackColor = System.Drawing.Color.Gray
        Me.ButtonBuffLockdown.FlatAppearance.BorderSize = 2
        Me.ButtonBuffLockdown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBuffLockdown.Location = New System.Drawing.Point(12, 50)
        Me.ButtonBuffLockdown.Name = "ButtonBuffLockdown"
        Me.ButtonBuffLockdown.Size = New System.Drawing.Size(172, 40)
        Me.ButtonBuffLockdown.TabIndex = 13
        Me.ButtonBuffLockdown.Text = "Global Lockdown"
        Me.ButtonBuffLockdown.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.LabelVirusTicksLeft)
        Me.Panel6.Controls.Add(Me.LabelVirusVaccineRate)
        Me.Panel6.Controls.Add(Me.LabelVirusLockdown)
        Me.Panel6.Controls.Add(Me.LabelVirusRecoveryRate)
        Me.Panel6.Controls.Add(Me.LabelVirusR0)
        Me.Panel6.Controls.Add(Me.LabelVirusIFR)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Location = New System.Drawing.Point(12, 14)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(196, 287)
        Me.Panel6.TabIndex = 15
        '
        'LabelVirusVaccineRate
        '
        Me.LabelVirusVaccineRate.AutoSize = True
        Me.LabelVirusVaccineRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVirusVaccineRate.Location = New System.Drawing.Point(15, 209)
        Me.LabelVirusVaccineRate.Name = "LabelVirusVaccineRate"
        Me.LabelVirusVaccineRate.Size = New System.Drawing.Size(47, 25)
        Me.LabelVirusVaccineRate.TabIndex = 18
        Me.LabelVirusVaccineRate.Text = "VC:"
        Me.LabelVirusVaccineRate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelVirusLockdown
        '
        Me.LabelVirusLockdown.AutoSize = True
        Me.LabelVirusLockdown.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVirusLockdown.Location = New System.Drawing.Point(15, 171)
        Me.LabelVirusLockdown.Name = "LabelVirusLockdown"
        Me.LabelVirusLockdown.Size = New System.Drawing.Size(45, 25)
        Me.LabelVirusLockdown.TabIndex = 17
        Me.LabelVirusLockdown.Text = "LC:"
        Me.LabelVirusLockdown.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelVirusRecoveryRate
        '
        Me.LabelVirusRecoveryRate.AutoSize = True
        Me.LabelVirusRecoveryRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVirusRecoveryRate.Location = New System.Drawing.Point(15, 131)
        Me.LabelVirusRecoveryRate.Name = "LabelVirusRecoveryRate"
        Me.LabelVirusRecoveryRate.Size = New System.Drawing.Size(48, 25)
        Me.LabelVirusRecoveryRate.TabIndex = 16
        Me.LabelVirusRecoveryRate.Text = "RR:"
        Me.LabelVirusRecoveryRate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelVirusR0
        '
        Me.LabelVirusR0.AutoSize = True
        Me.LabelVirusR0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVirusR0.Location = New System.Drawing.Point(15, 94)
        Me.LabelVirusR0.Name = "LabelVirusR0"
        Me.LabelVirusR0.Size = New System.Drawing.Size(45, 25)
        Me.LabelVirusR0.TabIndex = 15
        Me.LabelVirusR0.Text = "R0:"
        Me.LabelVirusR0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelVirusIFR
        '
        Me.LabelVirusIFR.AutoSize = True
        Me.LabelVirusIFR.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVirusIFR.Location = New System.Drawing.Point(15, 54)
        Me.LabelVirusIFR.Name = "LabelVirusIFR"
        Me.LabelVirusIFR.Size = New System.Drawing.Size(51, 25)
        Me.LabelVirusIFR.TabIndex = 14
        Me.LabelVirusIFR.Text = "IFR:"
        Me.LabelVirusIFR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(181, 25)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Virus Properties"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelVirusTicksLeft
        '
        Me.LabelVirusTicksLeft.AutoSize = True
        Me.LabelVirusTicksLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVirusTicksLeft.Location = New System.Drawing.Point(15, 247)
        Me.LabelVirusTicksLeft.Name = "LabelVirusTicksLeft"
        Me.LabelVirusTicksLeft.Size = New System.Drawing.Size(104, 25)
        Me.LabelVirusTicksLeft.TabIndex = 19
        Me.LabelVirusTicksLeft.Text = "Ticks left:"
        Me.LabelVirusTicksLeft.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'VirusGameForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1220, 696)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "VirusGameForm"
        Me.Text = "Form1"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents ButtonMadagascar As Button
    Friend WithEvents ButtonMiddleEast As Button
    Friend WithEvents ButtonGreenland As Button
    Friend WithEvents ButtonAustralasia As Button
    Friend WithEvents ButtonCentralAsia As Button
    Friend WithEvents ButtonAfrica As Button
    Friend WithEvents ButtonEurope As Button
    Friend WithEvents ButtonNorthAmerica As Button
    Friend WithEvents ButtonSouthAmerica As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents RichTextBoxQuestion As RichTextBox
    Friend WithEvents ButtonQuestionD As Button
    Friend WithEvents ButtonQuestionC As Button
    Friend WithEvents ButtonQuestionB As Button
    Friend WithEvents ButtonQuestionA As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Timer1 As Timer
    Friend WithEvents TextBoxNumberInfected As TextBox
    Friend WithEvents TextBoxNumberDead As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Panel3 As Panel
    Friend WithEvents ButtonDisplayVaccProp As Button
    Friend WithEvents ButtonDisplayDeathsProp As Button
    Friend WithEvents ButtonDisplayCasesProp As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents ButtonDisplayCasesAny As Button
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBoxNumberHealthy As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBoxNumberVaccinated As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents LabelBuffsNum As Label
    Friend WithEvents ButtonBuffPropaganda As Button
    Friend WithEvents ButtonBuffR0 As Button
    Friend WithEvents ButtonBuffIFR As Button
    Friend WithEvents ButtonBuffVaccine As Button
    Friend WithEvents ButtonBuffLockdown As Button
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents LabelVirusRecoveryRate As Label
    Friend WithEvents LabelVirusR0 As Label
    Friend WithEvents LabelVirusIFR As Label
    Friend WithEvents LabelVirusVaccineRate As Label
    Friend WithEvents LabelVirusLockdown As Label
    Friend WithEvents ButtonChina As Button
    Friend WithEvents ButtonIndia As Button
    Friend WithEvents ButtonFarEast As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents LabelVirusTicksLeft As Label
End Class

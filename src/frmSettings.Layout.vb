Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lTitle = New System.Windows.Forms.Label
        Me.lDescription = New System.Windows.Forms.Label
        Me.pbSettings = New System.Windows.Forms.ProgressBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdBack = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.tabSettings = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.cmdReqTo = New System.Windows.Forms.Button
        Me.cmdReqAccount = New System.Windows.Forms.Button
        Me.cmdReqInternet = New System.Windows.Forms.Button
        Me.cmdReqOn = New System.Windows.Forms.Button
        Me.cmdReq2CUROK = New System.Windows.Forms.Button
        Me.cmdReqNet = New System.Windows.Forms.Button
        Me.chkReqTo = New System.Windows.Forms.CheckBox
        Me.chkReqAccount = New System.Windows.Forms.CheckBox
        Me.chkReqInternet = New System.Windows.Forms.CheckBox
        Me.chkReqOn = New System.Windows.Forms.CheckBox
        Me.chkReqAudio = New System.Windows.Forms.CheckBox
        Me.chkReq2CUROK = New System.Windows.Forms.CheckBox
        Me.chkReqNet = New System.Windows.Forms.CheckBox
        Me.cmdReqAudio = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtUserPhone = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtUserAddress = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.cmdEmailPing = New System.Windows.Forms.Button
        Me.lEmailDomain = New System.Windows.Forms.Label
        Me.txtEmailDomain = New System.Windows.Forms.TextBox
        Me.chkEmailAuthenticate = New System.Windows.Forms.CheckBox
        Me.lEmailPassword = New System.Windows.Forms.Label
        Me.txtEmailPassword = New System.Windows.Forms.TextBox
        Me.lEmailUsername = New System.Windows.Forms.Label
        Me.txtEmailUsername = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtEmailServer = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtEmailFrom = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.lSleeping = New System.Windows.Forms.Label
        Me.cmdPlay = New System.Windows.Forms.Button
        Me.lBellAwake = New System.Windows.Forms.Label
        Me.udBellAwake = New System.Windows.Forms.NumericUpDown
        Me.Label39 = New System.Windows.Forms.Label
        Me.udBellAsleep = New System.Windows.Forms.NumericUpDown
        Me.lBellAsleep = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.udBellDelay = New System.Windows.Forms.NumericUpDown
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.cmdBell = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtBellFile = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.lAlert4 = New System.Windows.Forms.Label
        Me.txtAlertMessage = New System.Windows.Forms.TextBox
        Me.chkAlertEnable = New System.Windows.Forms.CheckBox
        Me.udAlertDelay = New System.Windows.Forms.NumericUpDown
        Me.lAlert2 = New System.Windows.Forms.Label
        Me.lAlert1 = New System.Windows.Forms.Label
        Me.lAlert3 = New System.Windows.Forms.Label
        Me.txtAlertTo = New System.Windows.Forms.TextBox
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtAlarmMessage = New System.Windows.Forms.TextBox
        Me.udAlarmDelay = New System.Windows.Forms.NumericUpDown
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtAlarmTo = New System.Windows.Forms.TextBox
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.chkCheckInEnable = New System.Windows.Forms.CheckBox
        Me.lCheckIn4 = New System.Windows.Forms.Label
        Me.txtCheckInMessage = New System.Windows.Forms.TextBox
        Me.udCheckInDelay = New System.Windows.Forms.NumericUpDown
        Me.lCheckIn2 = New System.Windows.Forms.Label
        Me.lCheckIn1 = New System.Windows.Forms.Label
        Me.lCheckIn3 = New System.Windows.Forms.Label
        Me.txtCheckInTo = New System.Windows.Forms.TextBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.rdScreenUser = New System.Windows.Forms.RadioButton
        Me.rbScreenShow = New System.Windows.Forms.RadioButton
        Me.rbScreenText = New System.Windows.Forms.RadioButton
        Me.lScreenSite = New System.Windows.Forms.Label
        Me.txtScreenSite = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.lTestCheckIn = New System.Windows.Forms.Label
        Me.lTestAlarm = New System.Windows.Forms.Label
        Me.lTestAlert = New System.Windows.Forms.Label
        Me.lTestBell = New System.Windows.Forms.Label
        Me.lTestEmail = New System.Windows.Forms.Label
        Me.cmdTestCheckIn = New System.Windows.Forms.Button
        Me.Label53 = New System.Windows.Forms.Label
        Me.cmdTestAlarm = New System.Windows.Forms.Button
        Me.Label52 = New System.Windows.Forms.Label
        Me.cmdTestAlert = New System.Windows.Forms.Button
        Me.Label51 = New System.Windows.Forms.Label
        Me.cmdTestBell = New System.Windows.Forms.Button
        Me.Label50 = New System.Windows.Forms.Label
        Me.cmdTestEmail = New System.Windows.Forms.Button
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.cdgOpenBell = New System.Windows.Forms.OpenFileDialog
        Me.lHelp = New System.Windows.Forms.LinkLabel
        Me.ttTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.tabSettings.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.udBellAwake, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udBellAsleep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udBellDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.udAlertDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        CType(Me.udAlarmDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        CType(Me.udCheckInDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.SuspendLayout()
        '
        'lTitle
        '
        Me.lTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lTitle.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitle.ForeColor = System.Drawing.Color.White
        Me.lTitle.Location = New System.Drawing.Point(0, 0)
        Me.lTitle.Name = "lTitle"
        Me.lTitle.Padding = New System.Windows.Forms.Padding(cWizFinish, 0, 0, 0)
        Me.lTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lTitle.Size = New System.Drawing.Size(635, 30)
        Me.lTitle.TabIndex = 0
        Me.lTitle.Text = "2CUROK Settings"
        Me.lTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lDescription
        '
        Me.lDescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lDescription.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDescription.ForeColor = System.Drawing.Color.Black
        Me.lDescription.Location = New System.Drawing.Point(0, 30)
        Me.lDescription.Name = "lDescription"
        Me.lDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lDescription.Size = New System.Drawing.Size(635, 70)
        Me.lDescription.TabIndex = 2
        Me.lDescription.Text = "Welcome to the 2CUROK screensaver configuration. "
        Me.lDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbSettings
        '
        Me.pbSettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.pbSettings.Location = New System.Drawing.Point(85, 420)
        Me.pbSettings.Name = "pbSettings"
        Me.pbSettings.Size = New System.Drawing.Size(460, 23)
        Me.pbSettings.TabIndex = 3
        Me.ttTips.SetToolTip(Me.pbSettings, "Progress of your configuration of 2CUROK.")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 417)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(cWizFinish, 0, 0, 0)
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(635, 30)
        Me.Label1.TabIndex = 4
        '
        'cmdBack
        '
        Me.cmdBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.Location = New System.Drawing.Point(4, 420)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(75, 23)
        Me.cmdBack.TabIndex = 1
        Me.cmdBack.Text = "< Back"
        Me.ttTips.SetToolTip(Me.cmdBack, "Validate settings for this configuration screen and move back to the previous sc" & _
                "reen.")
        Me.cmdBack.UseVisualStyleBackColor = True
        Me.cmdBack.Visible = False
        '
        'cmdNext
        '
        Me.cmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(551, 420)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(75, 23)
        Me.cmdNext.TabIndex = 0
        Me.cmdNext.Text = "Next >"
        Me.ttTips.SetToolTip(Me.cmdNext, "Validate settings for this configuration screen and move on to the next screen, " & _
                "or finish.")
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'tabSettings
        '
        Me.tabSettings.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabSettings.Controls.Add(Me.TabPage3)
        Me.tabSettings.Controls.Add(Me.TabPage1)
        Me.tabSettings.Controls.Add(Me.TabPage5)
        Me.tabSettings.Controls.Add(Me.TabPage2)
        Me.tabSettings.Controls.Add(Me.TabPage4)
        Me.tabSettings.Controls.Add(Me.TabPage6)
        Me.tabSettings.Controls.Add(Me.TabPage8)
        Me.tabSettings.Controls.Add(Me.TabPage10)
        Me.tabSettings.Controls.Add(Me.TabPage12)
        Me.tabSettings.Controls.Add(Me.TabPage7)
        Me.tabSettings.Controls.Add(Me.TabPage13)
        Me.tabSettings.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.tabSettings.Location = New System.Drawing.Point(0, 74)
        Me.tabSettings.Margin = New System.Windows.Forms.Padding(3, 30, 3, 3)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Padding = New System.Drawing.Point(3, 3)
        Me.tabSettings.SelectedIndex = 0
        Me.tabSettings.Size = New System.Drawing.Size(630, 340)
        Me.tabSettings.TabIndex = 8
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Location = New System.Drawing.Point(4, 31)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(622, 305)
        Me.TabPage3.TabIndex = 19
        Me.TabPage3.Text = "Wel"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label16.Location = New System.Drawing.Point(20, 248)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(577, 43)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "In addition to this, a regular (eg daily) email can be sent to those close to you" & _
            ", telling them when you were last mobile and therefore okay."
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label15.Location = New System.Drawing.Point(20, 191)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(577, 43)
        Me.Label15.TabIndex = cWizFinish
        Me.Label15.Text = "Once the bell, alert warning and alarm countdown have finished, the main alarm em" & _
            "ail is sent to all of those who can check to see whether you need help."
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label14.Location = New System.Drawing.Point(20, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(577, 43)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Warning audible alarms remind you to reset the screensaver countdown to prevent f" & _
            "alse alarms.  Otherwise, email alerts are sent to warn people that you may be in" & _
            " trouble."
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label13.Location = New System.Drawing.Point(20, 77)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(577, 43)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "If you were to fall or were otherwise immobilised you would be unable to reset th" & _
            "e 2CUROK screensaver countdown and automated email alarms would be sent."
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label19.Location = New System.Drawing.Point(20, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(577, 43)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "2CUROK is a screensaver that monitors your mobility by tracking when you last use" & _
            "d the computer.  It sends automated emails requesting help from those close to y" & _
            "ou."
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 31)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(622, 305)
        Me.TabPage1.TabIndex = 6
        Me.TabPage1.Text = "Wiz"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label8.Location = New System.Drawing.Point(60, 265)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(443, 19)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Check In email settings:     Proactive email showing activity and mobility."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label7.Location = New System.Drawing.Point(60, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(464, 19)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Alarm email settings:     The main email requesting help from those available."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.Location = New System.Drawing.Point(60, 183)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(461, 19)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Alert email settings:    Optional extra and more frequent warning email alert."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.Location = New System.Drawing.Point(60, 142)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(420, 19)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Bell settings:     Audible alarm to remind you to reset the countdown."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.Location = New System.Drawing.Point(60, 101)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(255, 19)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Email settings:     Needed to send emails."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.Location = New System.Drawing.Point(60, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(246, 19)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "User settings:     Information about you."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(312, 19)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "This wizard will help you to configure 2CUROK's:"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.cmdReqTo)
        Me.TabPage5.Controls.Add(Me.cmdReqAccount)
        Me.TabPage5.Controls.Add(Me.cmdReqInternet)
        Me.TabPage5.Controls.Add(Me.cmdReqOn)
        Me.TabPage5.Controls.Add(Me.cmdReq2CUROK)
        Me.TabPage5.Controls.Add(Me.cmdReqNet)
        Me.TabPage5.Controls.Add(Me.chkReqTo)
        Me.TabPage5.Controls.Add(Me.chkReqAccount)
        Me.TabPage5.Controls.Add(Me.chkReqInternet)
        Me.TabPage5.Controls.Add(Me.chkReqOn)
        Me.TabPage5.Controls.Add(Me.chkReqAudio)
        Me.TabPage5.Controls.Add(Me.chkReq2CUROK)
        Me.TabPage5.Controls.Add(Me.chkReqNet)
        Me.TabPage5.Controls.Add(Me.cmdReqAudio)
        Me.TabPage5.Controls.Add(Me.Label30)
        Me.TabPage5.Location = New System.Drawing.Point(4, 31)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(622, 305)
        Me.TabPage5.TabIndex = 20
        Me.TabPage5.Text = "Req"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'cmdReqTo
        '
        Me.cmdReqTo.Location = New System.Drawing.Point(510, 243)
        Me.cmdReqTo.Name = "cmdReqTo"
        Me.cmdReqTo.Size = New System.Drawing.Size(95, 23)
        Me.cmdReqTo.TabIndex = 6
        Me.cmdReqTo.Text = "@ Email?"
        Me.ttTips.SetToolTip(Me.cmdReqTo, "Do you have the email addresses of people who are in a position to see you are o" & _
                "kay?")
        Me.cmdReqTo.UseVisualStyleBackColor = True
        '
        'cmdReqAccount
        '
        Me.cmdReqAccount.Location = New System.Drawing.Point(510, 214)
        Me.cmdReqAccount.Name = "cmdReqAccount"
        Me.cmdReqAccount.Size = New System.Drawing.Size(95, 23)
        Me.cmdReqAccount.TabIndex = 5
        Me.cmdReqAccount.Text = "Account?"
        Me.ttTips.SetToolTip(Me.cmdReqAccount, "Do you have your email account settings so that 2CUROK can use them to send email" & _
                "s on your behalf?")
        Me.cmdReqAccount.UseVisualStyleBackColor = True
        '
        'cmdReqInternet
        '
        Me.cmdReqInternet.Location = New System.Drawing.Point(510, 183)
        Me.cmdReqInternet.Name = "cmdReqInternet"
        Me.cmdReqInternet.Size = New System.Drawing.Size(95, 23)
        Me.cmdReqInternet.TabIndex = 4
        Me.cmdReqInternet.Text = "Internet?"
        Me.ttTips.SetToolTip(Me.cmdReqInternet, "Test whether 2CUROK can access the Internet.")
        Me.cmdReqInternet.UseVisualStyleBackColor = True
        '
        'cmdReqOn
        '
        Me.cmdReqOn.Location = New System.Drawing.Point(510, 152)
        Me.cmdReqOn.Name = "cmdReqOn"
        Me.cmdReqOn.Size = New System.Drawing.Size(95, 23)
        Me.cmdReqOn.TabIndex = 3
        Me.cmdReqOn.Text = "Leave On?"
        Me.ttTips.SetToolTip(Me.cmdReqOn, "2CUROK only works if you are using it. ")
        Me.cmdReqOn.UseVisualStyleBackColor = True
        '
        'cmdReq2CUROK
        '
        Me.cmdReq2CUROK.Location = New System.Drawing.Point(510, 91)
        Me.cmdReq2CUROK.Name = "cmdReq2CUROK"
        Me.cmdReq2CUROK.Size = New System.Drawing.Size(95, 23)
        Me.cmdReq2CUROK.TabIndex = 1
        Me.cmdReq2CUROK.Text = "2CUROK?"
        Me.ttTips.SetToolTip(Me.cmdReq2CUROK, "Test if Windows is configured to use 2CUROK as it's screen saver.")
        Me.cmdReq2CUROK.UseVisualStyleBackColor = True
        '
        'cmdReqNet
        '
        Me.cmdReqNet.Location = New System.Drawing.Point(510, 60)
        Me.cmdReqNet.Name = "cmdReqNet"
        Me.cmdReqNet.Size = New System.Drawing.Size(95, 23)
        Me.cmdReqNet.TabIndex = 0
        Me.cmdReqNet.Text = ".Net?"
        Me.ttTips.SetToolTip(Me.cmdReqNet, "Test if .Net 2 is installed.")
        Me.cmdReqNet.UseVisualStyleBackColor = True
        '
        'chkReqTo
        '
        Me.chkReqTo.AutoSize = True
        Me.chkReqTo.Checked = True
        Me.chkReqTo.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkReqTo.Enabled = False
        Me.chkReqTo.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkReqTo.Location = New System.Drawing.Point(20, 246)
        Me.chkReqTo.Name = "chkReqTo"
        Me.chkReqTo.Size = New System.Drawing.Size(416, 23)
        Me.chkReqTo.TabIndex = 22
        Me.chkReqTo.Text = "Email addresses of people who are willing to check on you."
        Me.chkReqTo.ThreeState = True
        Me.chkReqTo.UseVisualStyleBackColor = True
        '
        'chkReqAccount
        '
        Me.chkReqAccount.AutoSize = True
        Me.chkReqAccount.Checked = True
        Me.chkReqAccount.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkReqAccount.Enabled = False
        Me.chkReqAccount.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkReqAccount.Location = New System.Drawing.Point(20, 215)
        Me.chkReqAccount.Name = "chkReqAccount"
        Me.chkReqAccount.Size = New System.Drawing.Size(390, 23)
        Me.chkReqAccount.TabIndex = 21
        Me.chkReqAccount.Text = "Your email account settings so that emails can be sent."
        Me.chkReqAccount.ThreeState = True
        Me.chkReqAccount.UseVisualStyleBackColor = True
        '
        'chkReqInternet
        '
        Me.chkReqInternet.AutoSize = True
        Me.chkReqInternet.Checked = True
        Me.chkReqInternet.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkReqInternet.Enabled = False
        Me.chkReqInternet.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkReqInternet.Location = New System.Drawing.Point(20, 184)
        Me.chkReqInternet.Name = "chkReqInternet"
        Me.chkReqInternet.Size = New System.Drawing.Size(308, 23)
        Me.chkReqInternet.TabIndex = 20
        Me.chkReqInternet.Text = "On demand Internet access eg broadband."
        Me.chkReqInternet.ThreeState = True
        Me.chkReqInternet.UseVisualStyleBackColor = True
        '
        'chkReqOn
        '
        Me.chkReqOn.AutoSize = True
        Me.chkReqOn.Checked = True
        Me.chkReqOn.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkReqOn.Enabled = False
        Me.chkReqOn.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkReqOn.Location = New System.Drawing.Point(20, 153)
        Me.chkReqOn.Name = "chkReqOn"
        Me.chkReqOn.Size = New System.Drawing.Size(490, 23)
        Me.chkReqOn.TabIndex = 19
        Me.chkReqOn.Text = "Your computer left switched on with 2CUROK screensaver operating."
        Me.chkReqOn.ThreeState = True
        Me.chkReqOn.UseVisualStyleBackColor = True
        '
        'chkReqAudio
        '
        Me.chkReqAudio.AutoSize = True
        Me.chkReqAudio.Checked = True
        Me.chkReqAudio.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkReqAudio.Enabled = False
        Me.chkReqAudio.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkReqAudio.Location = New System.Drawing.Point(20, 122)
        Me.chkReqAudio.Name = "chkReqAudio"
        Me.chkReqAudio.Size = New System.Drawing.Size(347, 23)
        Me.chkReqAudio.TabIndex = 18
        Me.chkReqAudio.Text = "Computer speakers with volume clearly audible."
        Me.chkReqAudio.ThreeState = True
        Me.chkReqAudio.UseVisualStyleBackColor = True
        '
        'chkReq2CUROK
        '
        Me.chkReq2CUROK.AutoSize = True
        Me.chkReq2CUROK.Checked = True
        Me.chkReq2CUROK.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkReq2CUROK.Enabled = False
        Me.chkReq2CUROK.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkReq2CUROK.Location = New System.Drawing.Point(20, 91)
        Me.chkReq2CUROK.Name = "chkReq2CUROK"
        Me.chkReq2CUROK.Size = New System.Drawing.Size(260, 23)
        Me.chkReq2CUROK.TabIndex = 17
        Me.chkReq2CUROK.Text = "2CUROK set as your screensaver."
        Me.chkReq2CUROK.ThreeState = True
        Me.chkReq2CUROK.UseVisualStyleBackColor = True
        '
        'chkReqNet
        '
        Me.chkReqNet.AutoSize = True
        Me.chkReqNet.Checked = True
        Me.chkReqNet.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkReqNet.Enabled = False
        Me.chkReqNet.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkReqNet.Location = New System.Drawing.Point(20, 60)
        Me.chkReqNet.Name = "chkReqNet"
        Me.chkReqNet.Size = New System.Drawing.Size(215, 23)
        Me.chkReqNet.TabIndex = 16
        Me.chkReqNet.Text = "Microsoft .Net 2 framework"
        Me.chkReqNet.ThreeState = True
        Me.chkReqNet.UseVisualStyleBackColor = True
        '
        'cmdReqAudio
        '
        Me.cmdReqAudio.Location = New System.Drawing.Point(510, 122)
        Me.cmdReqAudio.Name = "cmdReqAudio"
        Me.cmdReqAudio.Size = New System.Drawing.Size(95, 23)
        Me.cmdReqAudio.TabIndex = 2
        Me.cmdReqAudio.Text = "Test Audio"
        Me.ttTips.SetToolTip(Me.cmdReqAudio, "Test the sound on your computer and whether you can hear it.")
        Me.cmdReqAudio.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label30.Location = New System.Drawing.Point(20, 20)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(541, 19)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "Use the following checklist to ensure that 2CUROK has what it needs to work corre" & _
            "ctly:"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.txtUserPhone)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.txtUserAddress)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.txtUserName)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 31)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(622, 305)
        Me.TabPage2.TabIndex = 7
        Me.TabPage2.Text = "User"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label12.Location = New System.Drawing.Point(60, 217)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 19)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Phone / Cell"
        '
        'txtUserPhone
        '
        Me.txtUserPhone.Location = New System.Drawing.Point(158, 214)
        Me.txtUserPhone.Name = "txtUserPhone"
        Me.txtUserPhone.Size = New System.Drawing.Size(356, 26)
        Me.txtUserPhone.TabIndex = 2
        Me.ttTips.SetToolTip(Me.txtUserPhone, "Please enter your phone number and/or mobile/cell number so friends and family ca" & _
                "n check to see that you are okay.")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label11.Location = New System.Drawing.Point(60, 125)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 19)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Address"
        '
        'txtUserAddress
        '
        Me.txtUserAddress.Location = New System.Drawing.Point(158, 122)
        Me.txtUserAddress.Multiline = True
        Me.txtUserAddress.Name = "txtUserAddress"
        Me.txtUserAddress.Size = New System.Drawing.Size(356, 63)
        Me.txtUserAddress.TabIndex = 1
        Me.ttTips.SetToolTip(Me.txtUserAddress, "Please enter your address so that people know where to check to see if you are ok" & _
                "ay.")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label10.Location = New System.Drawing.Point(60, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 19)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Name"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(158, 53)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(356, 26)
        Me.txtUserName.TabIndex = 0
        Me.ttTips.SetToolTip(Me.txtUserName, "Please enter your name so your friends and family know who needs help eg John Smi" & _
                "th.")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(410, 19)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Your name is required.  The address and phone fields are optional."
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.cmdEmailPing)
        Me.TabPage4.Controls.Add(Me.lEmailDomain)
        Me.TabPage4.Controls.Add(Me.txtEmailDomain)
        Me.TabPage4.Controls.Add(Me.chkEmailAuthenticate)
        Me.TabPage4.Controls.Add(Me.lEmailPassword)
        Me.TabPage4.Controls.Add(Me.txtEmailPassword)
        Me.TabPage4.Controls.Add(Me.lEmailUsername)
        Me.TabPage4.Controls.Add(Me.txtEmailUsername)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.txtEmailServer)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.txtEmailFrom)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Location = New System.Drawing.Point(4, 31)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(622, 305)
        Me.TabPage4.TabIndex = 9
        Me.TabPage4.Text = "Email"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'cmdEmailPing
        '
        Me.cmdEmailPing.Location = New System.Drawing.Point(535, 123)
        Me.cmdEmailPing.Name = "cmdEmailPing"
        Me.cmdEmailPing.Size = New System.Drawing.Size(65, 24)
        Me.cmdEmailPing.TabIndex = 2
        Me.cmdEmailPing.Text = "Exist?"
        Me.cmdEmailPing.UseVisualStyleBackColor = True
        '
        'lEmailDomain
        '
        Me.lEmailDomain.AutoSize = True
        Me.lEmailDomain.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lEmailDomain.Location = New System.Drawing.Point(60, 260)
        Me.lEmailDomain.Name = "lEmailDomain"
        Me.lEmailDomain.Size = New System.Drawing.Size(56, 19)
        Me.lEmailDomain.TabIndex = 24
        Me.lEmailDomain.Text = "Domain"
        '
        'txtEmailDomain
        '
        Me.txtEmailDomain.Location = New System.Drawing.Point(173, 263)
        Me.txtEmailDomain.Name = "txtEmailDomain"
        Me.txtEmailDomain.Size = New System.Drawing.Size(356, 26)
        Me.txtEmailDomain.TabIndex = 6
        Me.ttTips.SetToolTip(Me.txtEmailDomain, "You may need to provide the domain name of your email account for security purpose" & _
                "s.")
        '
        'chkEmailAuthenticate
        '
        Me.chkEmailAuthenticate.AutoSize = True
        Me.chkEmailAuthenticate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkEmailAuthenticate.Location = New System.Drawing.Point(173, 170)
        Me.chkEmailAuthenticate.Name = "chkEmailAuthenticate"
        Me.chkEmailAuthenticate.Size = New System.Drawing.Size(360, 23)
        Me.chkEmailAuthenticate.TabIndex = 3
        Me.chkEmailAuthenticate.Text = "Outgoing email username and password required?"
        Me.ttTips.SetToolTip(Me.chkEmailAuthenticate, "Your email service provider may require you to provide your username and password" & _
                " in order to send emails.")
        Me.chkEmailAuthenticate.UseVisualStyleBackColor = True
        '
        'lEmailPassword
        '
        Me.lEmailPassword.AutoSize = True
        Me.lEmailPassword.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lEmailPassword.Location = New System.Drawing.Point(60, 230)
        Me.lEmailPassword.Name = "lEmailPassword"
        Me.lEmailPassword.Size = New System.Drawing.Size(72, 19)
        Me.lEmailPassword.TabIndex = 21
        Me.lEmailPassword.Text = "Password"
        '
        'txtEmailPassword
        '
        Me.txtEmailPassword.Location = New System.Drawing.Point(173, 231)
        Me.txtEmailPassword.Name = "txtEmailPassword"
        Me.txtEmailPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtEmailPassword.Size = New System.Drawing.Size(356, 26)
        Me.txtEmailPassword.TabIndex = 5
        Me.ttTips.SetToolTip(Me.txtEmailPassword, "Your password will be encrypted safely.")
        '
        'lEmailUsername
        '
        Me.lEmailUsername.AutoSize = True
        Me.lEmailUsername.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lEmailUsername.Location = New System.Drawing.Point(60, 200)
        Me.lEmailUsername.Name = "lEmailUsername"
        Me.lEmailUsername.Size = New System.Drawing.Size(77, 19)
        Me.lEmailUsername.TabIndex = 19
        Me.lEmailUsername.Text = "Username"
        '
        'txtEmailUsername
        '
        Me.txtEmailUsername.Location = New System.Drawing.Point(173, 199)
        Me.txtEmailUsername.Name = "txtEmailUsername"
        Me.txtEmailUsername.Size = New System.Drawing.Size(356, 26)
        Me.txtEmailUsername.TabIndex = 4
        Me.ttTips.SetToolTip(Me.txtEmailUsername, "Please enter your account username which may be the same as your email name.")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label20.Location = New System.Drawing.Point(60, 120)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(96, 19)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "Email Server"
        '
        'txtEmailServer
        '
        Me.txtEmailServer.Location = New System.Drawing.Point(173, 121)
        Me.txtEmailServer.Name = "txtEmailServer"
        Me.txtEmailServer.Size = New System.Drawing.Size(356, 26)
        Me.txtEmailServer.TabIndex = 1
        Me.ttTips.SetToolTip(Me.txtEmailServer, "Please enter the server name of your outgoing email server eg smtp.ispname.com.")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label24.Location = New System.Drawing.Point(60, 140)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(104, 15)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "(Outgoing-SMTP)"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label22.Location = New System.Drawing.Point(60, 80)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(106, 42)
        Me.Label22.TabIndex = cWizFinish
        Me.Label22.Text = "Your Email Address"
        '
        'txtEmailFrom
        '
        Me.txtEmailFrom.Location = New System.Drawing.Point(173, 79)
        Me.txtEmailFrom.Name = "txtEmailFrom"
        Me.txtEmailFrom.Size = New System.Drawing.Size(356, 26)
        Me.txtEmailFrom.TabIndex = 0
        Me.ttTips.SetToolTip(Me.txtEmailFrom, "Enter your email address so that 2CRUOK can send emails automatically for you, eg" & _
                "  jsmith@ispname.com.")
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label23.Location = New System.Drawing.Point(20, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(564, 50)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "If not automatically detected, your ISP provider or email program settings may pr" & _
            "ovide your outgoing email server name."
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.Controls.Add(Me.lSleeping)
        Me.TabPage6.Controls.Add(Me.cmdPlay)
        Me.TabPage6.Controls.Add(Me.lBellAwake)
        Me.TabPage6.Controls.Add(Me.udBellAwake)
        Me.TabPage6.Controls.Add(Me.Label39)
        Me.TabPage6.Controls.Add(Me.udBellAsleep)
        Me.TabPage6.Controls.Add(Me.lBellAsleep)
        Me.TabPage6.Controls.Add(Me.Label37)
        Me.TabPage6.Controls.Add(Me.udBellDelay)
        Me.TabPage6.Controls.Add(Me.Label35)
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Controls.Add(Me.cmdBell)
        Me.TabPage6.Controls.Add(Me.Label31)
        Me.TabPage6.Controls.Add(Me.Label32)
        Me.TabPage6.Controls.Add(Me.txtBellFile)
        Me.TabPage6.Controls.Add(Me.Label33)
        Me.TabPage6.Location = New System.Drawing.Point(4, 31)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(622, 305)
        Me.TabPage6.TabIndex = 11
        Me.TabPage6.Text = "Bell"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'lSleeping
        '
        Me.lSleeping.AutoSize = True
        Me.lSleeping.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lSleeping.Location = New System.Drawing.Point(352, 251)
        Me.lSleeping.Name = "lSleeping"
        Me.lSleeping.Size = New System.Drawing.Size(67, 19)
        Me.lSleeping.TabIndex = 36
        Me.lSleeping.Text = "(sleeping)"
        '
        'cmdPlay
        '
        Me.cmdPlay.Location = New System.Drawing.Point(459, 112)
        Me.cmdPlay.Name = "cmdPlay"
        Me.cmdPlay.Size = New System.Drawing.Size(61, 25)
        Me.cmdPlay.TabIndex = 1
        Me.cmdPlay.Text = "Play"
        Me.ttTips.SetToolTip(Me.cmdPlay, "Click play to test the wave file selected.")
        Me.cmdPlay.UseVisualStyleBackColor = True
        '
        'lBellAwake
        '
        Me.lBellAwake.AutoSize = True
        Me.lBellAwake.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lBellAwake.Location = New System.Drawing.Point(263, 270)
        Me.lBellAwake.Name = "lBellAwake"
        Me.lBellAwake.Size = New System.Drawing.Size(95, 19)
        Me.lBellAwake.TabIndex = 34
        Me.lBellAwake.Text = "(24 hour time)"
        '
        'udBellAwake
        '
        Me.udBellAwake.Location = New System.Drawing.Point(207, 268)
        Me.udBellAwake.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.udBellAwake.Name = "udBellAwake"
        Me.udBellAwake.Size = New System.Drawing.Size(50, 26)
        Me.udBellAwake.TabIndex = 4
        Me.ttTips.SetToolTip(Me.udBellAwake, "Enter the end time that you don't want to be woken up before.")
        Me.udBellAwake.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label39.Location = New System.Drawing.Point(60, 270)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(55, 19)
        Me.Label39.TabIndex = 31
        Me.Label39.Text = "Awake"
        '
        'udBellAsleep
        '
        Me.udBellAsleep.Location = New System.Drawing.Point(207, 228)
        Me.udBellAsleep.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.udBellAsleep.Name = "udBellAsleep"
        Me.udBellAsleep.Size = New System.Drawing.Size(50, 26)
        Me.udBellAsleep.TabIndex = 3
        Me.ttTips.SetToolTip(Me.udBellAsleep, "Enter the start time that you don't want to be woken up after. ")
        Me.udBellAsleep.Value = New Decimal(New Integer() {21, 0, 0, 0})
        '
        'lBellAsleep
        '
        Me.lBellAsleep.AutoSize = True
        Me.lBellAsleep.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lBellAsleep.Location = New System.Drawing.Point(263, 230)
        Me.lBellAsleep.Name = "lBellAsleep"
        Me.lBellAsleep.Size = New System.Drawing.Size(95, 19)
        Me.lBellAsleep.TabIndex = 29
        Me.lBellAsleep.Text = "(24 hour time)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label37.Location = New System.Drawing.Point(60, 230)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(55, 19)
        Me.Label37.TabIndex = 28
        Me.Label37.Text = "Asleep"
        '
        'udBellDelay
        '
        Me.udBellDelay.Location = New System.Drawing.Point(207, 125)
        Me.udBellDelay.Maximum = New Decimal(New Integer() {48, 0, 0, 0})
        Me.udBellDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udBellDelay.Name = "udBellDelay"
        Me.udBellDelay.Size = New System.Drawing.Size(50, 26)
        Me.udBellDelay.TabIndex = 2
        Me.ttTips.SetToolTip(Me.udBellDelay, "Select the delay time that 2CUROK waits before it plays the bell to remind you to" & _
                " reset the screensaver.")
        Me.udBellDelay.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label35.Location = New System.Drawing.Point(263, 132)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(52, 19)
        Me.Label35.TabIndex = 26
        Me.Label35.Text = "(hours)"
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label34.Location = New System.Drawing.Point(20, 180)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(564, 42)
        Me.Label34.TabIndex = 25
        Me.Label34.Text = "If the bell is due to ring during sleeping periods, it will be rescheduled to rin" & _
            "g at the start of the sleeping period  to reduce the chance of waking you up."
        '
        'cmdBell
        '
        Me.cmdBell.Location = New System.Drawing.Point(521, 81)
        Me.cmdBell.Name = "cmdBell"
        Me.cmdBell.Size = New System.Drawing.Size(61, 25)
        Me.cmdBell.TabIndex = 0
        Me.cmdBell.Text = "Select"
        Me.ttTips.SetToolTip(Me.cmdBell, "Click the select button to select the sound wave that you will use as your remin" & _
                "der bell.")
        Me.cmdBell.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label31.Location = New System.Drawing.Point(60, 132)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(111, 19)
        Me.Label31.TabIndex = 22
        Me.Label31.Text = "Reminder after"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label32.Location = New System.Drawing.Point(60, 80)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(79, 19)
        Me.Label32.TabIndex = 20
        Me.Label32.Text = "Sound File"
        '
        'txtBellFile
        '
        Me.txtBellFile.Enabled = False
        Me.txtBellFile.Location = New System.Drawing.Point(164, 81)
        Me.txtBellFile.Name = "txtBellFile"
        Me.txtBellFile.Size = New System.Drawing.Size(356, 26)
        Me.txtBellFile.TabIndex = 0
        Me.txtBellFile.Text = "bell"
        Me.ttTips.SetToolTip(Me.txtBellFile, "Click the select button to select the sound wave that you will use as your remind" & _
                "er bell.")
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label33.Location = New System.Drawing.Point(20, 20)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(564, 50)
        Me.Label33.TabIndex = 18
        Me.Label33.Text = "The audible alarm must sound before any alert or alarm email.  Set how many hours " & _
            "and choose what sound you would like played at the bell."
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.White
        Me.TabPage8.Controls.Add(Me.lAlert4)
        Me.TabPage8.Controls.Add(Me.txtAlertMessage)
        Me.TabPage8.Controls.Add(Me.chkAlertEnable)
        Me.TabPage8.Controls.Add(Me.udAlertDelay)
        Me.TabPage8.Controls.Add(Me.lAlert2)
        Me.TabPage8.Controls.Add(Me.lAlert1)
        Me.TabPage8.Controls.Add(Me.lAlert3)
        Me.TabPage8.Controls.Add(Me.txtAlertTo)
        Me.TabPage8.Location = New System.Drawing.Point(4, 31)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(622, 305)
        Me.TabPage8.TabIndex = 13
        Me.TabPage8.Text = "Alert"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'lAlert4
        '
        Me.lAlert4.AutoSize = True
        Me.lAlert4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lAlert4.Location = New System.Drawing.Point(60, 160)
        Me.lAlert4.Name = "lAlert4"
        Me.lAlert4.Size = New System.Drawing.Size(71, 19)
        Me.lAlert4.TabIndex = 37
        Me.lAlert4.Text = "Message"
        '
        'txtAlertMessage
        '
        Me.txtAlertMessage.Location = New System.Drawing.Point(149, 161)
        Me.txtAlertMessage.Multiline = True
        Me.txtAlertMessage.Name = "txtAlertMessage"
        Me.txtAlertMessage.Size = New System.Drawing.Size(434, 127)
        Me.txtAlertMessage.TabIndex = 3
        Me.ttTips.SetToolTip(Me.txtAlertMessage, "Enter in the message you want sent to your closer contacts about this warning ale" & _
                "rt.")
        '
        'chkAlertEnable
        '
        Me.chkAlertEnable.AutoSize = True
        Me.chkAlertEnable.Checked = True
        Me.chkAlertEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAlertEnable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkAlertEnable.Location = New System.Drawing.Point(20, 20)
        Me.chkAlertEnable.Name = "chkAlertEnable"
        Me.chkAlertEnable.Size = New System.Drawing.Size(236, 23)
        Me.chkAlertEnable.TabIndex = 0
        Me.chkAlertEnable.Text = "Enable Alert email component?"
        Me.ttTips.SetToolTip(Me.chkAlertEnable, "Check this box to enable the extra alert email functionality.")
        Me.chkAlertEnable.UseVisualStyleBackColor = True
        '
        'udAlertDelay
        '
        Me.udAlertDelay.Location = New System.Drawing.Point(149, 53)
        Me.udAlertDelay.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.udAlertDelay.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.udAlertDelay.Name = "udAlertDelay"
        Me.udAlertDelay.Size = New System.Drawing.Size(50, 26)
        Me.udAlertDelay.TabIndex = 1
        Me.ttTips.SetToolTip(Me.udAlertDelay, "Select the delay time that 2CUROK waits before it sends this warning alert email" & _
                ".")
        Me.udAlertDelay.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'lAlert2
        '
        Me.lAlert2.AutoSize = True
        Me.lAlert2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lAlert2.Location = New System.Drawing.Point(205, 57)
        Me.lAlert2.Name = "lAlert2"
        Me.lAlert2.Size = New System.Drawing.Size(52, 19)
        Me.lAlert2.TabIndex = 33
        Me.lAlert2.Text = "(hours)"
        '
        'lAlert1
        '
        Me.lAlert1.AutoSize = True
        Me.lAlert1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lAlert1.Location = New System.Drawing.Point(60, 60)
        Me.lAlert1.Name = "lAlert1"
        Me.lAlert1.Size = New System.Drawing.Size(79, 19)
        Me.lAlert1.TabIndex = 31
        Me.lAlert1.Text = "Alert after"
        '
        'lAlert3
        '
        Me.lAlert3.AutoSize = True
        Me.lAlert3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lAlert3.Location = New System.Drawing.Point(60, 90)
        Me.lAlert3.Name = "lAlert3"
        Me.lAlert3.Size = New System.Drawing.Size(27, 19)
        Me.lAlert3.TabIndex = 30
        Me.lAlert3.Text = "To"
        '
        'txtAlertTo
        '
        Me.txtAlertTo.Location = New System.Drawing.Point(149, 85)
        Me.txtAlertTo.Multiline = True
        Me.txtAlertTo.Name = "txtAlertTo"
        Me.txtAlertTo.Size = New System.Drawing.Size(434, 67)
        Me.txtAlertTo.TabIndex = 2
        Me.ttTips.SetToolTip(Me.txtAlertTo, "Enter the email addresses of close friends or family who are to receive the warni" & _
                "ng alert eg jane@isp.com,bob@ispname.com.")
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.White
        Me.TabPage10.Controls.Add(Me.Label42)
        Me.TabPage10.Controls.Add(Me.txtAlarmMessage)
        Me.TabPage10.Controls.Add(Me.udAlarmDelay)
        Me.TabPage10.Controls.Add(Me.Label43)
        Me.TabPage10.Controls.Add(Me.Label44)
        Me.TabPage10.Controls.Add(Me.Label45)
        Me.TabPage10.Controls.Add(Me.txtAlarmTo)
        Me.TabPage10.Location = New System.Drawing.Point(4, 31)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(622, 305)
        Me.TabPage10.TabIndex = 15
        Me.TabPage10.Text = "Alarm"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label42.Location = New System.Drawing.Point(20, 130)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(71, 19)
        Me.Label42.TabIndex = 44
        Me.Label42.Text = "Message"
        '
        'txtAlarmMessage
        '
        Me.txtAlarmMessage.Location = New System.Drawing.Point(132, 127)
        Me.txtAlarmMessage.Multiline = True
        Me.txtAlarmMessage.Name = "txtAlarmMessage"
        Me.txtAlarmMessage.Size = New System.Drawing.Size(434, 127)
        Me.txtAlarmMessage.TabIndex = 2
        Me.ttTips.SetToolTip(Me.txtAlarmMessage, "Enter in the message you want sent to your friends and family asking them to chec" & _
                "k that you are okay.")
        '
        'udAlarmDelay
        '
        Me.udAlarmDelay.Location = New System.Drawing.Point(132, 19)
        Me.udAlarmDelay.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.udAlarmDelay.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.udAlarmDelay.Name = "udAlarmDelay"
        Me.udAlarmDelay.Size = New System.Drawing.Size(50, 26)
        Me.udAlarmDelay.TabIndex = 0
        Me.ttTips.SetToolTip(Me.udAlarmDelay, "Select the delay time that 2CUROK waits before it sends this alarm email.")
        Me.udAlarmDelay.Value = New Decimal(New Integer() {48, 0, 0, 0})
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label43.Location = New System.Drawing.Point(188, 26)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(52, 19)
        Me.Label43.TabIndex = 41
        Me.Label43.Text = "(hours)"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label44.Location = New System.Drawing.Point(20, 20)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(86, 19)
        Me.Label44.TabIndex = 40
        Me.Label44.Text = "Alarm after"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label45.Location = New System.Drawing.Point(20, 60)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(27, 19)
        Me.Label45.TabIndex = 39
        Me.Label45.Text = "To"
        '
        'txtAlarmTo
        '
        Me.txtAlarmTo.Location = New System.Drawing.Point(132, 57)
        Me.txtAlarmTo.Multiline = True
        Me.txtAlarmTo.Name = "txtAlarmTo"
        Me.txtAlarmTo.Size = New System.Drawing.Size(434, 67)
        Me.txtAlarmTo.TabIndex = 1
        Me.ttTips.SetToolTip(Me.txtAlarmTo, "Enter the email addresses of close friends or family who are to receive this alar" & _
                "m eg jane@isp.com,bob@ispname.com.")
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.White
        Me.TabPage12.Controls.Add(Me.chkCheckInEnable)
        Me.TabPage12.Controls.Add(Me.lCheckIn4)
        Me.TabPage12.Controls.Add(Me.txtCheckInMessage)
        Me.TabPage12.Controls.Add(Me.udCheckInDelay)
        Me.TabPage12.Controls.Add(Me.lCheckIn2)
        Me.TabPage12.Controls.Add(Me.lCheckIn1)
        Me.TabPage12.Controls.Add(Me.lCheckIn3)
        Me.TabPage12.Controls.Add(Me.txtCheckInTo)
        Me.TabPage12.Location = New System.Drawing.Point(4, 31)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(622, 305)
        Me.TabPage12.TabIndex = 17
        Me.TabPage12.Text = "CheckIn"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'chkCheckInEnable
        '
        Me.chkCheckInEnable.AutoSize = True
        Me.chkCheckInEnable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkCheckInEnable.Location = New System.Drawing.Point(20, 20)
        Me.chkCheckInEnable.Name = "chkCheckInEnable"
        Me.chkCheckInEnable.Size = New System.Drawing.Size(264, 23)
        Me.chkCheckInEnable.TabIndex = 0
        Me.chkCheckInEnable.Text = "Enable Check-In email component?"
        Me.ttTips.SetToolTip(Me.chkCheckInEnable, "Check this box to enable the extra alert check-in functionality.")
        Me.chkCheckInEnable.UseVisualStyleBackColor = True
        '
        'lCheckIn4
        '
        Me.lCheckIn4.AutoSize = True
        Me.lCheckIn4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lCheckIn4.Location = New System.Drawing.Point(60, 160)
        Me.lCheckIn4.Name = "lCheckIn4"
        Me.lCheckIn4.Size = New System.Drawing.Size(71, 19)
        Me.lCheckIn4.TabIndex = 44
        Me.lCheckIn4.Text = "Message"
        '
        'txtCheckInMessage
        '
        Me.txtCheckInMessage.Location = New System.Drawing.Point(179, 157)
        Me.txtCheckInMessage.Multiline = True
        Me.txtCheckInMessage.Name = "txtCheckInMessage"
        Me.txtCheckInMessage.Size = New System.Drawing.Size(401, 127)
        Me.txtCheckInMessage.TabIndex = 3
        Me.txtCheckInMessage.Text = "Enter in the message that you want sent explaining this regular update of your mo" & _
            "bility and that 2CUROK is operational."
        '
        'udCheckInDelay
        '
        Me.udCheckInDelay.Location = New System.Drawing.Point(179, 53)
        Me.udCheckInDelay.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.udCheckInDelay.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.udCheckInDelay.Name = "udCheckInDelay"
        Me.udCheckInDelay.Size = New System.Drawing.Size(50, 26)
        Me.udCheckInDelay.TabIndex = 1
        Me.ttTips.SetToolTip(Me.udCheckInDelay, "Select how often 2CUROK sends in an update check-in email to the friends and fami" & _
                "ly listed.")
        Me.udCheckInDelay.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'lCheckIn2
        '
        Me.lCheckIn2.AutoSize = True
        Me.lCheckIn2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lCheckIn2.Location = New System.Drawing.Point(235, 60)
        Me.lCheckIn2.Name = "lCheckIn2"
        Me.lCheckIn2.Size = New System.Drawing.Size(52, 19)
        Me.lCheckIn2.TabIndex = 41
        Me.lCheckIn2.Text = "(hours)"
        '
        'lCheckIn1
        '
        Me.lCheckIn1.AutoSize = True
        Me.lCheckIn1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lCheckIn1.Location = New System.Drawing.Point(60, 60)
        Me.lCheckIn1.Name = "lCheckIn1"
        Me.lCheckIn1.Size = New System.Drawing.Size(113, 19)
        Me.lCheckIn1.TabIndex = 40
        Me.lCheckIn1.Text = "Check-In every"
        '
        'lCheckIn3
        '
        Me.lCheckIn3.AutoSize = True
        Me.lCheckIn3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lCheckIn3.Location = New System.Drawing.Point(60, 90)
        Me.lCheckIn3.Name = "lCheckIn3"
        Me.lCheckIn3.Size = New System.Drawing.Size(27, 19)
        Me.lCheckIn3.TabIndex = 39
        Me.lCheckIn3.Text = "To"
        '
        'txtCheckInTo
        '
        Me.txtCheckInTo.Location = New System.Drawing.Point(179, 87)
        Me.txtCheckInTo.Multiline = True
        Me.txtCheckInTo.Name = "txtCheckInTo"
        Me.txtCheckInTo.Size = New System.Drawing.Size(401, 67)
        Me.txtCheckInTo.TabIndex = 2
        Me.ttTips.SetToolTip(Me.txtCheckInTo, "Enter the email addresses of close friends or family who are to receive this chec" & _
                "k-in email eg jane@isp.com,bob@ispname.com.")
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.White
        Me.TabPage7.Controls.Add(Me.rdScreenUser)
        Me.TabPage7.Controls.Add(Me.rbScreenShow)
        Me.TabPage7.Controls.Add(Me.rbScreenText)
        Me.TabPage7.Controls.Add(Me.lScreenSite)
        Me.TabPage7.Controls.Add(Me.txtScreenSite)
        Me.TabPage7.Controls.Add(Me.Label18)
        Me.TabPage7.Location = New System.Drawing.Point(4, 31)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(622, 305)
        Me.TabPage7.TabIndex = 21
        Me.TabPage7.Text = "SS"
        '
        'rdScreenUser
        '
        Me.rdScreenUser.AutoSize = True
        Me.rdScreenUser.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.rdScreenUser.Location = New System.Drawing.Point(60, 160)
        Me.rdScreenUser.Name = "rdScreenUser"
        Me.rdScreenUser.Size = New System.Drawing.Size(196, 23)
        Me.rdScreenUser.TabIndex = 2
        Me.rdScreenUser.Text = "Web page chosen by you."
        Me.ttTips.SetToolTip(Me.rdScreenUser, "Enter in the web address of the webpage you want to use as your screensaver displ" & _
                "ay.")
        Me.rdScreenUser.UseVisualStyleBackColor = True
        '
        'rbScreenShow
        '
        Me.rbScreenShow.AutoSize = True
        Me.rbScreenShow.Checked = True
        Me.rbScreenShow.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.rbScreenShow.Location = New System.Drawing.Point(60, 120)
        Me.rbScreenShow.Name = "rbScreenShow"
        Me.rbScreenShow.Size = New System.Drawing.Size(299, 23)
        Me.rbScreenShow.TabIndex = 1
        Me.rbScreenShow.TabStop = True
        Me.rbScreenShow.Text = "2CUROK website forwarding show page."
        Me.ttTips.SetToolTip(Me.rbScreenShow, "2CUROK's current redirected website or webshow will be displayed.")
        Me.rbScreenShow.UseVisualStyleBackColor = True
        '
        'rbScreenText
        '
        Me.rbScreenText.AutoSize = True
        Me.rbScreenText.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.rbScreenText.Location = New System.Drawing.Point(60, 80)
        Me.rbScreenText.Name = "rbScreenText"
        Me.rbScreenText.Size = New System.Drawing.Size(274, 23)
        Me.rbScreenText.TabIndex = 0
        Me.rbScreenText.Text = "2CUROK screensaver status screen."
        Me.ttTips.SetToolTip(Me.rbScreenText, "2CUROK time schedule of activation, alerts, alarms and check-ins will be displaye" & _
                "d.")
        Me.rbScreenText.UseVisualStyleBackColor = True
        '
        'lScreenSite
        '
        Me.lScreenSite.AutoSize = True
        Me.lScreenSite.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lScreenSite.Location = New System.Drawing.Point(90, 200)
        Me.lScreenSite.Name = "lScreenSite"
        Me.lScreenSite.Size = New System.Drawing.Size(104, 19)
        Me.lScreenSite.TabIndex = 23
        Me.lScreenSite.Text = "Web site page"
        '
        'txtScreenSite
        '
        Me.txtScreenSite.Location = New System.Drawing.Point(200, 193)
        Me.txtScreenSite.Name = "txtScreenSite"
        Me.txtScreenSite.Size = New System.Drawing.Size(384, 26)
        Me.txtScreenSite.TabIndex = 3
        Me.ttTips.SetToolTip(Me.txtScreenSite, "Enter in the web address of the webpage you want to use as your screensaver displ" & _
                "ay.")
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label18.Location = New System.Drawing.Point(20, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(564, 50)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "You can choose one of three types of display including choosing your favourite web" & _
            "site.  You can also update the screensaver delay time. "
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.White
        Me.TabPage13.Controls.Add(Me.lTestCheckIn)
        Me.TabPage13.Controls.Add(Me.lTestAlarm)
        Me.TabPage13.Controls.Add(Me.lTestAlert)
        Me.TabPage13.Controls.Add(Me.lTestBell)
        Me.TabPage13.Controls.Add(Me.lTestEmail)
        Me.TabPage13.Controls.Add(Me.cmdTestCheckIn)
        Me.TabPage13.Controls.Add(Me.Label53)
        Me.TabPage13.Controls.Add(Me.cmdTestAlarm)
        Me.TabPage13.Controls.Add(Me.Label52)
        Me.TabPage13.Controls.Add(Me.cmdTestAlert)
        Me.TabPage13.Controls.Add(Me.Label51)
        Me.TabPage13.Controls.Add(Me.cmdTestBell)
        Me.TabPage13.Controls.Add(Me.Label50)
        Me.TabPage13.Controls.Add(Me.cmdTestEmail)
        Me.TabPage13.Controls.Add(Me.Label55)
        Me.TabPage13.Controls.Add(Me.Label56)
        Me.TabPage13.Location = New System.Drawing.Point(4, 31)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(622, 305)
        Me.TabPage13.TabIndex = 18
        Me.TabPage13.Text = "Finish"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'lTestCheckIn
        '
        Me.lTestCheckIn.AutoSize = True
        Me.lTestCheckIn.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lTestCheckIn.Location = New System.Drawing.Point(135, 254)
        Me.lTestCheckIn.Name = "lTestCheckIn"
        Me.lTestCheckIn.Size = New System.Drawing.Size(224, 19)
        Me.lTestCheckIn.TabIndex = 29
        Me.lTestCheckIn.Text = "Scheduled to be sent every ? hours."
        '
        'lTestAlarm
        '
        Me.lTestAlarm.AutoSize = True
        Me.lTestAlarm.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lTestAlarm.Location = New System.Drawing.Point(135, 208)
        Me.lTestAlarm.Name = "lTestAlarm"
        Me.lTestAlarm.Size = New System.Drawing.Size(382, 19)
        Me.lTestAlarm.TabIndex = 28
        Me.lTestAlarm.Text = "Scheduled to send ? hours after 2CUROK screensaver starts."
        '
        'lTestAlert
        '
        Me.lTestAlert.AutoSize = True
        Me.lTestAlert.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lTestAlert.Location = New System.Drawing.Point(135, 162)
        Me.lTestAlert.Name = "lTestAlert"
        Me.lTestAlert.Size = New System.Drawing.Size(382, 19)
        Me.lTestAlert.TabIndex = 27
        Me.lTestAlert.Text = "Scheduled to send ? hours after 2CUROK screensaver starts."
        '
        'lTestBell
        '
        Me.lTestBell.AutoSize = True
        Me.lTestBell.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lTestBell.Location = New System.Drawing.Point(135, 116)
        Me.lTestBell.Name = "lTestBell"
        Me.lTestBell.Size = New System.Drawing.Size(376, 19)
        Me.lTestBell.TabIndex = 26
        Me.lTestBell.Text = "Scheduled to ring ? hours after 2CUROK screensaver starts."
        '
        'lTestEmail
        '
        Me.lTestEmail.AutoSize = True
        Me.lTestEmail.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lTestEmail.Location = New System.Drawing.Point(135, 70)
        Me.lTestEmail.Name = "lTestEmail"
        Me.lTestEmail.Size = New System.Drawing.Size(475, 19)
        Me.lTestEmail.TabIndex = 25
        Me.lTestEmail.Text = "All alert, alarm and check-in emails will be also be sent to your email address."
        '
        'cmdTestCheckIn
        '
        Me.cmdTestCheckIn.Location = New System.Drawing.Point(20, 235)
        Me.cmdTestCheckIn.Name = "cmdTestCheckIn"
        Me.cmdTestCheckIn.Size = New System.Drawing.Size(85, 23)
        Me.cmdTestCheckIn.TabIndex = 4
        Me.cmdTestCheckIn.Text = "Test"
        Me.cmdTestCheckIn.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label53.Location = New System.Drawing.Point(135, 235)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(353, 19)
        Me.Label53.TabIndex = 23
        Me.Label53.Text = "Check In:     Send a test notification email message."
        '
        'cmdTestAlarm
        '
        Me.cmdTestAlarm.Location = New System.Drawing.Point(20, 189)
        Me.cmdTestAlarm.Name = "cmdTestAlarm"
        Me.cmdTestAlarm.Size = New System.Drawing.Size(85, 23)
        Me.cmdTestAlarm.TabIndex = 3
        Me.cmdTestAlarm.Text = "Test"
        Me.cmdTestAlarm.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label52.Location = New System.Drawing.Point(135, 189)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(333, 19)
        Me.Label52.TabIndex = 21
        Me.Label52.Text = "Alarm:     Send a test main alarm email message."
        '
        'cmdTestAlert
        '
        Me.cmdTestAlert.Location = New System.Drawing.Point(20, 143)
        Me.cmdTestAlert.Name = "cmdTestAlert"
        Me.cmdTestAlert.Size = New System.Drawing.Size(85, 23)
        Me.cmdTestAlert.TabIndex = 2
        Me.cmdTestAlert.Text = "Test"
        Me.cmdTestAlert.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label51.Location = New System.Drawing.Point(135, 143)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(283, 19)
        Me.Label51.TabIndex = 19
        Me.Label51.Text = "Alert:     Send a test alert email message."
        '
        'cmdTestBell
        '
        Me.cmdTestBell.Location = New System.Drawing.Point(20, 97)
        Me.cmdTestBell.Name = "cmdTestBell"
        Me.cmdTestBell.Size = New System.Drawing.Size(85, 23)
        Me.cmdTestBell.TabIndex = 1
        Me.cmdTestBell.Text = "Test"
        Me.cmdTestBell.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label50.Location = New System.Drawing.Point(135, 97)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(255, 19)
        Me.Label50.TabIndex = 17
        Me.Label50.Text = "Bell:     Check the audible bell alarm."
        '
        'cmdTestEmail
        '
        Me.cmdTestEmail.Location = New System.Drawing.Point(20, 50)
        Me.cmdTestEmail.Name = "cmdTestEmail"
        Me.cmdTestEmail.Size = New System.Drawing.Size(85, 23)
        Me.cmdTestEmail.TabIndex = 0
        Me.cmdTestEmail.Text = "Test"
        Me.cmdTestEmail.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label55.Location = New System.Drawing.Point(135, 50)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(265, 19)
        Me.Label55.TabIndex = 15
        Me.Label55.Text = "Email:     Send a test email to yourself."
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label56.Location = New System.Drawing.Point(20, 20)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(492, 19)
        Me.Label56.TabIndex = 14
        Me.Label56.Text = "2CUROK has been configured.  You can now test individual components:"
        '
        'cdgOpenBell
        '
        Me.cdgOpenBell.DefaultExt = "wav"
        Me.cdgOpenBell.ShowReadOnly = True
        '
        'lHelp
        '
        Me.lHelp.AutoSize = True
        Me.lHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lHelp.LinkColor = System.Drawing.Color.White
        Me.lHelp.Location = New System.Drawing.Point(cWizFinish, 11)
        Me.lHelp.Name = "lHelp"
        Me.lHelp.Size = New System.Drawing.Size(29, 13)
        Me.lHelp.TabIndex = cWizFinish
        Me.lHelp.TabStop = True
        Me.lHelp.Text = "Help"
        Me.lHelp.VisitedLinkColor = System.Drawing.Color.White
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(632, 446)
        Me.Controls.Add(Me.lDescription)
        Me.Controls.Add(Me.lHelp)
        Me.Controls.Add(Me.tabSettings)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.pbSettings)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lTitle)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(640, 480)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(640, 480)
        Me.Name = "frmSettings"
        Me.Padding = New System.Windows.Forms.Padding(20)
        Me.Text = "2CUROK Configuration Wizard"
        Me.tabSettings.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.udBellAwake, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udBellAsleep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udBellDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.udAlertDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        CType(Me.udAlarmDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        CType(Me.udCheckInDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class

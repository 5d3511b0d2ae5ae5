' Drives the settings wizard form. It loads stored settings into the controls and moves between
' tabs once the current tab passes funValidateTab. It writes each tab's controls back to
' My.Settings and persists them. On closing it reorders the bell, alert and alarm delays and
' checks the whole configuration. Load first restores settings from the registry backup when local
' settings are empty, then fills the controls and shows the splash dialog, after which
' setLicenceOK decides whether the form stays open. Saving, loading and validating share two
' encodings: an empty password is stored as Nothing, and screen choices 1, 2 and 3 map to the
' text, show and user-site options.
Imports System.Windows.Forms

Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every close, including the close from cmdNext on the last tab and the one in
    ''' subLoadSettings when the licence is not OK; setting e.Cancel keeps the form open.
    ''' </summary>
    Private Sub frmWizard_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Delays must strictly increase: bell, then alert when it is enabled, then alarm, and each
        ' out-of-order delay becomes one more than the delay before it. With alert enabled, bell
        ' 5, alert 5 and alarm 3 give alert 6 and then alarm 7. With alert disabled, bell 5 and
        ' alarm 5 give alarm 6, and the alert delay is left alone. Only My.Settings changes here;
        ' the up-down controls keep their old values.
        Try
            'still on closing event
            'fix alert, alarm  and bell delays so that delays are in order
            If My.Settings.setAlertEnabled Then
                'alert enabled
                'bell - alert - alarm
                If My.Settings.setAlertDelay <= My.Settings.setBellDelay Then
                    'bell and alert out of order - fix
                    My.Settings.setAlertDelay = My.Settings.setBellDelay + 1
                End If
                'enabled so Alert must be before Alarm
                If My.Settings.setAlarmDelay <= My.Settings.setAlertDelay Then
                    'Alert and alarm out of order - fix
                    My.Settings.setAlarmDelay = My.Settings.setAlertDelay + 1
                End If
            Else
                'bell - alarm
                If My.Settings.setAlarmDelay <= My.Settings.setBellDelay Then
                    'bell and alarm out of order - fix
                    My.Settings.setAlarmDelay = My.Settings.setBellDelay + 1
                End If
            End If
            'finished fix alert, alarm, bell delays 

            If Not funValidateSettings() Then
                'not all settings are valid
                If My.Settings.setLicenceOK Then
                    'not closing due to licence re-request
                    Select Case MsgBox("Settings not all correct.  Do you wish to close the 2CUROK without finishing the configuration?", MsgBoxStyle.YesNo, My.Application.Info.Title)
                        ' The user is asked only while the licence is OK; when it is not, the
                        ' close goes ahead with no prompt. Answering No cancels the close so the
                        ' configuration can be finished.
                        Case vbNo
                            e.Cancel = True
                    End Select
                End If
            Else
                ' Shown on every close where the whole configuration validates, including the
                ' finish from the last tab.
                MsgBox("Please ensure you test any changes to your configuration.", , My.Application.Info.Title)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            'blank
        End Try
    End Sub

    ''' <summary>
    ''' True when the saved settings are complete by the rules funValidateTab applies tab by tab.
    ''' Shows no message.
    ''' </summary>
    Public Function funValidateSettings() As Boolean
        ' Starts False, so each Exit Function below, and any exception caught below, returns
        ' False; only getting past every check returns True.
        funValidateSettings = False
        Try
            ' The bell file value "bell" skips the existence check, and subLoadSettings puts
            ' "bell" into an empty field. An address passes when it is non-empty and contains an
            ' "@" and a "." anywhere, so "x.y@z" passes while "a@b" fails. Alert and check-in
            ' fields are checked only when their feature is enabled; the alarm fields are always
            ' checked.
            With My.Settings
                'user
                If .setUserName = "" Then Exit Function
                'email, with username and password when authenticating
                If .setEmailFrom = "" Or .setEmailServer = "" Then Exit Function
                ' The password is tested against Nothing rather than empty text because
                ' subSaveTabValues stores Nothing for a blank password.
                If .setEmailAuth And (.setEmailUsername = "" Or IsNothing(.setEmailPassword)) Then Exit Function
                'bell
                If .setBellFile <> "bell" AndAlso Not System.IO.File.Exists(.setBellFile) Then Exit Function
                'alarm
                If .setAlarmTo = "" Or InStr(.setAlarmTo, "@") = 0 Or InStr(.setAlarmTo, ".") = 0 Or .setAlarmMessage = "" Then Exit Function
                'alert
                If .setAlertEnabled And (.setAlertTo = "" Or InStr(.setAlertTo, "@") = 0 Or InStr(.setAlertTo, ".") = 0 Or .setAlertMessage = "") Then Exit Function
                'check-in
                If .setCheckInEnabled And (.setCheckInTo = "" Or InStr(.setCheckInTo, "@") = 0 Or InStr(.setCheckInTo, ".") = 0 Or .setCheckInMessage = "") Then Exit Function
                'own site
                If .setScreenChoice = 3 And .setScreenSite = "" Then Exit Function
            End With
            funValidateSettings = True
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Fills every control from My.Settings, then shows the splash dialog and closes the form if
    ''' the licence is not OK afterwards, which is why frmWizard_Load checks IsDisposed after
    ''' calling it.
    ''' </summary>
    Public Sub subLoadSettings()
        'read settings from MySettings
        Try
            subSetTitles()
            subSetDescriptions()
            'user
            txtUserName.Text = My.Settings.setUserName
            txtUserAddress.Text = My.Settings.setUserAddress
            txtUserPhone.Text = My.Settings.setUserPhone
            'email
            txtEmailFrom.Text = My.Settings.setEmailFrom
            txtEmailServer.Text = My.Settings.setEmailServer
            ' Each checkbox is reset to Unchecked and then checked only when its setting is True,
            ' so a reload clears an earlier tick.
            chkEmailAuthenticate.CheckState = CheckState.Unchecked
            If My.Settings.setEmailAuth = True Then chkEmailAuthenticate.CheckState = CheckState.Checked
            txtEmailUsername.Text = My.Settings.setEmailUsername
            ' A Nothing password, as saved for an empty field, shows as empty; any other value is
            ' passed through funDecrypt, pairing with funEncrypt in subSaveTabValues.
            If IsNothing(My.Settings.setEmailPassword) Then
                txtEmailPassword.Text = ""
            Else
                txtEmailPassword.Text = funDecrypt(My.Settings.setEmailPassword)
            End If
            txtEmailDomain.Text = My.Settings.setEmailDomain

            'bell
            txtBellFile.Text = My.Settings.setBellFile
            If txtBellFile.Text = "" Then txtBellFile.Text = "bell"
            udBellDelay.Value = My.Settings.setBellDelay
            udBellAsleep.Value = My.Settings.setBellAsleep
            udBellAwake.Value = My.Settings.setBellAwake
            'alert
            chkAlertEnable.CheckState = CheckState.Unchecked
            If My.Settings.setAlertEnabled = True Then chkAlertEnable.CheckState = CheckState.Checked
            udAlertDelay.Value = My.Settings.setAlertDelay
            txtAlertTo.Text = My.Settings.setAlertTo
            txtAlertMessage.Text = My.Settings.setAlertMessage
            'alarm
            udAlarmDelay.Value = My.Settings.setAlarmDelay
            txtAlarmTo.Text = My.Settings.setAlarmTo
            txtAlarmMessage.Text = My.Settings.setAlarmMessage
            'check in
            chkCheckInEnable.CheckState = CheckState.Unchecked
            If My.Settings.setCheckInEnabled = True Then chkCheckInEnable.CheckState = CheckState.Checked
            udCheckInDelay.Value = My.Settings.setCheckInDelay
            txtCheckInTo.Text = My.Settings.setCheckInTo
            txtCheckInMessage.Text = My.Settings.setCheckInMessage

            'turn screen on settings
            Select Case My.Settings.setScreenChoice
                Case 1
                    rbScreenText.Checked = True
                Case 2
                    rbScreenShow.Checked = True
                ' Any choice other than 1 or 2, including 3, selects the user-site option, and
                ' only in that case is the stored site put into txtScreenSite.
                Case Else
                    rdScreenUser.Checked = True
                    txtScreenSite.Text = My.Settings.setScreenSite
            End Select
            rdScreenUser_Update()

            'splash screen
            frmSplash.ShowDialog()
            ' Because the splash dialog is modal, setLicenceOK is read only after it has closed;
            ' the Close below then raises FormClosing, which skips the prompt because the licence
            ' is not OK.
            If Not My.Settings.setLicenceOK Then
                'close if not OK
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            'blank
        End Try
    End Sub

    ''' <summary>
    ''' If local settings have no user name but the registry program-settings area read by
    ''' GetSetting holds one, the backup is restored before anything is loaded into the controls.
    ''' </summary>
    Private Sub frmWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'on load
        Try
            'check for re-installation
            If My.Settings.setUserName = "" And GetSetting("2CUROK", "Settings", "setUserName", "") <> "" Then
                'no offline settings but registry backup exists
                Call subRestoreReg()
                MsgBox("Settings restored from backup.  You may need to re-enter your password.", , My.Application.Info.Title)
            End If
            'load settings
            Call subLoadSettings()
            ' declining the licence closes the form (Mono disposes its controls at once)
            If Me.IsDisposed Then Exit Sub
            'do wizard bits and update
            subUpdateTabWizard()
            ' These refresh routines run once, after loading, so the form's dependent state
            ' matches the loaded values before the user edits anything.
            txtEmailFrom_Update()
            txtEmailServer_Update()
            chkEmailAuthenticate_Update()
            udCheckInDelay_Update()
            udAlarmDelay_Update()
            udAlertDelay_Update()
            udBellDelay_Update()
            chkCheckInEnable_Update()
            chkAlertEnable_Update()
            udBellAwake_Update()
            subUpdateSleeping()
            udBellAsleep_Update()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            'blank
        End Try
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        'navigate down one page
        Try
            ' On the last tab, Next sets blFinish and closes without calling funValidateTab; the
            ' closing handler then checks the whole configuration instead. On any other tab, the
            ' move happens only when the current tab validates, and subUpdateTabWizard refreshes
            ' the wizard for the newly selected tab.
            If tabSettings.SelectedIndex = tabSettings.TabCount - 1 Then
                'last tab
                blFinish = True
                Me.Close()
            Else
                If funValidateTab(tabSettings.SelectedIndex) Then
                    tabSettings.SelectTab(tabSettings.SelectedIndex + 1)
                    subUpdateTabWizard()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            'blank
        End Try
    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        'back up a page
        Try
            ' Back also requires the current tab to validate before it leaves that tab.
            If funValidateTab(tabSettings.SelectedIndex) Then
                tabSettings.SelectTab(tabSettings.SelectedIndex - 1)
                subUpdateTabWizard()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            'blank
        End Try
    End Sub

    ''' <summary>
    ''' Copies the controls of tab iTab into My.Settings, then saves and writes the registry backup.
    ''' The save and backup run for every tab, including those with nothing to copy. Errors are
    ''' reported in a message box, not returned to the caller.
    ''' </summary>
    Public Sub subSaveTabValues(ByVal iTab As UInteger)
        Try
            'on entry iTab is the active tab
            Select Case iTab
                Case cWizWelcome, cWizWizard, cWizRequire, cWizFinish
                    'no data to save on these tabs
                Case cWizUser
                    'save user settings
                    My.Settings.setUserName = txtUserName.Text
                    My.Settings.setUserAddress = txtUserAddress.Text
                    My.Settings.setUserPhone = txtUserPhone.Text
                Case cWizEmail
                    'save email settings
                    My.Settings.setEmailFrom = Trim(txtEmailFrom.Text)
                    ' Email address, server, user name and domain are trimmed, while the user tab
                    ' fields and the bell file are stored exactly as typed.
                    My.Settings.setEmailServer = Trim(txtEmailServer.Text)
                    My.Settings.setEmailAuth = False
                    ' A checkbox counts as True only when Checked; any other state leaves the
                    ' setting False.
                    If chkEmailAuthenticate.CheckState = CheckState.Checked Then My.Settings.setEmailAuth = True
                    My.Settings.setEmailUsername = Trim(txtEmailUsername.Text)
                    ' An empty password is stored as Nothing, which funValidateSettings and
                    ' subLoadSettings test for; otherwise only the funEncrypt result is kept.
                    If txtEmailPassword.Text = "" Then
                        My.Settings.setEmailPassword = Nothing
                    Else
                        My.Settings.setEmailPassword = funEncrypt(txtEmailPassword.Text)
                    End If
                    My.Settings.setEmailDomain = Trim(txtEmailDomain.Text)
                Case cWizBell
                    'save bell settings
                    My.Settings.setBellFile = txtBellFile.Text
                    My.Settings.setBellDelay = udBellDelay.Value
                    My.Settings.setBellAsleep = udBellAsleep.Value
                    My.Settings.setBellAwake = udBellAwake.Value
                Case cWizAlert
                    'alert
                    My.Settings.setAlertEnabled = False
                    If chkAlertEnable.CheckState = CheckState.Checked Then My.Settings.setAlertEnabled = True
                    My.Settings.setAlertDelay = udAlertDelay.Value
                    My.Settings.setAlertTo = funEmailToFix(txtAlertTo.Text)
                    My.Settings.setAlertMessage = Trim(txtAlertMessage.Text)
                Case cWizAlarm
                    'alarm
                    My.Settings.setAlarmDelay = udAlarmDelay.Value
                    My.Settings.setAlarmTo = funEmailToFix(txtAlarmTo.Text)
                    My.Settings.setAlarmMessage = Trim(txtAlarmMessage.Text)
                Case cWizCheckIn
                    'check-in
                    My.Settings.setCheckInEnabled = False
                    If chkCheckInEnable.CheckState = CheckState.Checked Then My.Settings.setCheckInEnabled = True
                    My.Settings.setCheckInDelay = udCheckInDelay.Value
                    My.Settings.setCheckInTo = funEmailToFix(txtCheckInTo.Text)
                    My.Settings.setCheckInMessage = Trim(txtCheckInMessage.Text)
                Case cWizScreen
                    'screen waker
                    Dim inChoice As UInt32
                    ' User site maps to 3, text to 1 and show to 2, matching subLoadSettings. The
                    ' site text is saved only with choice 3, so picking another choice keeps the
                    ' previous site.
                    If rdScreenUser.Checked Then
                        My.Settings.setScreenSite = txtScreenSite.Text
                        inChoice = 3
                    ElseIf rbScreenText.Checked Then
                        inChoice = 1
                    Else
                        inChoice = 2
                    End If
                    My.Settings.setScreenChoice = inChoice
            End Select

            'save settings 
            My.Settings.Save()
            'and back them up for a reinstall
            subSaveReg()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            'blank
        End Try
    End Sub

End Class

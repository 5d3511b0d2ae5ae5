' Runs the settings form as a step-by-step wizard. It checks each tab before the user moves on,
' updates the navigation buttons, progress bar and header for the tab shown, and handles the bell,
' sleep-hour, delay and enable controls on those tabs. funValidateTab is the gate: it may trim
' text boxes, correct delay values and record that the requirements were accepted, and it calls
' subSaveTabValues only when the tab passes. subUpdateTabWizard reads strWizTitles and
' strWizDescriptions by the selected tab index, and subSetTitles and subSetDescriptions fill them
' using the wizard constants. The delay up-downs are kept strictly ordered, bell before alert
' before alarm, by checks repeated on the bell, alert and alarm tabs.
Partial Public Class frmSettings


    ''' <summary>
    ''' Returns whether tab iTab may be left. It reports each problem in a message box and fails on
    ''' the first problem it finds, so the user fixes one thing per click. Besides checking, it
    ''' writes trimmed text back into the boxes, may change delay values and may set setReqDone.
    ''' </summary>
    Public Function funValidateTab(ByVal iTab As UInt32) As Boolean
        ' Starts True so tabs with no checks pass. An exception is reported by the Catch and fails
        ' the tab.
        funValidateTab = True
        'Check each tabs values validity
        Try

            ' An iTab that matches none of the cases passes and is saved.
            Select Case iTab
                Case cWizWelcome 'Wizard Starts
                    'Do nothing for this step
                Case cWizWizard 'Show Introduction
                    'Do nothing for this step
                Case cWizRequire 'Requirements
                    ' Once the requirements were accepted, the tab passes at once. Exit Function
                    ' here returns True but skips the subSaveTabValues call at the end.
                    If My.Settings.setReqDone = True Then Exit Function
                    ' All seven requirement boxes must be ticked to pass without asking. VB's And
                    ' evaluates every operand, but each is only a property read.
                    If Not (chkReqNet.CheckState = CheckState.Checked And chkReq2CUROK.CheckState = CheckState.Checked And chkReqAudio.CheckState = CheckState.Checked And chkReqOn.CheckState = CheckState.Checked And chkReqInternet.CheckState = CheckState.Checked And chkReqAccount.CheckState = CheckState.Checked And chkReqTo.CheckState = CheckState.Checked) Then
                        ' Answering Yes accepts the requirements anyway and records that, so later
                        ' visits to this tab skip the question.
                        Dim iResponse As Integer = MsgBox("Do you wish to continue without verifying each requirement?", MsgBoxStyle.YesNo, My.Application.Info.Title)
                        If iResponse = MsgBoxResult.No Then
                            funValidateTab = False
                            Exit Function
                        Else
                            My.Settings.setReqDone = True
                        End If
                    Else
                        My.Settings.setReqDone = True
                    End If
                Case cWizUser 'User
                    ' The trimmed name is written back so the saved value has no surrounding
                    ' spaces. A name of only spaces becomes empty and fails.
                    txtUserName.Text = Trim(txtUserName.Text)
                    If txtUserName.Text = "" Then
                        MsgBox("Your name is required.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                        funValidateTab = False
                        txtUserName.Focus()
                        Exit Function
                    End If
                Case cWizEmail 'Email
                    ' Both fields are trimmed in place before the check, so whitespace-only values
                    ' count as empty.
                    txtEmailFrom.Text = Trim(txtEmailFrom.Text)
                    txtEmailServer.Text = Trim(txtEmailServer.Text)
                    If txtEmailFrom.Text = "" Or txtEmailServer.Text = "" Then
                        MsgBox("Both your email address and mail server are required.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                        funValidateTab = False
                        Exit Function
                    End If
                    ' Username and password are only checked, and username and domain trimmed, when
                    ' authentication is enabled.
                    If chkEmailAuthenticate.CheckState = CheckState.Checked Then
                        ' Only the username and domain are trimmed. The password is taken as
                        ' typed, so a password of spaces passes the empty check.
                        txtEmailUsername.Text = Trim(txtEmailUsername.Text)
                        txtEmailDomain.Text = Trim(txtEmailDomain.Text)
                        If txtEmailUsername.Text = "" Or txtEmailPassword.Text = "" Then
                            MsgBox("As authentication is enabled, both your email username and password are required.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                            funValidateTab = False
                            Exit Function
                        End If
                    End If

                Case cWizBell 'Bell
                    ' An empty bell file means the built-in sound, which is stored as the word
                    ' "bell". Any other text must name an existing file, since Dir returns an
                    ' empty string when nothing matches.
                    If txtBellFile.Text = "" Then txtBellFile.Text = "bell"
                    If txtBellFile.Text <> "bell" And Dir(txtBellFile.Text) = "" Then
                        MsgBox("Wave audio file not found.  Please select one as your bell reminder.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                        funValidateTab = False
                        txtBellFile.Focus()
                        Exit Function
                    End If
                    ' Delays must stay strictly ordered, bell < alert < alarm. Each correction
                    ' returns False so the user sees the new value, and the next Next checks
                    ' again. Only one value is corrected per call. NumericUpDown throws if bell +
                    ' 1 is above its Maximum, and the Catch reports that and fails the tab.
                    If chkAlertEnable.CheckState = CheckState.Checked And udBellDelay.Value >= udAlertDelay.Value Then
                        MsgBox("Resetting alert delay to be later than bell delay.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                        ' Example: bell 4 and alert 3 (alert enabled) set alert to 5, and the tab
                        ' fails so the user can see the change.
                        udAlertDelay.Value = udBellDelay.Value + 1
                        funValidateTab = False
                        Exit Function
                    End If
                    ' The alarm is checked whether or not the alert is enabled. Example: bell 6
                    ' and alarm 6 set the alarm to 7.
                    If udBellDelay.Value >= udAlarmDelay.Value Then
                        MsgBox("Resetting alarm delay to be later than bell delay.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                        udAlarmDelay.Value = udBellDelay.Value + 1
                        funValidateTab = False
                        Exit Function
                    End If
                    ' A bedtime earlier than 18 or a waking hour later than 12 asks for
                    ' confirmation. For example, asleep 22 and awake 7 pass silently, while asleep
                    ' 23 and awake 13 ask. Yes lets the tab pass.
                    If udBellAsleep.Value < 18 Or udBellAwake.Value > 12 Then
                        Dim iResponse As Integer = MsgBox("Are you sure that you sleep between: " & udBellAsleep.Value & " and " & udBellAwake.Value & " hours", MsgBoxStyle.YesNo, My.Application.Info.Title)
                        If iResponse = MsgBoxResult.No Then
                            funValidateTab = False
                            Exit Function
                        End If
                    End If
                ' Checked only when the alert is enabled; a disabled alert passes with whatever
                ' its fields hold.
                Case cWizAlert 'Alert
                    If chkAlertEnable.CheckState = CheckState.Checked Then
                        'Ensure that there is at list the to field and make sure that is is has the proper email address format.
                        txtAlertTo.Text = funEmailToFix(txtAlertTo.Text)
                        ' The To text is first normalised by funEmailToFix and written back. It
                        ' then passes if it is non-empty and contains at least one "@" and one "."
                        ' anywhere in the whole string; separate addresses are not checked one by
                        ' one.
                        If txtAlertTo.Text = "" Or InStr(txtAlertTo.Text, "@") = 0 Or InStr(txtAlertTo.Text, ".") = 0 Then
                            MsgBox("Please ensure that you have valid email addresses in your To field.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                            funValidateTab = False
                            Exit Function
                        End If
                        'Ensure that there is a message.
                        If Trim(txtAlertMessage.Text) = "" Then
                            MsgBox("Please ensure that you have a message for your alert recipients.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                            funValidateTab = False
                            Exit Function
                        End If
                        ' Bell against alert is checked again here because the alert delay can be
                        ' changed on this tab after the bell tab has passed. Example: bell 5 and
                        ' alert 5 set alert to 6.
                        If udAlertDelay.Value <= udBellDelay.Value Then
                            MsgBox("Resetting alert delay to be later than bell delay.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                            udAlertDelay.Value = udBellDelay.Value + 1
                            funValidateTab = False
                            Exit Function
                        End If
                        ' Example: alert 8 and alarm 8 set the alarm to 9. The next click re-runs
                        ' all checks on this tab.
                        If udAlertDelay.Value >= udAlarmDelay.Value Then
                            MsgBox("Resetting alarm delay to be later than alert delay.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                            udAlarmDelay.Value = udAlertDelay.Value + 1
                            funValidateTab = False
                            Exit Function
                        End If
                    End If
                ' The alarm has no enable box, so its recipients and message are always required.
                Case cWizAlarm 'Alarm
                    'Ensure that there is at list the to field and make sure that is is has the proper email address format.
                    txtAlarmTo.Text = funEmailToFix(txtAlarmTo.Text)
                    If txtAlarmTo.Text = "" Or InStr(txtAlarmTo.Text, "@") = 0 Or InStr(txtAlarmTo.Text, ".") = 0 Then
                        MsgBox("Please ensure that you have valid email addresses in your To field.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                        funValidateTab = False
                        Exit Function
                    End If
                    'Ensure that there is a message.
                    If Trim(txtAlarmMessage.Text) = "" Then
                        MsgBox("Please ensure that you have a message for your alarm recipients.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                        funValidateTab = False
                        Exit Function
                    End If
                    ' The alert comparison applies only when the alert is enabled and runs before
                    ' the bell comparison. If the alarm is raised to alert + 1, the next click
                    ' then checks it against the bell.
                    If chkAlertEnable.CheckState = CheckState.Checked And udAlertDelay.Value >= udAlarmDelay.Value Then
                        MsgBox("Resetting alarm delay to be later than alert delay.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                        udAlarmDelay.Value = udAlertDelay.Value + 1
                        funValidateTab = False
                        Exit Function
                    End If
                    ' Example: bell 10 and alarm 9 (alert disabled) set the alarm to 11.
                    If udAlarmDelay.Value <= udBellDelay.Value Then
                        MsgBox("Resetting alarm delay to be later than bell delay.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                        udAlarmDelay.Value = udBellDelay.Value + 1
                        funValidateTab = False
                        Exit Function
                    End If
                ' Check-in needs recipients and a message only when enabled. Its delay is not
                ' compared with the other delays.
                Case cWizCheckIn 'Check In
                    If chkCheckInEnable.CheckState = CheckState.Checked Then
                        txtCheckInTo.Text = funEmailToFix(txtCheckInTo.Text)
                        If txtCheckInTo.Text = "" Or InStr(txtCheckInTo.Text, "@") = 0 Or InStr(txtCheckInTo.Text, ".") = 0 Then
                            MsgBox("Please ensure that you have valid email addresses in your To field.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                            funValidateTab = False
                            Exit Function
                        End If
                        'Ensure that there is a message.
                        If Trim(txtCheckInMessage.Text) = "" Then
                            MsgBox("Please ensure that you have a message for your check-in recipients.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                            funValidateTab = False
                            Exit Function
                        End If
                    End If
                Case cWizScreen 'Screen Saver
                    ' The trimmed address is written back even when the user's own site is not
                    ' chosen.
                    txtScreenSite.Text = Trim(txtScreenSite.Text)
                    ' An address is required only when the own-site option is selected.
                    If rdScreenUser.Checked And txtScreenSite.Text = "" Then
                        MsgBox("You have chosen to view your own web site, so you will need to set the site address.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                        funValidateTab = False
                        Exit Function
                    End If
                Case cWizFinish 'No Checks
                    'Do nothing for this step
            End Select
            ' Only a passing tab is saved. Every failure above returns before this point, and so
            ' does the already-accepted requirements case.
            If funValidateTab = True Then
                'Save these screens values
                Call subSaveTabValues(iTab)
            End If
        Catch ex As Exception
            ' Any exception, including one from setting an up-down beyond its range, is shown in
            ' full and fails the tab.
            MsgBox(ex.ToString)
            funValidateTab = False
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Adjusts the wizard chrome for the selected tab. The Select takes the first matching case,
    ''' and the last tab is tested before the welcome tab. The last tab changes only the Next
    ''' caption, and the welcome tab only hides Back, so their other button state carries over from
    ''' the tab shown before.
    ''' </summary>
    Public Sub subUpdateTabWizard()
        'Add control functionality for each screen.  This allows for very easy control between general changes and screen visibility.
        Try
            Select Case tabSettings.SelectedIndex
                Case tabSettings.TabCount - 1 'Last Screen
                    cmdNext.Text = "Finish"
                Case cWizWelcome 'Start
                    cmdBack.Visible = False
                Case Else 'Normal Screens
                    cmdNext.Text = "Next >"
                    cmdBack.Visible = True
            End Select
            ' Maximum is the last index, so the bar is full on the last tab. For example, with 11
            ' tabs the Maximum is 10, and tab 4 shows 4 of 10.
            pbSettings.Maximum = tabSettings.TabCount - 1
            pbSettings.Value = tabSettings.SelectedIndex
            ' The arrays are filled by the wizard constants but read by SelectedIndex. They line
            ' up only when each constant equals the position of its tab.
            lTitle.Text = strWizTitles(tabSettings.SelectedIndex)
            lDescription.Text = strWizDescriptions(tabSettings.SelectedIndex)

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Fills strWizTitles, one entry per wizard constant, for subUpdateTabWizard to show in lTitle.
    ''' </summary>
    Public Sub subSetTitles()
        Try
            strWizTitles(cWizWelcome) = "2CUROK Settings - Welcome"
            strWizTitles(cWizRequire) = "2CUROK Settings - Requirements"
            strWizTitles(cWizWizard) = "2CUROK Settings - Wizard"
            strWizTitles(cWizUser) = "2CUROK Settings - User Information"
            strWizTitles(cWizEmail) = "2CUROK Settings - Email Settings"
            strWizTitles(cWizBell) = "2CUROK Settings - Bell Settings"
            strWizTitles(cWizAlert) = "2CUROK Settings - Alert Settings"
            strWizTitles(cWizAlarm) = "2CUROK Settings - Alarm Settings"
            strWizTitles(cWizCheckIn) = "2CUROK Settings - Check In Settings"
            strWizTitles(cWizScreen) = "2CUROK Settings - Display Screen"
            strWizTitles(cWizFinish) = "2CUROK Settings - Finish"
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Fills strWizDescriptions by wizard constant for lDescription. The alert text carries a line
    ''' break made with vbCrLf.
    ''' </summary>
    Public Sub subSetDescriptions()
        Try
            'Add descriptions
            strWizDescriptions(cWizWelcome) = "2CUROK screensaver uses your computer to keep those close to you informed as to your mobility and whether you may need help."
            strWizDescriptions(cWizRequire) = "2CUROK has minimum requirements for it to work for you."
            strWizDescriptions(cWizWizard) = "This wizard will allow you to configure 2CUROK to update your friends and family of your mobility status by sending automated emails."
            strWizDescriptions(cWizUser) = "Your user settings will be used to identify who your automated 2CUROK emails belong to and details so people can visit or call you."
            strWizDescriptions(cWizEmail) = "2CUROK need's your email settings so that it can send email alerts and alarms from your computer using your Internet connection."
            strWizDescriptions(cWizBell) = "The bell is used to remind you to reset the 2CUROK countdown screensaver thus showing that you are mobile. This helps prevent false alarms."
            strWizDescriptions(cWizAlert) = "Use an email alert to warn your primary contact(s) that you may need help." & vbCrLf & "This alert is optional and can be used as an extra, more frequent, check."
            strWizDescriptions(cWizAlarm) = "Use the alarm email to tell friends, family and contacts that you need help as soon as possible."
            strWizDescriptions(cWizCheckIn) = "Check In is not an alarm, rather it sends out a regular email updating the recipient(s) when you last activity was and therefore when you were last mobile."
            strWizDescriptions(cWizScreen) = "The last configuration screen controls what is displayed when the screensave is activated."
            strWizDescriptions(cWizFinish) = "Your settings are now complete.  Feel free to test each component."
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Opens the file dialog and then copies whatever non-empty FileName the dialog holds into
    ''' txtBellFile. funValidateTab checks that file on the bell tab.
    ''' </summary>
    Private Sub cmdBell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBell.Click
        Try
            'Find the existing audio file 
            cdgOpenBell.ShowDialog()
            If cdgOpenBell.FileName <> "" Then
                txtBellFile.Text = cdgOpenBell.FileName
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Plays the bell so the user can hear it. "bell" plays the embedded resource; any other text
    ''' plays only if Dir finds the file, and otherwise nothing happens.
    ''' </summary>
    Private Sub cmdPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlay.Click
        Try
            'Play the file
            If txtBellFile.Text <> "" Then
                If txtBellFile.Text = "bell" Then
                    ' WaitToComplete blocks until the sound ends. The tab control is disabled
                    ' meanwhile and re-enabled when playback returns normally.
                    tabSettings.Enabled = False
                    My.Computer.Audio.Play(My.Resources.bell, AudioPlayMode.WaitToComplete)
                    tabSettings.Enabled = True
                ElseIf Dir(txtBellFile.Text) <> "" Then
                    tabSettings.Enabled = False
                    My.Computer.Audio.Play(txtBellFile.Text, AudioPlayMode.WaitToComplete)
                    tabSettings.Enabled = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Shows the bedtime hour in 12-hour form. funConvert24Hour also refreshes the sleeping-hours
    ''' label as a side effect.
    ''' </summary>
    Private Sub udBellAsleep_Update()
        Try
            lBellAsleep.Text = "(" & funConvert24Hour(udBellAsleep.Value) & ")"
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Turns a 0–23 hour into text. For example, 0 gives "midnight", 12 gives "midday", 15 gives "3
    ''' PM" and 7 gives "7 AM". If an exception occurs, it returns "?".
    ''' </summary>
    Public Function funConvert24Hour(ByVal iHour As UInt32) As String
        funConvert24Hour = "?"
        Try
            'Convert 24 hour to AM/PM
            Select Case iHour
                Case 0
                    funConvert24Hour = "midnight"
                Case 12
                    funConvert24Hour = "midday"
                Case Is > 12
                    ' This only runs for hours above 12, so the unsigned subtraction cannot go
                    ' below zero.
                    iHour = iHour - 12
                    funConvert24Hour = iHour & " PM"
                Case Else
                    funConvert24Hour = iHour & " AM"
            End Select
            ' Every hour conversion also recomputes lSleeping, so updating either the asleep or
            ' the awake label keeps the sleep length current.
            Call subUpdateSleeping()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Shows funSleepForHours for the current asleep and awake values in brackets, followed by
    ''' "hours".
    ''' </summary>
    Public Sub subUpdateSleeping()
        Try
            lSleeping.Text = "(" & funSleepForHours(udBellAsleep.Value, udBellAwake.Value) & " hours)"
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Shows the waking hour in 12-hour form and, through funConvert24Hour, refreshes the
    ''' sleeping-hours label.
    ''' </summary>
    Private Sub udBellAwake_Update()
        Try
            lBellAwake.Text = "(" & funConvert24Hour(udBellAwake.Value) & ")"
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides every alert field, label and test button together, following the enable box.
    ''' The test button caption is set as well, even though the button is hidden when disabled.
    ''' </summary>
    Private Sub chkAlertEnable_Update()
        Try
            'Enable according to status
            If chkAlertEnable.Checked = False Then
                txtAlertTo.Visible = False
                txtAlertMessage.Visible = False
                udAlertDelay.Visible = False
                cmdTestAlert.Text = "Disabled"
                cmdTestAlert.Visible = False
                lTestAlert.Visible = False
                lAlert1.Visible = False
                lAlert2.Visible = False
                lAlert3.Visible = False
                lAlert4.Visible = False
            Else
                txtAlertTo.Visible = True
                txtAlertMessage.Visible = True
                udAlertDelay.Visible = True
                cmdTestAlert.Text = "Test"
                cmdTestAlert.Visible = True
                lTestAlert.Visible = True
                lAlert1.Visible = True
                lAlert2.Visible = True
                lAlert3.Visible = True
                lAlert4.Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides the check-in fields, labels and test button together, in the same way as the
    ''' alert controls.
    ''' </summary>
    Private Sub chkCheckInEnable_Update()
        Try
            'Enable according to status
            If chkCheckInEnable.Checked = False Then
                txtCheckInTo.Visible = False
                txtCheckInMessage.Visible = False
                udCheckInDelay.Visible = False
                cmdTestCheckIn.Text = "Disabled"
                cmdTestCheckIn.Visible = False
                lTestCheckIn.Visible = False
                lCheckIn1.Visible = False
                lCheckIn2.Visible = False
                lCheckIn3.Visible = False
                lCheckIn4.Visible = False
            Else
                txtCheckInTo.Visible = True
                txtCheckInMessage.Visible = True
                udCheckInDelay.Visible = True
                cmdTestCheckIn.Text = "Test"
                cmdTestCheckIn.Visible = True
                lTestCheckIn.Visible = True
                lCheckIn1.Visible = True
                lCheckIn2.Visible = True
                lCheckIn3.Visible = True
                lCheckIn4.Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every change to the value, including the corrections funValidateTab makes, so the
    ''' schedule label always matches.
    ''' </summary>
    Private Sub udBellDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udBellDelay.ValueChanged
        Call udBellDelay_Update()
    End Sub
    Private Sub udBellDelay_Update()
        Try
            ' The bell delay is measured in hours from the start of the screensaver.
            lTestBell.Text = "Scheduled to ring " & udBellDelay.Value & " hours after 2CUROK screensaver starts."
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Keeps lTestAlert in step with the alert delay, including values set by the ordering
    ''' corrections.
    ''' </summary>
    Private Sub udAlertDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udAlertDelay.ValueChanged
        Call udAlertDelay_Update()
    End Sub
    Private Sub udAlertDelay_Update()
        Try
            lTestAlert.Text = "Scheduled to send an email " & udAlertDelay.Value & " hours after 2CUROK screensaver starts."
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Keeps lTestAlarm in step with the alarm delay, including values set by the ordering
    ''' corrections.
    ''' </summary>
    Private Sub udAlarmDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udAlarmDelay.ValueChanged
        Call udAlarmDelay_Update()
    End Sub
    Private Sub udAlarmDelay_Update()
        Try
            lTestAlarm.Text = "Scheduled to send an email " & udAlarmDelay.Value & " hours after 2CUROK screensaver starts."
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Keeps lTestCheckIn in step with the check-in interval.
    ''' </summary>
    Private Sub udCheckInDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCheckInDelay.ValueChanged
        Call udCheckInDelay_Update()
    End Sub
    Private Sub udCheckInDelay_Update()
        Try
            ' Unlike the other delays, the check-in value is a repeating interval, not a time
            ' after the screensaver starts.
            lTestCheckIn.Text = "Email scheduled to be sent every " & udCheckInDelay.Value & " hours."
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Plays the bell as a test. After the empty-to-"bell" default, the empty-text test below is
    ''' always true. Dir is tried first, so if a file named bell exists in the current directory,
    ''' that file is played instead of the built-in sound.
    ''' </summary>
    Private Sub cmdTestBell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestBell.Click
        Try
            If txtBellFile.Text = "" Then txtBellFile.Text = "bell"
            If txtBellFile.Text <> "" And Dir(txtBellFile.Text) <> "" Then
                My.Computer.Audio.Play(txtBellFile.Text, AudioPlayMode.WaitToComplete)
            ElseIf txtBellFile.Text = "bell" Then
                My.Computer.Audio.Play(My.Resources.bell, AudioPlayMode.WaitToComplete)
            Else
                ' Reached only for text other than "bell" that names no existing file.
                MsgBox("Bell audio file not found.  Please reselect the relevant file.", MsgBoxStyle.Exclamation, My.Application.Info.Title)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

End Class

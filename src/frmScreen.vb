Public Class frmScreen
    Const cMarginWidth As Integer = 200 ' size of margin in pixels
    Const cMarginHeight As Integer = 50 ' size of margin in pixels
    Const strInterval = "h" ' Hours, for Microsoft.VisualBasic.DateAdd function only
    Dim blLoaded As Boolean 'do not perform events during form load or while loading
    ''' <summary>
    ''' The Select Case in tTimer_Tick matches these exact strings, so a renamed stage must be
    ''' changed there too.
    ''' </summary>
    Dim strStage As String ' what do we do next: Bell, Alert, Alarm, Transition, or Alarm email sent?
    Dim blMissingBell As Boolean ' did we miss the bell?
    Dim blStageBell As Boolean 'did we go to the bell stage?
    Dim blStageAlert As Boolean 'did we go to the alert stage?
    Dim blStageAlarm As Boolean 'did we go to the alarm stage (and send alarm email)?
    Dim isActive As Boolean = False ' form is active until mouse or key is pressed
    Dim mouseLocation As Point         'screen mouse location used by mouse_move events.
    Dim iPageHour As Integer ' hour of the last page load, for the hourly reload

    Private Sub frmScreen_FormClosing(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'if screensaver closes, send reset email for an alert and/or alarm already sent
        Try
            My.Settings.set2ResetLast = Now
            ' If stage >= alert due (i.e., we sent an alert email)...
            If blStageAlert Then
                ' ... send a reset email.
                funSendEmail(My.Settings.setAlertTo, "2CUROK: Reset alert (" & Now & ")", _
                             "Automated email notifying you of cancellation of alert email.  2CUROK has been reset.", _
                             "Reset", funSignature(False))
                subWait(50)
            End If

            ' If stage >= alarm due...
            If blStageAlarm Then
                ' ... send a reset email.
                funSendEmail(My.Settings.setAlarmTo, "2CUROK: Reset alarm (" & Now & ")", _
                             "Automated email notifying you of cancellation of alarm email.  2CUROK has been reset.", _
                             "Reset", funSignature(False))
                subWait(5)
            End If

            If blStageBell Then
                'Stop the bell
                My.Computer.Audio.Stop()
            End If

            ' The message shows only when at least one reset email was sent.
            If blStageAlert Or blStageAlarm Then _
               MsgBox("Sent reset email(s).", vbOKOnly + vbInformation, My.Application.Info.Title)

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    Private Sub frmScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' size the form to cover the primary screen
            Me.Bounds = System.Windows.Forms.Screen.PrimaryScreen.Bounds
            Me.WindowState = FormWindowState.Maximized
            Me.ShowInTaskbar = True

            ' CHECK THE LICENCE OR EXIT!
            frmSplash.ShowDialog()
            ' The splash dialog is expected to set setLicenceOK.
            If Not My.Settings.setLicenceOK Then Me.Close()

            ' if still open, initialize things
            Me.Capture = True
            ' This position is the baseline for the movement threshold in MouseMove.
            mouseLocation = MousePosition
            ' Until this is set, subScreenReset and MouseMove ignore input, so events during load
            ' and the licence dialog cannot close the form.
            isActive = True
            ' Settings and due times are loaded on the first tick, after the licence check, not
            ' here.
            tTimer.Enabled = True

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' This is called once, from the first timer tick. It clears all stage flags and measures every
    ''' due time from the moment it runs.
    ''' </summary>
    Sub subLoadSettings()
        ' LoadSettings loads settings when restarted, or first time loaded form
        '   We write to MySettings.set2* because they change (like alerts being sent).  We may read from MySettings.set* or MySettings.set2*

        strStage = "Bell"
        blMissingBell = False
        blLoaded = False
        blStageBell = False
        blStageAlert = False
        blStageAlarm = False

        Dim dtActivate As Date = Now

        Try
            ' set various times based on the activation time
            'set header text
            lHeaderL.Text = "2CUROK ver. " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
            ' set activation date
            My.Settings.set2Activated = dtActivate
            ' Only the bell due time is adjusted for sleep hours. Alert and alarm keep their plain
            ' delays from activation.
            My.Settings.set2BellDue = funCheckSleep(DateAdd(strInterval, My.Settings.setBellDelay, dtActivate))

            If My.Settings.setAlertEnabled Then
                My.Settings.set2AlertDue = DateAdd(strInterval, My.Settings.setAlertDelay, dtActivate)
            Else
                ' disabled alerts get the smallest date value
                My.Settings.set2AlertDue = Date.MinValue
            End If

            My.Settings.set2AlarmDue = DateAdd(strInterval, My.Settings.setAlarmDelay, dtActivate)

            If My.Settings.setCheckInEnabled Then
                ' trigger first checkin
                If My.Settings.set2CheckInLast.Year = 1 Then
                    My.Settings.set2CheckInNext = DateAdd(strInterval, My.Settings.setCheckInDelay, dtActivate)
                    subTriggerCheckin()
                    My.Settings.set2CheckInLast = Now
                End If
                My.Settings.set2CheckInNext = DateAdd(strInterval, My.Settings.setCheckInDelay, dtActivate)
            Else
                ' disabled checkins get the smallest date value
                My.Settings.set2CheckInNext = Date.MinValue
            End If

            'write the status page
            subWriteSettings()
            ' save initial settings (avoids saving every 1000 msec)
            My.Settings.Save()

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    Function funCheckSleep(ByVal dtDue As Date) As Date
        'returns (possibly) modified dtDue based on sleep time.
        ' sleep hour variables only apply to bell, not alert, or alarm.
        Dim dtSleep As Date  ' date sleep time occurs next
        Dim dtWake As Date  ' date of wake-up
        Try
            ' if sleep time equals wake time, no sleep entry.
            If My.Settings.setBellAsleep = My.Settings.setBellAwake Then
                ' no sleep, so due date is the over-riding due date
                funCheckSleep = dtDue
                Exit Function
            End If

            ' next sleep time
            dtSleep = DateAdd(DateInterval.Hour, My.Settings.setBellAsleep, Now.Date)
            If dtSleep < Now Then
                dtSleep = DateAdd(DateInterval.Day, 1, dtSleep)
            End If
            ' wake time following the sleep time
            dtWake = DateAdd(DateInterval.Hour, My.Settings.setBellAwake, Now.Date)
            ' The wake time is pushed forward a day at most twice so that it lands after the next
            ' sleep time. Example: sleep 22, wake 7, now 23:00 gives sleep at tomorrow 22:00; wake
            ' at today 07:00 becomes tomorrow 07:00, which is still earlier, so it becomes the day
            ' after at 07:00.
            If dtWake < dtSleep Then
                dtWake = DateAdd(DateInterval.Day, 1, dtWake)
            End If
            If dtWake < dtSleep Then
                dtWake = DateAdd(DateInterval.Day, 1, dtWake)
            End If

            'if due time falls between sleep and wake time, move it to sleep time.
            If dtSleep < dtDue And dtWake > dtDue Then
                dtDue = dtSleep
            End If
            ' return due date
            funCheckSleep = dtDue

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Function

    Sub subWriteSettings()
        '  WriteSettings writes the status page to a file, based upon our settings variables.
        Try
            Dim strSourceHTML As String = ""
            Dim strDateThenString As String = ""
            ' header info
            strSourceHTML &= "<html><head></head>" & vbCrLf
            strSourceHTML &= "<body bgcolor='#000000'><font face='Verdana' size='4' color='#FFFFFF'>" & vbCrLf
            ' activated
            strDateThenString = My.Settings.set2Activated.ToString
            strSourceHTML &= "<p align='center'>Activated:   " & strDateThenString & _
                "   - screensaver delay time</p>" & vbCrLf
            ' bell time
            strDateThenString = My.Settings.set2BellDue.ToString & funShowStatus(blStageBell)
            strSourceHTML &= "<p align='center'>Bell due:   " & strDateThenString & _
                "   +" & My.Settings.setBellDelay & "hrs</p>" & vbCrLf
            ' alert time
            If My.Settings.setAlertEnabled Then
                strDateThenString = My.Settings.set2AlertDue.ToString & funShowStatus(blStageAlert)
            Else
                strDateThenString = "-disabled-"
            End If
            strSourceHTML &= "<p align='center'>Alert due:   " & strDateThenString & _
                "   +" & My.Settings.setAlertDelay & "hrs</p>" & vbCrLf

            ' alarm time
            strDateThenString = My.Settings.set2AlarmDue.ToString & funShowStatus(blStageAlarm)
            strSourceHTML &= "<p align='center'>Alarm due:   " & strDateThenString & _
                "   +" & My.Settings.setAlarmDelay & "hrs</p>" & vbCrLf
            ' last checkin
            If My.Settings.setCheckInEnabled Then
                strDateThenString = My.Settings.set2CheckInLast.ToString
            Else
                strDateThenString = "-disabled-"
            End If

            strSourceHTML &= "<p align='center'>Last check in:   " & _
                strDateThenString & "</p>" & vbCrLf

            ' next checkin
            If My.Settings.setCheckInEnabled Then
                strDateThenString = My.Settings.set2CheckInNext.ToString
                ' no status text for next checkin, because display shows next, not when it passed.
            Else
                strDateThenString = "-disabled-"
            End If
            strSourceHTML &= "<p align='center'>Next check in:   " & _
                strDateThenString & "   +" & My.Settings.setCheckInDelay & "hrs</p>" & vbCrLf
            ' ending info
            strSourceHTML &= "</font></body></html>" & vbCrLf
            ' write to file

            strDateThenString = System.IO.Path.GetTempPath & "2curok_status.htm"
            ' False overwrites the page each time rather than appending to it.
            My.Computer.FileSystem.WriteAllText(strDateThenString, strSourceHTML, False)

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    Function funShowStatus(ByVal blDone As Boolean) As String
        ' returns relevant string depending on occurred condition
        Dim strReturn As String = "?"
        Try
            If blDone Then
                strReturn = " (done)"
            Else
                strReturn = " (pending)"
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
        Return strReturn
    End Function


    Sub subTriggerCheckin()

        Try
            funSendEmail(My.Settings.setCheckInTo, "2CUROK: Update (" & Now & ")", _
                         "Automated update email notifying you of last activity.", _
                         My.Settings.setCheckInMessage, funSignature(False))
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    Sub subTriggerAlert()
        Try
            funSendEmail(My.Settings.setAlertTo, "2CUROK: Alert (" & Now & ")", _
                         "Automated alert email notifying you of inactivity.", _
                         My.Settings.setAlertMessage, funSignature(False))
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub
    Sub subTriggerAlarm()
        ' subTriggerAlarm sends alarm email, shows alarm form, then takes the mouse capture back
        Try
            funSendEmail(My.Settings.setAlarmTo, "2CUROK: Alarm (" & Now & ")", _
                         "Automated alarm email notifying you of inactivity, requiring a response.", _
                         My.Settings.setAlarmMessage, funSignature(False))
            frmAlarm.ShowDialog()
            ' capture the mouse again so that movement closes the screen
            Me.Capture = True
            ' A fresh baseline means pointer movement made while answering the alarm dialog does
            ' not count toward closing the screen.
            mouseLocation = MousePosition
            Activate()
            Me.Focus()
            lFooter.Focus()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    Private Sub frmScreen_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' sizes and positions the header, body and footer tables to the form

        Try
            tblFooter.Height = cMarginHeight
            tblHeader.Height = cMarginHeight
            ' Example: a 1080-pixel form gives the body 980 pixels between the two 50-pixel
            ' margins.
            tblBody.Height = Me.Height - (2 * cMarginHeight)
            tblHeader.Top = 0
            tblBody.Top = cMarginHeight
            tblFooter.Top = Me.Height - cMarginHeight
            ' reset width of the tables to the width of the form
            tblHeader.Width = Me.Width
            tblFooter.Width = Me.Width
            tblBody.Width = Me.Width
            ' cMarginWidth matches the two fixed 200-pixel side columns of the header and footer
            ' tables. Example: a 1920-pixel form leaves 1520 pixels for the centre.
            lHeader.Width = Me.Width - (2 * cMarginWidth)
            lFooter.Width = Me.Width - (2 * cMarginWidth)

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    Public Sub subSetPage()
        ' sets browser to correct page
        ' 1 = local status page, 2 = default web page, otherwise the configured site
        iPageHour = Now.Hour

        If My.Settings.setScreenChoice = 1 Then
            ' This path must match the file written by subWriteSettings.
            wbBody.Navigate("file://" & System.IO.Path.GetTempPath & "2curok_status.htm")
            lURKStatus.Text = "Loading 2CUROK activation status"
        ElseIf My.Settings.setScreenChoice = 2 Then
            wbBody.Navigate(New System.Uri("http://www.status-pages.example/show/index.htm"))
            lURKStatus.Text = "Loading http://www.status-pages.example/show/index.htm"
        Else
            ' set page to the configured url, or the default page if none is set
            Dim strWebScreen As String = My.Settings.setScreenSite
            If strWebScreen = "" Then strWebScreen = "http://www.status-pages.example/show/index.htm"
            If Not strWebScreen.StartsWith("http://") AndAlso Not strWebScreen.StartsWith("https://") Then strWebScreen = "http://" & strWebScreen
            wbBody.Navigate(New System.Uri(strWebScreen))
            lURKStatus.Text = "Loading " & strWebScreen
        End If

    End Sub


    Private Sub tTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tTimer.Tick

        Dim strStatus As String
        Dim tsCountDown As TimeSpan

        Try
            ' Keeping focus on the footer sends key presses to its KeyDown and KeyPress handlers,
            ' which reset the screen.
            lFooter.Focus()

            ' LOAD 2CUROK SETTINGS RELATED VARIABLES FROM MYSETTINGS
            If Not blLoaded Then
                subLoadSettings()
                blLoaded = True
                subSetPage()
            End If

            ' UPDATE DATE & TIME
            lHeader.Text = CStr(Now)

            ' reload the page every hour
            If Now.Hour <> iPageHour Then subSetPage()


            ' every ten seconds, set focus on footer
            If Now.Second Mod 10 = 0 Then
                Me.Activate()
                Me.Focus()
                lFooter.Focus()

                My.Settings.Save()

                ' set text to page status
                If Not IsNothing(wbBody.StatusText) Then
                    strStatus = wbBody.StatusText
                    If strStatus <> "" Then _
                       lURKStatus.Text = "Page status: " & strStatus
                End If
            End If

            ' BELL: transition and due date
            If Not blStageBell And Now >= My.Settings.set2BellDue Then
                strStage = "Transition"
                blStageBell = True

                'start bell
                If My.Settings.setBellFile = "" Or _
                   My.Settings.setBellFile = "bell" Or _
                    Dir(My.Settings.setBellFile) = "" Then
                    ' BackgroundLoop keeps ringing until Audio.Stop is called when the form
                    ' closes.
                    My.Computer.Audio.Play(My.Resources.bell, AudioPlayMode.BackgroundLoop)
                Else
                    My.Computer.Audio.Play(My.Settings.setBellFile, AudioPlayMode.BackgroundLoop)
                End If

                If My.Settings.setAlertEnabled Then
                    strStage = "Alert"
                Else
                    strStage = "Alarm"
                End If
                subWriteSettings()
                wbBody.Refresh()
            End If

            ' ALERT TRANSITION
            If My.Settings.setAlertEnabled And Not blStageAlert And Now >= My.Settings.set2AlertDue Then
                strStage = "Transition"
                blStageAlert = True
                subTriggerAlert()
                strStage = "Alarm"
                blStageAlert = True
                subWriteSettings()
                wbBody.Refresh()
            End If

            ' After Alarm due
            If Not blStageAlarm And Now >= My.Settings.set2AlarmDue Then
                strStage = "Transition"
                ' The flag is set before the alarm call because the alarm dialog is modal and
                ' timer ticks keep arriving while it is open. With the flag already true those
                ' ticks skip this block, so no second alarm email goes out.
                blStageAlarm = True
                subTriggerAlarm() ' sends email, shows alarm form
                strStage = "Alarm email sent!"
                subWriteSettings()
                wbBody.Refresh()
            End If

            ' CHECKIN TRANSITION & NEW DUE DATE
            If My.Settings.setCheckInEnabled And Not blStageBell _
                And Now >= My.Settings.set2CheckInNext Then
                subTriggerCheckin()
                My.Settings.set2CheckInLast = Now
                ' The next check-in is counted from the moment this one was sent, not from the
                ' previous due time.
                My.Settings.set2CheckInNext = DateAdd(strInterval, My.Settings.setCheckInDelay, Now)
                subWriteSettings()
                wbBody.Refresh()
            End If

            ' update countdown footer
            Select Case strStage
                Case "Bell"
                    tsCountDown = funGetCountdown(Now, My.Settings.set2BellDue)
                Case "Alert"
                    tsCountDown = funGetCountdown(Now, My.Settings.set2AlertDue)
                Case "Alarm"
                    tsCountDown = funGetCountdown(Now, My.Settings.set2AlarmDue)
                Case "Alarm email sent!"
                    strStatus = "-"
                ' Transition is always replaced by a later stage within the same tick, so this
                ' case leaves the countdown at zero.
                Case "Transition"

            End Select


            ' Once the alarm stage is reached the footer shows the stage text alone, since no
            ' countdown remains.
            If blStageAlarm Then
                lFooter.Text = strStage
            Else
                lFooter.Text = strStage & ": " & funTrimTimeSpanString(tsCountDown.ToString)
            End If

            Me.Refresh()

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' The result is negative once dtThen has passed.
    ''' </summary>
    Function funGetCountdown(ByVal dtNow As Date, _
                             ByVal dtThen As Date) _
                             As TimeSpan
        ' returns the time left from dtNow until dtThen

        Return dtThen.Subtract(dtNow)

    End Function
    Public Sub subScreenReset()
        Try
            If isActive Then Me.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    Private Sub frmScreen_MouseMove(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' used to end the form, and screensaver, when mouse inputs are detected

        Try
            'If mouse has moved significantly, then close the form.
            If isActive Then
                Const intMoveThreshold As Integer = 10 ' how many pixels the mouse may move before shutting down.
                ' The form closes only when the pointer moves more than 10 pixels on either axis
                ' from the saved position. A move of 10 pixels does not close it; 11 does. Both
                ' positions are screen coordinates.
                If Math.Abs(MousePosition.X - mouseLocation.X) > intMoveThreshold OrElse _
                  Math.Abs(MousePosition.Y - mouseLocation.Y) > intMoveThreshold Then
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    Private Sub frmScreen_MouseDown(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        subScreenReset()
    End Sub

    Private Sub frmScreen_KeyDown(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        subScreenReset()
    End Sub

    Private Sub lFooter_Click(ByVal sender As Object, _
                              ByVal e As System.EventArgs) Handles lFooter.Click
        'close the form regardless of input to the footer
        subScreenReset()
    End Sub

    Private Sub lFooter_KeyDown(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.KeyEventArgs) Handles lFooter.KeyDown
        subScreenReset()
    End Sub

    Private Sub lFooter_KeyPress(ByVal sender As Object, _
                                 ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lFooter.KeyPress
        subScreenReset()
    End Sub

    Private Sub frmScreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        'close the form regardless of input to the form
        subScreenReset()
    End Sub
End Class

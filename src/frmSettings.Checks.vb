' Runs the settings form's setup checks and email tools. Each requirement button either asks the
' user a yes/no question or runs a probe: a system sound, a ping, the current screensaver, or a
' registry key. On success it hides the button and ticks the matching checkbox; on failure it
' clears the tick and leaves the button so the check can be repeated. The email fields are
' pre-filled from the registry when empty, and credential and site fields are shown or hidden by
' their checkboxes. The test buttons send timestamped messages through funSendEmail. Nearly every
' routine wraps its work in Try and shows any exception text in a message box instead of letting
' it escape the event.
Imports Microsoft.Win32

Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

#Region " Requirements "

    ''' <summary>
    ''' Plays the Asterisk system sound and pauses with subWait(3) before the modal question
    ''' appears. The user then reports whether the sound was heard. A Yes hides the button and ticks
    ''' chkReqAudio, so the check is considered done; a No only clears the tick, leaving the button
    ''' for another try.
    ''' </summary>
    Private Sub cmdReqAudio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReqAudio.Click

        Try
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Asterisk)
            Call subWait(3)

            Dim iReturn As Integer = MsgBox("Did your computer make a sound?", MsgBoxStyle.YesNo, My.Application.Info.Title)
            If iReturn = MsgBoxResult.Yes Then
                cmdReqAudio.Visible = False
                chkReqAudio.CheckState = CheckState.Checked
            Else
                chkReqAudio.CheckState = CheckState.Unchecked
            End If

        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as the audio check, but nothing on the machine is tested: the tick records only
    ''' that the user acknowledged the requirement.
    ''' </summary>
    Private Sub cmdReqOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReqOn.Click

        Try
            Dim iReturn As Integer = MsgBox("Do you understand that your computer must remain on and the 2CUROK screensaver must be active in order for it to work?", MsgBoxStyle.YesNo, My.Application.Info.Title)
            If iReturn = MsgBoxResult.Yes Then
                cmdReqOn.Visible = False
                chkReqOn.CheckState = CheckState.Checked
            Else
                chkReqOn.CheckState = CheckState.Unchecked
            End If
        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Acknowledgement only, like cmdReqOn. The account settings themselves are verified later by
    ''' cmdTestEmail and cmdEmailPing.
    ''' </summary>
    Private Sub cmdReqAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReqAccount.Click

        Try
            Dim iReturn As Integer = MsgBox("Do you have an email account and know the settings needed for it to work?", MsgBoxStyle.YesNo, My.Application.Info.Title)
            If iReturn = MsgBoxResult.Yes Then
                cmdReqAccount.Visible = False
                chkReqAccount.CheckState = CheckState.Checked
            Else
                chkReqAccount.CheckState = CheckState.Unchecked
            End If
        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Acknowledgement only. The recipient addresses typed later are not checked here.
    ''' </summary>
    Private Sub cmdReqTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReqTo.Click

        Try
            Dim iReturn As Integer = MsgBox("Do you have the email addresses of the people who will check on you if you are immobilised?", MsgBoxStyle.YesNo, My.Application.Info.Title)
            If iReturn = MsgBoxResult.Yes Then
                cmdReqTo.Visible = False
                chkReqTo.CheckState = CheckState.Checked
            Else
                chkReqTo.CheckState = CheckState.Unchecked
            End If
        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' The value from funGetCurrentScreenSaver must equal "2CUROK.scr" exactly, so a value carrying
    ''' a folder path or a different file name does not match. On failure the function is called a
    ''' second time to show the user what is currently set.
    ''' </summary>
    Private Sub cmdReq2CUROK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReq2CUROK.Click

        Try
            If funGetCurrentScreenSaver() = "2CUROK.scr" Then
                cmdReq2CUROK.Visible = False
                chkReq2CUROK.CheckState = CheckState.Checked
                MsgBox("Yes, Windows has been configured to use 2CUROK as your screensaver.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
            Else
                MsgBox("Please change your screensaver settings to use 2CUROK" & vbCrLf & "It is currently set to: " & funGetCurrentScreenSaver(), MsgBoxStyle.OkOnly, My.Application.Info.Title)
                chkReq2CUROK.CheckState = CheckState.Unchecked
            End If

        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Any exception from the ping skips to the Catch, which shows the exception text and leaves
    ''' chkReqInternet as it was rather than unticking it.
    ''' </summary>
    Private Sub cmdReqInternet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReqInternet.Click

        Try

            Dim bConnect As Boolean = My.Computer.Network.Ping("www.wellbeing-check.example")

            'wait
            Call subWait(5)

            ' The ping has already finished before subWait(5), so the pause only delays the result
            ' message; it does not give the connection more time.
            If bConnect Then
                cmdReqInternet.Visible = False
                chkReqInternet.CheckState = CheckState.Checked
                MsgBox("Internet connection available.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
            Else
                MsgBox("No Internet connection currentlt available.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                chkReqInternet.CheckState = CheckState.Unchecked
            End If

        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

#End Region

#Region " Email Setup "

    ''' <summary>
    ''' Shows or hides the username, password and domain boxes together with their labels, so the
    ''' six controls always share one visibility state. This is run from
    ''' chkEmailAuthenticate_CheckedChanged.
    ''' </summary>
    Private Sub chkEmailAuthenticate_Update()

        Try
            If chkEmailAuthenticate.Checked Then
                txtEmailUsername.Visible = True
                txtEmailPassword.Visible = True
                txtEmailDomain.Visible = True
                lEmailUsername.Visible = True
                lEmailPassword.Visible = True
                lEmailDomain.Visible = True
            Else
                txtEmailUsername.Visible = False
                txtEmailPassword.Visible = False
                txtEmailDomain.Visible = False
                lEmailUsername.Visible = False
                lEmailPassword.Visible = False
                lEmailDomain.Visible = False
            End If

        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub
    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Sub subTestEmail()

        Try
            'test variables
            Dim strMessageServer As String = "alex@mail.example"
            Dim strMessageSMTPServer As String = "<password>"
            Dim strPolicyEventSource As String = "auth.smtp.1and1.co.uk"
            Dim strMessageTo As String = "alex@mail.example,sam@mail.example"
            Dim strMessageFrom As String = "jo@mail.example"
            Dim strMessageHeader As String = "Test header"
            Dim strMessageBody As String = "This is the message"
            Dim strMessageSignature As String = funSignature(False)
            Dim strMessageSubject As String = "Test 2CUROK" & Now.ToString
            Dim strMessagePassword As String = "<password>"
            Dim strMessageUserName As String = "<username>"
            Dim strMessageDomain As String = ""

        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

    Private Sub txtEmailServer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmailServer.GotFocus
        txtEmailServer_Update()
    End Sub

    ''' <summary>
    ''' Fills the server box only while it is blank, so a value the user typed is never overwritten.
    ''' It reads the "SMTP Server" value of the first Internet Account Manager account under
    ''' HKEY_CURRENT_USER. If that key is absent, GetValue gives Nothing, which the = "" test treats
    ''' as empty, so the lookup runs again on the next focus.
    ''' </summary>
    Private Sub txtEmailServer_Update()

        Try
            'get SMTP server name if it exists ( MS Outlook etc)
            If txtEmailServer.Text = "" Then
                txtEmailServer.Text = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Account Manager\Accounts\00000001", "SMTP Server", ""))
            End If

        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

    Private Sub txtEmailFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmailFrom.GotFocus
        txtEmailFrom_Update()
    End Sub

    ''' <summary>
    ''' Same rule as txtEmailServer_Update, reading the "SMTP Email Address" value of the same
    ''' registry account into the sender box, and only when that box is blank.
    ''' </summary>
    Private Sub txtEmailFrom_Update()

        Try
            'get SMTP email address if it exists ( MS Outlook etc)
            If txtEmailFrom.Text = "" Then
                txtEmailFrom.Text = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Account Manager\Accounts\00000001", "SMTP Email Address", ""))
            End If

        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

#End Region

#Region " Sleep "

    ''' <summary>
    ''' Returns the hours from the asleep hour to the awake hour on a 24-hour clock, wrapping past
    ''' midnight. Examples: asleep 1, awake 9 gives 9 - 1 = 8; asleep 23, awake 7 gives 24 - 23 + 7
    ''' = 8; equal hours give 0.
    ''' </summary>
    Function funSleepForHours(ByVal iAsleep As Integer, ByVal iAwake As Integer) As UInteger

        Try
            ' Setting 0 first means the error path also returns 0. For example, asleep 30 and
            ' awake 2 give 24 - 30 + 2 = -4; CUInt of a negative value throws OverflowException,
            ' the Catch shows it, and the function still returns 0.
            funSleepForHours = 0
            If iAsleep = iAwake Then
                funSleepForHours = 0
            ElseIf iAsleep < iAwake Then
                funSleepForHours = CUInt(iAwake - iAsleep)
            ElseIf iAsleep > iAwake Then
                funSleepForHours = CUInt(24 - iAsleep + iAwake)
            End If

        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Function

#End Region

#Region " .Net Install "

    ''' <summary>
    ''' Treats the mere presence of the v2.0 key under SOFTWARE\Microsoft\.NETFramework\policy,
    ''' opened read-only in HKEY_LOCAL_MACHINE, as proof that .NET 2.0 is installed. The key is
    ''' closed only in the found branch, because a missing key comes back as Nothing and there is
    ''' nothing to close.
    ''' </summary>
    Private Sub cmdReqNet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReqNet.Click

        Try
            'check for the install
            Dim regCheckNet As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\.NETFramework\policy\v2.0", False)
            If regCheckNet Is Nothing Then
                MsgBox(".Net version 2.0 was not found.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                chkReqNet.CheckState = CheckState.Unchecked
            Else
                MsgBox(".Net version 2.0 was found.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                chkReqNet.CheckState = CheckState.Checked
                cmdReqNet.Visible = False
                regCheckNet.Close()
            End If

        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

#End Region

#Region " Test Email Server "

    ''' <summary>
    ''' The trimmed server name is written back to the box, so later sends use the trimmed value as
    ''' well.
    ''' </summary>
    Private Sub cmdEmailPing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEmailPing.Click

        Try
            'save inputs
            txtEmailServer.Text = Trim(txtEmailServer.Text)
            If txtEmailServer.Text <> "" Then
                'ping server
                Me.Enabled = False
                Dim bFound As Boolean = My.Computer.Network.Ping(txtEmailServer.Text)
                Me.Enabled = True

                If bFound Then
                    MsgBox("Server found.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
                Else
                    MsgBox("Server not found.", MsgBoxStyle.Exclamation, My.Application.Info.Title)
                End If
            Else
                MsgBox("Please enter in your server name.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
            End If

        Catch exError As Exception
            ' An exception from Ping skips the Me.Enabled = True in the Try, so the form is
            ' re-enabled here. Unlike the other handlers, the error is reported as a plain "Server
            ' not found" instead of the exception text.
            MsgBox("Server not found.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
            Me.Enabled = True
        Finally
        End Try

    End Sub

#End Region

#Region " Test Messages "

    ''' <summary>
    ''' Sends the alert message to the alert recipients, adding funSignature(True). The subject
    ''' carries the current time, so repeated tests can be told apart in an inbox. funSendEmail's
    ''' Boolean result alone decides which message the user sees.
    ''' </summary>
    Private Sub cmdTestAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestAlert.Click

        Try
            'send test email
            Dim bStatus As Boolean

            Dim strTo As String = txtAlertTo.Text
            Dim strSubject As String = "2CUROK: Test Alert (" & Now.ToString & ")"
            Dim strHead As String = "Test email only."
            Dim strBody As String = txtAlertMessage.Text
            Dim strSignature As String = funSignature(True)
            bStatus = funSendEmail(strTo, strSubject, strHead, strBody, strSignature)
            If bStatus Then
                MsgBox("Test email sent.  Check your recipients received it.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
            Else
                MsgBox("Error sending email.  Check your settings.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
            End If

        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as cmdTestAlert_Click, but it uses the alarm recipients and the alarm message
    ''' text.
    ''' </summary>
    Private Sub cmdTestAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestAlarm.Click

        Try
            'send test email
            Dim bStatus As Boolean

            Dim strTo As String = txtAlarmTo.Text
            Dim strSubject As String = "2CUROK: Test Alarm (" & Now.ToString & ")"
            Dim strHead As String = "Test email only."
            Dim strBody As String = txtAlarmMessage.Text
            Dim strSignature As String = funSignature(True)
            bStatus = funSendEmail(strTo, strSubject, strHead, strBody, strSignature)
            If bStatus Then
                MsgBox("Test email sent.  Check your recipients received it.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
            Else
                MsgBox("Error sending email.  Check your settings.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
            End If

        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as cmdTestAlert_Click, but it uses the check-in recipients and the check-in
    ''' message text.
    ''' </summary>
    Private Sub cmdTestCheckIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestCheckIn.Click

        Try
            'send test email
            Dim bStatus As Boolean

            Dim strTo As String = txtCheckInTo.Text
            Dim strSubject As String = "2CUROK: Test Check In (" & Now.ToString & ")"
            Dim strHead As String = "Test email only."
            Dim strBody As String = txtCheckInMessage.Text
            Dim strSignature As String = funSignature(True)
            bStatus = funSendEmail(strTo, strSubject, strHead, strBody, strSignature)
            If bStatus Then
                MsgBox("Test email sent.  Check your recipients received it.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
            Else
                MsgBox("Error sending email.  Check your settings.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
            End If

        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Sends fixed text to the user's own From address, so the server and login settings can be
    ''' tested before any recipients or messages are filled in.
    ''' </summary>
    Private Sub cmdTestEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestEmail.Click

        Try
            'send test email
            Dim bStatus As Boolean

            Dim strTo As String = txtEmailFrom.Text
            Dim strSubject As String = "2CUROK: Test Email Access (" & Now.ToString & ")"
            Dim strHead As String = "Test message header."
            Dim strBody As String = "Test message body."
            Dim strSignature As String = "Test message signature."
            bStatus = funSendEmail(strTo, strSubject, strHead, strBody, strSignature)
            If bStatus Then
                MsgBox("Test email sent.  Check your own email inbox.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
            Else
                MsgBox("Error sending email.  Check your settings.", MsgBoxStyle.OkOnly, My.Application.Info.Title)
            End If

        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

#End Region

#Region " User Information "

    Private Sub rdScreenUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdScreenUser.CheckedChanged
        rdScreenUser_Update()
    End Sub

    ''' <summary>
    ''' Shows the alternative site name box and its label only while rdScreenUser is selected.
    ''' CheckedChanged fires both when the button is selected and when it is cleared, so the fields
    ''' follow either change.
    ''' </summary>
    Private Sub rdScreenUser_Update()

        Try
            'use alternative user name in report
            If rdScreenUser.Checked Then
                txtScreenSite.Visible = True
                lScreenSite.Visible = True
            Else
                txtScreenSite.Visible = False
                lScreenSite.Visible = False
            End If

        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

#End Region

#Region " Events "

    ''' <summary>
    ''' Each handler in this region only forwards to its _Update routine, so the same update logic
    ''' can also be called directly without an event.
    ''' </summary>
    Private Sub chkEmailAuthenticate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEmailAuthenticate.CheckedChanged
        chkEmailAuthenticate_Update()
    End Sub

    Private Sub chkAlertEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlertEnable.CheckedChanged
        chkAlertEnable_Update()
    End Sub

    Private Sub chkCheckInEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheckInEnable.CheckedChanged
        chkCheckInEnable_Update()
    End Sub

    Private Sub udBellAsleep_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udBellAsleep.ValueChanged
        udBellAsleep_Update()
    End Sub

    Private Sub udBellAwake_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udBellAwake.ValueChanged
        udBellAwake_Update()
    End Sub

#End Region

#Region " Help "

    ''' <summary>
    ''' Asks before opening the help site. The inner Try catches a failure of Process.Start to
    ''' launch the link and shows a short message; the outer Catch handles anything else.
    ''' </summary>
    Private Sub lHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lHelp.LinkClicked

        Try
            'pop up the web site
            Dim iReturn As Integer = MsgBox("Please use the help pages on the website www.wellbeing-check.example." & vbCrLf & "Do you want to visit the online 2CUROK web help pages?", MsgBoxStyle.YesNo, My.Application.Info.Title)
            If iReturn = MsgBoxResult.Yes Then
                Try
                    System.Diagnostics.Process.Start("http://www.wellbeing-check.example")
                Catch exError As Exception ' Link invalid
                    MessageBox.Show("Unable to open link that was clicked.")
                End Try
            End If
        Catch exError As Exception
            MsgBox(exError.ToString)
        Finally
        End Try

    End Sub

#End Region

End Class

''' <summary>
''' Members shared by the screensaver (frmScreen) and the wizard (frmSettings).
''' </summary>
Module modCommon

    ''' <summary>
    ''' Settings kept in the registry backup: all that the wizard saves except the password. The
    ''' licence answer and the set2* run values are never backed up.
    ''' </summary>
    Private ReadOnly strBackupSettings() As String = {"setUserName", "setUserAddress", "setUserPhone", _
        "setEmailFrom", "setEmailServer", "setEmailAuth", "setEmailUsername", "setEmailDomain", _
        "setBellFile", "setBellDelay", "setBellAsleep", "setBellAwake", _
        "setAlertEnabled", "setAlertDelay", "setAlertTo", "setAlertMessage", _
        "setAlarmDelay", "setAlarmTo", "setAlarmMessage", _
        "setCheckInEnabled", "setCheckInDelay", "setCheckInTo", "setCheckInMessage", _
        "setScreenChoice", "setScreenSite", "setReqDone"}

#Region " Email "

    ''' <summary>
    ''' Sends one plain-text email from the saved From address through the saved server, with a
    ''' blind copy to that address. strTo is a comma-separated list. Returns False on any failure
    ''' and shows no message, since the screensaver must not stop on a dialog.
    ''' </summary>
    Public Function funSendEmail(ByVal strTo As String, ByVal strSubject As String, ByVal strHead As String, ByVal strBody As String, ByVal strSignature As String) As Boolean
        funSendEmail = False
        Try
            Dim strText As String = strHead & vbCrLf & vbCrLf & strBody & vbCrLf & vbCrLf & strSignature
            Using mmMessage As New System.Net.Mail.MailMessage(My.Settings.setEmailFrom, strTo, strSubject, strText)
                'the user's own copy of every email, unless it already goes to them
                If Not mmMessage.To.Contains(mmMessage.From) Then mmMessage.Bcc.Add(mmMessage.From)
                Using smtpServer As New System.Net.Mail.SmtpClient(My.Settings.setEmailServer)
                    If My.Settings.setEmailAuth Then
                        smtpServer.Credentials = New System.Net.NetworkCredential(My.Settings.setEmailUsername, funDecrypt(My.Settings.setEmailPassword), My.Settings.setEmailDomain)
                    End If
                    smtpServer.Send(mmMessage)
                End Using
            End Using
            funSendEmail = True
        Catch ex As Exception
            'not sent: the caller reports it
            funSendEmail = False
        Finally
        End Try
    End Function

    ''' <summary>
    ''' The sender's details, so that recipients know who the email concerns and how to reach
    ''' them. A test email starts with a line saying so.
    ''' </summary>
    Public Function funSignature(ByVal blTest As Boolean) As String
        funSignature = ""
        Try
            If blTest Then funSignature = "This is a test email only.  No action is needed." & vbCrLf
            funSignature &= My.Settings.setUserName & vbCrLf & _
                My.Settings.setUserAddress & vbCrLf & _
                My.Settings.setUserPhone & vbCrLf & _
                "Sent by the 2CUROK screensaver."
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Tidies recipients as typed (semicolons, spaces or line breaks between them) into a
    ''' comma-separated list with no empty entries.
    ''' </summary>
    Public Function funEmailToFix(ByVal strTo As String) As String
        funEmailToFix = ""
        Try
            Dim strAddresses() As String = strTo.Split(New Char() {","c, ";"c, " "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            funEmailToFix = String.Join(",", strAddresses)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Function

#End Region

#Region " Helpers "

    ''' <summary>
    ''' A plain sleep: no DoEvents, so no input is handled while waiting.
    ''' </summary>
    Public Sub subWait(ByVal iSeconds As Integer)
        System.Threading.Thread.Sleep(iSeconds * 1000)
    End Sub

    ''' <summary>
    ''' Drops the fraction of a second from a TimeSpan's text: "1.02:03:04.5678901" gives
    ''' "1.02:03:04". A dot before the last colon separates the days and stays.
    ''' </summary>
    Public Function funTrimTimeSpanString(ByVal strSpan As String) As String
        Dim iDot As Integer = InStrRev(strSpan, ".")
        If iDot > InStrRev(strSpan, ":") Then strSpan = Left(strSpan, iDot - 1)
        Return strSpan
    End Function

#End Region

#Region " Password "

    ''' <summary>
    ''' Protects the email password with the current user's key.
    ''' </summary>
    Public Function funEncrypt(ByVal strText As String) As Byte()
        Return System.Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(strText), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser)
    End Function

    ''' <summary>
    ''' Returns "" when the bytes can't be decrypted, for example after a restore from the
    ''' registry backup on another account.
    ''' </summary>
    Public Function funDecrypt(ByVal bytPassword As Byte()) As String
        funDecrypt = ""
        Try
            funDecrypt = System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(bytPassword, Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
        Catch ex As Exception
            'the password must be re-entered
            funDecrypt = ""
        Finally
        End Try
    End Function

#End Region

#Region " Registry "

    ''' <summary>
    ''' The file name of the screensaver Windows is set to run, or "" when none is set.
    ''' </summary>
    Public Function funGetCurrentScreenSaver() As String
        funGetCurrentScreenSaver = ""
        Try
            Dim strPath As String = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "SCRNSAVE.EXE", ""))
            ' a Windows path: the name follows the last backslash
            funGetCurrentScreenSaver = Mid(strPath, InStrRev(strPath, "\") + 1)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Backs up the saved settings in the registry, for a reinstall.
    ''' </summary>
    Public Sub subSaveReg()
        Try
            For Each strName As String In strBackupSettings
                SaveSetting("2CUROK", "Settings", strName, CStr(My.Settings(strName)))
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Restores the settings from the registry backup; a setting missing there keeps its value.
    ''' </summary>
    Public Sub subRestoreReg()
        Try
            For Each strName As String In strBackupSettings
                My.Settings(strName) = Convert.ChangeType(GetSetting("2CUROK", "Settings", strName, CStr(My.Settings(strName))), My.Settings.Properties(strName).PropertyType)
            Next
            My.Settings.Save()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

#End Region

End Module

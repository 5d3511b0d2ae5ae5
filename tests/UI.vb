<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: runs each test on a UI thread of its own, answers message boxes and the
''' program's dialogs as a user would, gives each test a complete saved configuration and reads
''' the mail stand-in's maildir.
''' </summary>
Friend Module UI
    Public Const cMailDir As String = "/tmp/2curok-mail"
    Public Const cSoundFile As String = "/tmp/2curok_sound.raw"

    ''' <summary>Every message box text answered during the test, and the dialogs seen.</summary>
    Public Messages As New List(Of String)
    ''' <summary>
    ''' Given a message box text, the program's dialog's name or another dialog's title, the button
    ''' to click; Nothing clicks the first of "I accept", "Yes" and "OK"; "" leaves it open.
    ''' </summary>
    Public Reply As Func(Of String, String)

    ''' <summary>Runs body on a new UI thread, with the dialogs answered and the forms closed after.</summary>
    Public Sub Run(ByVal body As Action)
        Dim exError As Exception = Nothing
        Dim tUI As New Threading.Thread(Sub()
                                            Dim tAnswer As New Timer With {.Interval = 150}
                                            AddHandler tAnswer.Tick, AddressOf subAnswer
                                            tAnswer.Start()
                                            Try
                                                Messages.Clear()
                                                Reply = Function(s) Nothing
                                                subSettings()
                                                For Each strFile In IO.Directory.GetFiles(cMailDir & "/new") : IO.File.Delete(strFile) : Next
                                                body()
                                            Catch ex As Exception
                                                exError = ex
                                            Finally
                                                tAnswer.Dispose()
                                                Alrovan.My.MyProject.Computer.Audio.Stop()
                                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                                    f.Dispose()
                                                Next
                                                Alrovan.My.MyProject.Forms.frmSplash = Nothing
                                                Alrovan.My.MyProject.Forms.frmAlarm = Nothing
                                            End Try
                                        End Sub)
        tUI.SetApartmentState(Threading.ApartmentState.STA)
        tUI.Start()
        tUI.Join()
        If exError IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(exError).Throw()
    End Sub

    Private Sub subAnswer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
            If Not f.Visible Then Continue For
            Dim strText As String = f.Text
            If f.GetType.Name = "MessageBoxForm" Then
                strText = CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
            ElseIf TypeOf f Is Alrovan.frmSplash Or TypeOf f Is Alrovan.frmAlarm Then
                strText = f.Name
            ElseIf Not f.Modal Then
                Continue For
            End If
            Dim strButton As String = Reply(strText)
            If strButton = "" And strButton IsNot Nothing Then Continue For
            Dim buttons = funButtons(f)
            Dim cmd = buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = strButton)
            If strButton Is Nothing Then cmd = {"I accept", "Yes", "OK"}.Select(Function(t) buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = t)).FirstOrDefault(Function(b) b IsNot Nothing)
            If TypeOf f Is Alrovan.frmAlarm Then strText &= " " & CType(f, Alrovan.frmAlarm).lAlarm.Text
            Messages.Add(strText)
            cmd.PerformClick()
        Next
    End Sub

    Private Function funButtons(ByVal c As Control) As List(Of Button)
        Dim buttons = c.Controls.OfType(Of Button).ToList
        For Each child As Control In c.Controls
            buttons.AddRange(funButtons(child))
        Next
        Return buttons
    End Function

    ''' <summary>Lets the forms run until blDone or the seconds pass; returns blDone.</summary>
    Public Function Pump(ByVal iSeconds As Double, Optional ByVal blDone As Func(Of Boolean) = Nothing) As Boolean
        Dim dtEnd As Date = Now.AddSeconds(iSeconds)
        Do While Now < dtEnd
            Application.DoEvents()
            If blDone IsNot Nothing AndAlso blDone() Then Return True
            Threading.Thread.Sleep(20)
        Loop
        Return blDone IsNot Nothing AndAlso blDone()
    End Function

    ''' <summary>Waits for the sound stand-in's file to be written, at the pace of a card.</summary>
    Public Function Sounded() As Boolean
        Return Pump(5, Function() IO.File.Exists(cSoundFile) AndAlso New IO.FileInfo(cSoundFile).Length > 0)
    End Function

    ''' <summary>The emails delivered to the mail stand-in since the test began, as sent.</summary>
    Public Function Mails() As List(Of String)
        Return IO.Directory.GetFiles(cMailDir & "/new").OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Select(Function(f) IO.File.ReadAllText(f)).ToList
    End Function

    ''' <summary>Waits for an email whose text holds strFind.</summary>
    Public Function WaitMail(ByVal strFind As String, Optional ByVal iSeconds As Integer = 15) As String
        Pump(iSeconds, Function() Mails.Any(Function(m) m.Contains(strFind)))
        Return Mails.FirstOrDefault(Function(m) m.Contains(strFind))
    End Function

    Public Function Settings() As Alrovan.My.MySettings
        Return Alrovan.My.MySettings.Default
    End Function

    ''' <summary>A complete configuration, with the licence already accepted.</summary>
    Private Sub subSettings()
        With Settings()
            .setLicenceOK = True
            .setReqDone = True
            .setUserName = "Jo Tester" : .setUserAddress = "1 High Street" : .setUserPhone = "0123 456"
            .setEmailFrom = "jo@mail.example" : .setEmailServer = "localhost" : .setEmailAuth = False
            .setEmailUsername = "" : .setEmailPassword = Nothing : .setEmailDomain = ""
            .setBellFile = "bell" : .setBellDelay = 24 : .setBellAsleep = 21 : .setBellAwake = 8
            .setAlertEnabled = True : .setAlertDelay = 25 : .setAlertTo = "alert@mail.example" : .setAlertMessage = "Alert text"
            .setAlarmDelay = 48 : .setAlarmTo = "alarm@mail.example" : .setAlarmMessage = "Alarm text"
            .setCheckInEnabled = True : .setCheckInDelay = 24 : .setCheckInTo = "checkin@mail.example" : .setCheckInMessage = "Check-in text"
            .setScreenChoice = 1 : .setScreenSite = ""
            .set2CheckInLast = Date.MinValue
            .Save()
        End With
    End Sub

    ''' <summary>Shows the wizard as the program does and lets its start run.</summary>
    Public Function Wizard() As Alrovan.frmSettings
        Dim f As New Alrovan.frmSettings
        Try
            f.Show()
        Catch ex As ObjectDisposedException When f.IsDisposed
            ' closed in its Load (licence declined), as My.MyApplication.OnRun allows
        End Try
        Pump(1)
        Return f
    End Function

    ''' <summary>Moves the wizard to tab iTab with Next, as a user would.</summary>
    Public Sub GoToTab(ByVal f As Alrovan.frmSettings, ByVal iTab As Integer)
        Do While f.tabSettings.SelectedIndex < iTab
            Dim iWas As Integer = f.tabSettings.SelectedIndex
            f.cmdNext.PerformClick()
            Pump(0.2)
            Assert.True(f.tabSettings.SelectedIndex > iWas, "Next stayed on tab " & iWas & ": " & String.Join("|", Messages))
        Loop
    End Sub
End Module

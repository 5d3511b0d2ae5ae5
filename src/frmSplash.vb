''' <summary>
''' The licence splash: the user accepts or declines the terms of use, kept in
''' My.Settings.setLicenceOK. Once accepted it closes by itself, so the screensaver is not held up.
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lTitle.Text = "2CUROK ver. " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
            ' already accepted: close after a few seconds
            tClose.Enabled = My.Settings.setLicenceOK
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    Private Sub cmdAnswer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccept.Click, cmdDecline.Click
        Try
            tClose.Enabled = False
            My.Settings.setLicenceOK = sender Is cmdAccept
            My.Settings.Save()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    Private Sub frmSplash_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' let go of the form shown under it, which closes at once when the licence is declined
        Me.Owner = Nothing
    End Sub

    Private Sub tClose_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tClose.Tick
        tClose.Enabled = False
        Me.Close()
    End Sub
End Class

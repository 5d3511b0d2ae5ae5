''' <summary>
''' Shown over the screen once the alarm email has gone out, so that the person at the computer
''' can let the alarm recipients know that they are OK.
''' </summary>
Public Class frmAlarm

    Private Sub frmAlarm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lAlarm.Text = "The alarm email has been sent to:" & vbCrLf & My.Settings.setAlarmTo & vbCrLf & vbCrLf & _
                "Please let them know that you are OK."
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class

''' <summary>
''' Each timer tick hides the form once the progress bar reaches its maximum, then processes pending
''' window messages.
''' </summary>
Public Class FileTransferProgress

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ProgressBar1.Value = ProgressBar1.Maximum Then
            Me.Visible = False
        End If
        Application.DoEvents()
    End Sub
End Class

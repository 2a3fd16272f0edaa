Imports DropFolderInterop

Public Class DropFolderInteropTests

    <Fact>
    Public Sub StatusSplashShowsAndAnimatesOnItsOwnThread()
        Using splash As New StatusSplash()
            splash.Show()
            ' AnimateMe does not return, so it runs on a background thread, which does not keep
            ' the test process alive.
            Dim animator As New System.Threading.Thread(AddressOf splash.AnimateMe) With {.IsBackground = True}
            animator.Start()
            Pump(500)
            Assert.True(splash.Visible)
            Assert.True(splash.ShowInTaskbar) ' AnimateMe puts it in the taskbar once the animation runs
        End Using
    End Sub

    <Fact>
    Public Sub FileTransferProgressHidesOnceItsBarIsFull()
        Using progress As New FileTransferProgress()
            progress.Show()
            Dim bar = DirectCast(progress.Controls(0), ProgressBar)
            ' A half-full bar must leave the window shown. Only a full bar hides it, through the
            ' window's own timer, so messages are pumped after each change.
            bar.Value = bar.Maximum \ 2
            Pump(600)
            Assert.True(progress.Visible)
            bar.Value = bar.Maximum
            Pump(600)
            Assert.False(progress.Visible)
        End Using
    End Sub

    ''' <summary>Runs the window's messages, and with them its timers, for a while.</summary>
    Private Shared Sub Pump(ms As Integer)
        Dim until = Date.Now.AddMilliseconds(ms)
        ' Each pass runs pending messages and then sleeps 20 ms, so 600 ms gives about 30 passes.
        While Date.Now < until
            Application.DoEvents()
            System.Threading.Thread.Sleep(20)
        End While
    End Sub
End Class

Imports DropFolderInterop

Public Class DropFolderInteropTests

    <Fact>
    Public Sub StatusSplashShowsAndAnimatesOnItsOwnThread()
        Using splash As New StatusSplash()
            splash.Show()
            Dim animator As New System.Threading.Thread(AddressOf splash.AnimateMe) With {.IsBackground = True}
            animator.Start()
            Application.DoEvents()
            System.Threading.Thread.Sleep(200)
            Assert.True(splash.Visible)
            Assert.True(animator.IsAlive)
        End Using
    End Sub

    <Fact>
    Public Sub FileTransferProgressHidesOnceItsBarIsFull()
        Using progress As New FileTransferProgress()
            progress.Show()
            Dim bar = DirectCast(progress.Controls.Find("ProgressBar1", True)(0), ProgressBar)
            Dim tick = GetType(FileTransferProgress).GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            bar.Value = bar.Maximum \ 2
            tick.Invoke(progress, {Nothing, EventArgs.Empty})
            Assert.True(progress.Visible)
            bar.Value = bar.Maximum
            tick.Invoke(progress, {Nothing, EventArgs.Empty})
            Assert.False(progress.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ServerMaintenanceExceptionCarriesMessageAndCause()
        Dim cause As New TimeoutException("no answer")
        Dim err As New ServerMaintenanceException("Server under maintenance", cause)
        Assert.Equal("Server under maintenance", err.Message)
        Assert.Same(cause, err.InnerException)
    End Sub
End Class

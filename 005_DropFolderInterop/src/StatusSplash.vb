''' <summary>
''' Splash form that plays an animated loading image: AnimateMe subscribes to the bitmap's frame
''' changes, each change invalidates the picture box, and its Paint handler advances and draws the
''' current frame. Hiding the form unsubscribes the animation.
''' </summary>
Public NotInheritable Class StatusSplash
    Private animatedImage As Bitmap = My.Resources.ajax_loader

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Public Sub AnimateMe()
        ' Begin the animation.
        ImageAnimator.Animate( _
        animatedImage, New EventHandler(AddressOf Me.OnFrameChanged))
        Me.ShowInTaskbar() = True
        Me.Focus()
        ' Parks the calling thread forever, so AnimateMe never returns; frames keep coming because
        ' ImageAnimator raises its callbacks from its own thread.
        System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite)
    End Sub
    Private Sub OnFrameChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Force a call to the Paint event handler.
        PictureBox1.Invalidate()
    End Sub
    Private Sub tmrRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRefresh.Tick
    End Sub

    Private Sub StatusSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
        Me.UpdateStyles()
    End Sub
    Private Sub StatusSplash_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' A fresh delegate to the same method on this instance compares equal to the one given to
        ' Animate, so this unsubscribes it.
        If Me.Visible = False Then ImageAnimator.StopAnimate(animatedImage, New EventHandler(AddressOf Me.OnFrameChanged))
    End Sub
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        ' Moves the bitmap to its current frame before it is drawn.
        ImageAnimator.UpdateFrames(animatedImage)
        ' Draw the next frame in the animation.
        e.Graphics.DrawImage(animatedImage, New Point(0, 0))
        Application.DoEvents()
    End Sub
End Class

' Example for 005 DropFolderInterop, which no program of the suite calls: opens the status splash
' (animated on a thread of its own, since AnimateMe never returns) and the file-transfer progress
' window, which hides itself once its bar is full.
Imports DropFolderInterop

Module Program
    Sub Main()
        Dim splash As New StatusSplash()
        splash.Show()
        Dim animator As New System.Threading.Thread(AddressOf splash.AnimateMe)
        animator.IsBackground = True
        animator.Start()

        Dim progress As New FileTransferProgress()
        progress.Show()
        Console.WriteLine("StatusSplash visible: " & splash.Visible & ", FileTransferProgress visible: " & progress.Visible)

        Dim err As New ServerMaintenanceException("Server under maintenance", New TimeoutException("no answer"))
        Console.WriteLine(err.Message & " (" & err.InnerException.Message & ")")

        ' The bar is the window's only control; once it is full, the window's own timer hides it.
        Dim bar = DirectCast(progress.Controls(0), ProgressBar)
        bar.Value = bar.Maximum

        Dim closer As New Timer() With {.Interval = 3000}
        AddHandler closer.Tick, Sub()
                                    Console.WriteLine("Bar full, FileTransferProgress visible: " & progress.Visible)
                                    Application.ExitThread()
                                End Sub
        closer.Start()
        Application.Run()
    End Sub
End Module

Imports System.Collections.ObjectModel
Imports System.Reflection

''' <summary>
''' Plays the user's part while the program waits in a modal message box or dialog: each step is
''' run, in order, on the next modal window that opens, from a timer in the same message loop.
''' </summary>
Module Ui
    Private ReadOnly Steps As New Queue(Of Action(Of Form))
    Private WithEvents Pump As Timer

    Sub Expect(ParamArray actions() As Action(Of Form))
        For Each a In actions : Steps.Enqueue(a) : Next
        If Pump IsNot Nothing Then Pump.Dispose()
        Pump = New Timer With {.Interval = 150, .Enabled = True}
    End Sub

    ''' <summary>Presses the button with this caption on a message box.</summary>
    Function Press(caption As String) As Action(Of Form)
        Return Sub(f) f.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = caption).PerformClick()
    End Function

    Sub Done()
        Assert.Empty(Steps)
    End Sub

    Private Scheduled As Boolean

    Private Sub Pump_Tick(sender As Object, e As EventArgs) Handles Pump.Tick
        If Steps.Count = 0 Then Pump.Enabled = False : Return
        Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
        If top Is Nothing OrElse Scheduled Then Return
        ' Run after this tick, so that a modal window the step opens is answered by later ticks.
        Dim [step] = Steps.Dequeue()
        Scheduled = True
        top.BeginInvoke(Sub()
                            Scheduled = False
                            [step](top)
                        End Sub)
    End Sub

    ''' <summary>Lets the form's own timers run for a while.</summary>
    Sub Wait(ms As Integer)
        Dim until = Date.Now.AddMilliseconds(ms)
        While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>The program's command line, as GetValues reads it from My.Application.</summary>
    Sub CommandLine(ParamArray args() As String)
        GetType(Microsoft.VisualBasic.ApplicationServices.ConsoleApplicationBase) _
            .GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .SetValue(Global.EventTimer.My.MyProject.Application, New ReadOnlyCollection(Of String)(args))
    End Sub
End Module

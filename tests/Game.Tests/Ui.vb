<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the forms as the program does, without a person: lets their timers tick, closes message
''' boxes as they open, and closes every form a test leaves open.
''' </summary>
Public MustInherit Class Ui
    Implements IDisposable

    ''' <summary>The captions of the message boxes closed so far.</summary>
    Protected ReadOnly Boxes As New List(Of String)
    Private WithEvents Watcher As New Timer With {.Interval = 50, .Enabled = True}

    Protected Sub New()
        ' frmGame loads its gifs and keeps progress.txt in the working directory.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
    End Sub

    Private Sub Watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watcher.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then Boxes.Add(f.Text) : f.Close()
        Next
    End Sub

    Protected Shared Sub Pump(ByVal ms As Integer)
        Dim clock = Diagnostics.Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While clock.ElapsedMilliseconds < ms
    End Sub

    ''' <summary>A click on a control that has no PerformClick, such as a label.</summary>
    Protected Shared Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    Protected Shared Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single(Function(f) f.GetType() Is GetType(T))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Watcher.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub
End Class

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the message boxes that a test's own call shows, by clicking the button named in
''' Answer (else the first), and keeps their captions. Its timer ticks inside the message box's
''' own modal loop, so no test hangs on a box.
''' </summary>
Public Class MessageBoxAnswerer
    Implements IDisposable

    Private ReadOnly ticker As New Timer With {.Interval = 50}
    Private ReadOnly answered As New HashSet(Of Form)
    Public Answer As String = "OK"
    Public ReadOnly Captions As New List(Of String)

    Public Sub New()
        AddHandler ticker.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    If answered.Add(box) Then
                        Captions.Add(box.Text)
                        Dim buttons = box.Controls.OfType(Of Button)()
                        Dim choice = If(buttons.FirstOrDefault(Function(b) b.Text = Answer), buttons.First())
                        choice.PerformClick()
                    End If
                Next
            End Sub
        ticker.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Dispose()
    End Sub
End Class

''' <summary>Starts each test with no choices made, and closes every step that it left open, without the quit prompt.</summary>
Public MustInherit Class WizardTest
    Implements IDisposable

    Protected ReadOnly Boxes As New MessageBoxAnswerer

    Protected Sub New()
        Array.Clear(InstallWhat.Selection, 0, InstallWhat.Selection.Length)
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Boxes.Dispose()
        InstallWhat.StopNow = 0
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub
End Class

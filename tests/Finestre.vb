Imports System.Reflection

''' <summary>
''' Closes, with OK, every modal window that opens while it lives (message boxes and dialogs), and keeps
''' what they said, so a test never waits on a modal window.
''' </summary>
Friend Class Finestre
    Implements IDisposable

    Public ReadOnly Testi As New List(Of String)
    Private ReadOnly presenti As New List(Of Form)
    Private WithEvents orologio As New Timer With {.Interval = 100}

    Public Sub New()
        presenti.AddRange(Application.OpenForms.Cast(Of Form))
        orologio.Start()
    End Sub

    Private Sub chiudi(sender As Object, e As EventArgs) Handles orologio.Tick
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If presenti.Contains(f) OrElse Not f.Modal Then Continue For
            presenti.Add(f)
            Dim testo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Testi.Add(If(testo Is Nothing, f.Name, CStr(testo.GetValue(f))))
            f.DialogResult = DialogResult.OK
            f.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        orologio.Dispose()
    End Sub

End Class

Imports System.Reflection
Imports System.Windows.Forms

''' <summary>Closes every message box shown while it lives (a WinForms timer on the test thread) and keeps its text.</summary>
Friend NotInheritable Class MsgBoxCatcher
    Implements IDisposable
    ''' <summary>
    ''' Each closed message box adds one text here, in the order the timer finds them; Has searches
    ''' this list.
    ''' </summary>
    Public ReadOnly Texts As New List(Of String)
    ''' <summary>
    ''' A WinForms timer ticks on the thread that created it, and only while that thread pumps
    ''' messages (a modal loop or DoEvents), so the catcher must be created on the test's UI thread.
    ''' </summary>
    Private ReadOnly tmr As New Timer With {.Interval = 50}
    Public Sub New()
        AddHandler tmr.Tick, AddressOf OnTick
        tmr.Start()
    End Sub
    Private Sub OnTick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms
            ' The box is matched by type name because its form type is not public; only one box is
            ' closed per tick.
            If f.GetType.Name = "MessageBoxForm" Then
                Dim fi = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Texts.Add(If(fi Is Nothing, f.Text, CStr(fi.GetValue(f))))
                ' Closing changes Application.OpenForms, so the loop must stop here instead of
                ' enumerating further.
                f.Close()
                Exit For
            End If
        Next
    End Sub
    Public Function Has(strPart As String) As Boolean
        ' A substring match: Has is true when any kept text contains strPart, and False when no
        ' box was caught.
        Return Texts.Any(Function(t) t.Contains(strPart))
    End Function
    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Stop()
        tmr.Dispose()
    End Sub
End Class

''' <summary>
''' Raises ClipboardHandler with the clipboard's text each time that text changes. A Windows Forms
''' timer on the owner's UI thread compares the text with the last one seen, so the event also
''' arrives while a modal dialog runs its message loop.
''' </summary>
Public Class MyClipboardViewer

    Public Event ClipboardHandler As cbEventHandler

    Private WithEvents pollTimer As New Timer With {.Interval = 500}
    Private lastText As String

    Public Sub New(owner As Form)
        lastText = Clipboard.GetText()
        AddHandler owner.Disposed, Sub() pollTimer.Dispose()
        pollTimer.Start()
    End Sub

    Private Sub pollTimer_Tick(sender As Object, e As EventArgs) Handles pollTimer.Tick
        Dim text As String = Clipboard.GetText()
        If text <> lastText Then
            lastText = text
            RaiseEvent ClipboardHandler(Me, New ClipboardEventArgs(text))
        End If
    End Sub

End Class

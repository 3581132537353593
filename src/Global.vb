''' <summary>
''' Defines the handler signature: a Sub that takes the raising object and a ClipboardEventArgs.
''' </summary>
Public Delegate Sub cbEventHandler(ByVal sender As Object, ByVal ev As ClipboardEventArgs)

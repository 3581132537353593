''' <summary>
''' Carries one string, set once in the constructor and readable only through Text, as event data.
''' </summary>
Public Class ClipboardEventArgs
    Inherits EventArgs

    Private m_text As String
    Public ReadOnly Property Text As String
        Get
            Return m_text
        End Get
    End Property
    Public Sub New(str As String)
        m_text = str
    End Sub
End Class

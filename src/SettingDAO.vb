''' <summary>
''' Holds four values: a version string, an ArrayList, another string and a Boolean. Each is a plain
''' get/set property over its own private field, with no checks and no defaults beyond the
''' language's. OPEN_HISTORY hands out the stored ArrayList itself, so changes a caller makes to
''' that list change this object's state.
''' </summary>
Public Class SettingDAO

    Private strVer As String
    Public Property VERSION() As String
        Get
            VERSION = strVer
        End Get
        Set(ByVal value As String)
            strVer = value
        End Set
    End Property

    Private listOpenHistory As ArrayList
    Public Property OPEN_HISTORY() As ArrayList
        Get
            OPEN_HISTORY = listOpenHistory
        End Get
        Set(ByVal value As ArrayList)
            listOpenHistory = value
        End Set
    End Property

    Private strTermList As String
    Public Property TERMLIST() As String
        Get
            TERMLIST = strTermList
        End Get
        Set(ByVal value As String)
            strTermList = value
        End Set
    End Property

    Private isAutoSave As Boolean
    Public Property AUTOSAVE() As Boolean
        Get
            AUTOSAVE = isAutoSave
        End Get
        Set(ByVal value As Boolean)
            isAutoSave = value
        End Set
    End Property

End Class

''' <summary>
''' One glossary entry. Getters pass through NVL, so they never return Nothing and blank text reads
''' as "". Setters store values unchanged.
''' </summary>
Public Class TermDAO

    ''' <summary>
    ''' These three constants list the known STATUS values, but the STATUS setter accepts any
    ''' string, so nothing here forces an entry to hold one of them.
    ''' </summary>
    Public Const STATUS_FIX As String = "完成"
    Public Const STATUS_PENDING As String = "書きかけ"
    Public Const STATUS_TODO As String = "TODO"

    ''' <summary>
    ''' Backing fields start as Nothing until set, and only the getters normalize them, so code in
    ''' this class that reads a field directly must handle Nothing itself.
    ''' </summary>
    Private strTerm As String
    Public Property TERM() As String
        Get
            ' Assigning to the property name sets the getter's return value, the same as a Return
            ' statement.
            TERM = comFunction.NVL(strTerm)
        End Get

        Set(ByVal Value As String)
            strTerm = Value
        End Set
    End Property

    Private strRuby As String
    Public Property RUBY() As String
        Get
            RUBY = comFunction.NVL(strRuby)
        End Get
        Set(ByVal Value As String)
            strRuby = Value
        End Set
    End Property

    Private strGroup As String
    Public Property Group() As String
        Get
            Group = comFunction.NVL(strGroup)
        End Get
        Set(ByVal Value As String)
            strGroup = Value
        End Set
    End Property

    Private strStatus As String
    Public Property STATUS() As String
        Get
            STATUS = comFunction.NVL(strStatus)
        End Get
        Set(ByVal Value As String)
            strStatus = Value
        End Set
    End Property

    Private strDescription As String
    Public Property DESCRIPTION() As String
        Get
            DESCRIPTION = comFunction.NVL(strDescription)
        End Get
        Set(ByVal Value As String)
            strDescription = Value
        End Set
    End Property

End Class

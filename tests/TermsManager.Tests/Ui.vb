Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test bodies on one STA thread, where the program's default form instances live, with the
''' settings and data folders in a temporary home. Modal dialogs are answered from a timer, which
''' keeps ticking inside their message loops.
''' </summary>
Friend NotInheritable Class Ui

    Public Shared ReadOnly Home As String = Path.Combine(Path.GetTempPath(), "tm-tests-" & Guid.NewGuid().ToString("N"))
    Private Shared ReadOnly work As New BlockingCollection(Of Action)

    Shared Sub New()
        Directory.CreateDirectory(Home)
        For Each name In {"HOME", "XDG_DATA_HOME", "XDG_CONFIG_HOME"}
            Environment.SetEnvironmentVariable(name, Home)
        Next
        Dim loopThread As New Thread(Sub()
                                         For Each item In work.GetConsumingEnumerable()
                                             item()
                                         Next
                                     End Sub)
        loopThread.SetApartmentState(ApartmentState.STA)
        loopThread.IsBackground = True
        loopThread.Start()
    End Sub

    Public Shared Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            If Not done.Wait(TimeSpan.FromSeconds(40)) Then Throw New TimeoutException()
        End Using
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Public Shared ReadOnly Property Forms As TermsManager.My.MyProject.MyForms
        Get
            Return TermsManager.My.MyProject.Forms
        End Get
    End Property

    Public Shared ReadOnly Property Settings As TermsManager.My.MySettings
        Get
            Return TermsManager.My.Settings
        End Get
    End Property

    Public Shared Function TempFile(name As String) As String
        Return Path.Combine(Home, Guid.NewGuid().ToString("N") & "-" & name)
    End Function

    ''' <summary>Processes window messages until the condition holds or a few seconds pass.</summary>
    Public Shared Function PumpUntil(condition As Func(Of Boolean), Optional seconds As Integer = 5) As Boolean
        Dim limit = DateTime.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Thread.Sleep(10)
        Loop While DateTime.Now < limit
        Return False
    End Function

    ''' <summary>Starts the program's main window afresh on the glossary named by termList.</summary>
    Public Shared Function Start(Optional termList As String = "") As FormMain
        PumpUntil(Function() False, 0)
        Forms.FormMain = Nothing
        Settings.TermList = termList
        Forms.FormMain.Show()
        Application.DoEvents()
        Return Forms.FormMain
    End Function

    Public Shared Sub ClearHistory()
        For i = 1 To 10
            Settings("OpenHistory" & i) = ""
        Next
    End Sub

    ''' <summary>The terms the list shows, in order of their text.</summary>
    Public Shared Function Rows(main As FormMain) As String()
        Return main.ListTerm.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(t) t).ToArray()
    End Function

    ''' <summary>Writes a glossary file through the program's own save.</summary>
    Public Shared Function Glossary(ParamArray terms As TermDAO()) As String
        Dim file = TempFile("glossary.xml")
        Dim map As New Hashtable
        For Each t In terms
            map.Add(t.TERM, t)
        Next
        Settings.TermList = file
        comFunction.SaveToXML(map)
        Return file
    End Function

    Public Shared Function Term(name As String, Optional description As String = "", Optional status As String = "", Optional group As String = "", Optional ruby As String = "") As TermDAO
        Return New TermDAO With {.TERM = name, .DESCRIPTION = description, .STATUS = status, .Group = group, .RUBY = ruby}
    End Function

    ''' <summary>Once a form that matches is shown, hands it to answer.</summary>
    Public Shared Sub WhenShown(match As Func(Of Form, Boolean), answer As Action(Of Form))
        Dim poll As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler poll.Tick, Sub()
                                  Dim shown = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso match(f))
                                  If shown Is Nothing Then Return
                                  poll.Stop()
                                  poll.Dispose()
                                  answer(shown)
                              End Sub
        poll.Start()
    End Sub

    Public Shared Sub WhenShown(form As Form, answer As Action(Of Form))
        WhenShown(Function(f) f Is form, answer)
    End Sub

    ''' <summary>Answers the next file dialog with a path, as a user typing it and pressing Save or Open.</summary>
    Public Shared Sub AnswerFileDialog(file As String)
        WhenShown(Function(f) f.GetType().Name = "DialogForm",
                  Sub(f)
                      Dim nameBox = Controls(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                      nameBox.Text = file
                      DirectCast(f.AcceptButton, Button).PerformClick()
                  End Sub)
    End Sub

    ''' <summary>Answers the next message box with the button of that text; the result tells whether one came.</summary>
    Public Shared Function AnswerMessage(buttonText As String) As Func(Of Boolean)
        Dim came = False
        WhenShown(Function(f) f.GetType().Name.Contains("MessageBox"),
                  Sub(f)
                      came = True
                      Controls(f).OfType(Of Button)().First(Function(b) b.Text = buttonText).PerformClick()
                  End Sub)
        Return Function() came
    End Function

    Public Shared Function Controls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    ''' <summary>Raises an event of a control as a click would, through its protected On... method.</summary>
    Public Shared Sub Raise(target As Control, method As String, args As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

End Class

''' <summary>
''' Edits a single term in a dialog. InputToTermDao reads the input controls into a new TermDAO, and
''' both the OK button and the preview tab use it. On OK, the term is added to FormMain.termMap when
''' isNew is True, but a term key that is already present is refused. Otherwise OK replaces the
''' existing entry. When cLoop is checked, the text fields are cleared and the dialog stays open for
''' the next entry. Buttons wrap the description's selection in HTML tags, and the second tab
''' renders the current input through comFunction.createTempHtml.
''' </summary>
Public Class FormDetail
    ''' <summary>
    ''' Set this before the form loads, because Load uses it to choose the focused control and OK
    ''' uses it to choose between adding and replacing.
    ''' </summary>
    Public isNew As Boolean = True

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim term As TermDAO = InputToTermDao()
        If isNew Then
            '重複チェック
            If FormMain.termMap.ContainsKey(term.TERM) Then
                labelTop.Text = "この用語は登録済みです。"
                labelTop.ForeColor = Color.Red
                txtTerm.BackColor = Color.Pink
                Return
            Else
                FormMain.termMap.Add(term.TERM, term)
            End If
        Else
            ' In edit mode, a term key that matches no entry stores nothing, yet the dialog still
            ' closes with OK.
            If FormMain.termMap.ContainsKey(term.TERM) Then
                FormMain.termMap(term.TERM) = term
            End If
        End If


        ' Loop mode keeps Group and status, so consecutive entries share them, and it returns to
        ' the first tab with a blank preview.
        If cLoop.Checked Then
            txtTerm.Text = ""
            txtRuby.Text = ""
            txtDescription.Text = ""

            htmlPreview.Navigate(New Uri("about:blank"))
            TabControl1.SelectedIndex = 0
            Return
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Function InputToTermDao() As TermDAO
        Dim term As New TermDAO
        term.TERM = txtTerm.Text
        term.RUBY = txtRuby.Text
        term.Group = TxtGroup.Text
        term.DESCRIPTION = txtDescription.Text
        ' If no status radio button is checked, STATUS keeps the TermDAO default.
        If rFix.Checked Then
            term.STATUS = TermDAO.STATUS_FIX
        ElseIf rPending.Checked Then
            term.STATUS = TermDAO.STATUS_PENDING
        ElseIf rTODO.Checked Then
            term.STATUS = TermDAO.STATUS_TODO
        End If
        Return term
    End Function

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If (TabControl1.SelectedIndex = 1) Then
            ' The preview is built from the current input, so it shows unsaved edits.
            Dim previewUri As String = comFunction.createTempHtml(InputToTermDao())
            htmlPreview.Navigate(New Uri(previewUri))
        End If


    End Sub

    Private Sub cRuby_CheckedChanged(sender As Object, e As EventArgs) Handles cRuby.CheckedChanged
        txtRuby.Enabled = Not cRuby.Checked
    End Sub

    Private Sub txtTerm_Leave(sender As Object, e As EventArgs) Handles txtTerm.Leave
        ' While cRuby is checked, the ruby box is disabled and copies the term each time focus
        ' leaves txtTerm.
        If cRuby.Checked Then
            txtRuby.Text = txtTerm.Text
        End If
    End Sub

    Private Sub FormDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If isNew Then
            Me.ActiveControl = txtTerm
        Else
            Me.ActiveControl = txtDescription
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        AddTag(txtDescription, "<b>", "</b>")
    End Sub

    Private Sub AddTag(txtbox As TextBox, tag1 As String, tag2 As String)

        Dim start_point As Integer, length As Integer
        Dim left_str As String, center_str As String, right_str As String

        ' SelectionStart is zero-based and Mid$ is one-based, so 1 is added. For example, with
        ' "abcde" and "cd" selected, start is 3 and length is 2, giving "ab", "cd" and "e", which
        ' becomes "ab<b>cd</b>e".
        start_point = txtbox.SelectionStart + 1     '開始位置
        length = txtbox.SelectionLength         '選択長
        left_str = Mid$(txtbox.Text, 1, start_point - 1)            '開始位置以前の文字列
        center_str = Mid$(txtbox.Text, start_point, length)         '選択範囲の文字列
        right_str = Mid$(txtbox.Text, start_point + length)         '選択範囲以降の文字列

        '全体を組み立て
        txtbox.Text = left_str & tag1 & center_str & tag2 & right_str

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The empty opening tag means <br> goes after the selection, or at the caret when nothing
        ' is selected.
        AddTag(txtDescription, "", "<br>")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim input As String = InputBox("埋め込むURLを入力してください。", "URLの埋め込み", "http://")

        ' InputBox returns "" on Cancel, so both Cancel and blank input insert nothing.
        If input = "" Then Return

        AddTag(txtDescription, "<iframe src='" + input + "' width='800' height='400'>対応してる？", "</iframe>")

    End Sub
End Class

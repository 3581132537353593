''' <summary>The rules, branches and error paths that the jobs rest on.</summary>
Public Class RuleTests

    ''' <summary>
    ''' Registers the answer for the default FormDetail instance before the caller clicks, because
    ''' the click blocks until the modal form closes. The same instance is returned.
    ''' </summary>
    Private Shared Function AnswerDetail(answer As Action(Of FormDetail)) As FormDetail
        Dim detail = Ui.Forms.FormDetail
        Ui.WhenShown(detail, Sub(f) answer(detail))
        Return detail
    End Function

    <Fact>
    Public Sub Detail_refuses_a_term_already_there_in_red()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Ui.Glossary(Ui.Term("Alpha", "kept")))
                   ' The values are copied inside the callback while the dialog is up. After OK on
                   ' a duplicate, the form must stay visible with a red message, so Cancel is
                   ' needed to close it and let btnAdd return. The stored description staying
                   ' "kept" shows the duplicate changed nothing.
                   Dim message = "", shownColor = Drawing.Color.Empty, stillOpen = False
                   AnswerDetail(Sub(d)
                                    d.txtTerm.Text = "Alpha"
                                    d.txtDescription.Text = "other"
                                    d.OK_Button.PerformClick()
                                    message = d.labelTop.Text
                                    shownColor = d.labelTop.ForeColor
                                    stillOpen = d.Visible
                                    d.Cancel_Button.PerformClick()
                                End Sub)
                   main.btnAdd.PerformClick()

                   Assert.Equal("この用語は登録済みです。", message)
                   Assert.Equal(Drawing.Color.Red, shownColor)
                   Assert.True(stillOpen)
                   Assert.Equal("kept", DirectCast(main.termMap("Alpha"), TermDAO).DESCRIPTION)
               End Sub)
    End Sub

    <Fact>
    Public Sub Detail_registers_several_terms_in_a_row_keeping_the_group()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Ui.Glossary())
                   Dim clearedTerm = "x", keptGroup = ""
                   ' For a new term cLoop starts checked. OK therefore registers the term and
                   ' keeps the dialog open, with the term box emptied and the group kept. Cancel
                   ' ends the loop.
                   AnswerDetail(Sub(d)
                                    d.txtTerm.Text = "One"
                                    d.TxtGroup.Text = "g"
                                    d.OK_Button.PerformClick()
                                    clearedTerm = d.txtTerm.Text
                                    keptGroup = d.TxtGroup.Text
                                    d.txtTerm.Text = "Two"
                                    d.OK_Button.PerformClick()
                                    d.Cancel_Button.PerformClick()
                                End Sub)
                   main.btnAdd.PerformClick()

                   Assert.Equal("", clearedTerm)
                   Assert.Equal("g", keptGroup)
                   Assert.Equal({"One", "Two"}, main.termMap.Keys.Cast(Of String)().OrderBy(Function(k) k).ToArray())
                   Assert.Equal(2, main.ListTerm.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub Detail_tag_buttons_wrap_the_selection_and_preview_writes_the_page()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Ui.Glossary())
                   Dim text = "", preview = ""
                   ' Button1 opens a prompt titled URLの埋め込み, modal inside the detail dialog's own
                   ' loop. This second timer answers it with the URL through its first text box
                   ' and its accept button.
                   Ui.WhenShown(Function(f) f.Text = "URLの埋め込み",
                                Sub(f)
                                    Ui.Controls(f).OfType(Of TextBox)().First().Text = "http://example.test/"
                                    DirectCast(f.AcceptButton, Button).PerformClick()
                                End Sub)
                   AnswerDetail(Sub(d)
                                    d.txtTerm.Text = "Term"
                                    d.txtDescription.Text = "abcdef"
                                    ' Trace: in "abcdef", selecting (2,2) takes "cd", which
                                    ' Button2 wraps to give ab<b>cd</b>ef. Button3 at the end adds
                                    ' <br>. Button1 at position 0 puts the iframe in front, giving
                                    ' the asserted text.
                                    d.txtDescription.Select(2, 2)
                                    d.Button2.PerformClick()
                                    d.txtDescription.Select(d.txtDescription.TextLength, 0)
                                    d.Button3.PerformClick()
                                    d.txtDescription.Select(0, 0)
                                    d.Button1.PerformClick()
                                    text = d.txtDescription.Text
                                    ' Switching to the second tab has the form write its preview
                                    ' to temp.$$$, which is read before Cancel closes the dialog.
                                    d.TabControl1.SelectedIndex = 1
                                    preview = IO.File.ReadAllText(Application.LocalUserAppDataPath & "\temp.$$$")
                                    d.Cancel_Button.PerformClick()
                                End Sub)
                   main.btnAdd.PerformClick()

                   Assert.Equal("<iframe src='http://example.test/' width='800' height='400'>対応してる？</iframe>ab<b>cd</b>ef<br>", text)
                   Assert.Contains("用語：<b>Term</b>", preview)
                   Assert.Contains("ab<b>cd</b>ef<br>", preview)
               End Sub)
    End Sub

    <Fact>
    Public Sub Detail_loop_option_is_usable_again_for_a_new_term_after_an_edit()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Ui.Glossary(Ui.Term("Alpha")))
                   Dim lockedForEdit = True, usableForNew = False
                   ' This first answer meets the edit dialog from btnMod, since it is registered
                   ' before that click, and the second meets the add dialog. cLoop is disabled
                   ' while editing and must be enabled and checked again for a new term.
                   AnswerDetail(Sub(d)
                                    lockedForEdit = Not d.cLoop.Enabled
                                    d.Cancel_Button.PerformClick()
                                End Sub)
                   main.ListTerm.FindItemWithText("Alpha").Selected = True
                   main.btnMod.PerformClick()
                   AnswerDetail(Sub(d)
                                    usableForNew = d.cLoop.Enabled AndAlso d.cLoop.Checked
                                    d.Cancel_Button.PerformClick()
                                End Sub)
                   main.btnAdd.PerformClick()

                   Assert.True(lockedForEdit)
                   Assert.True(usableForNew)
               End Sub)
    End Sub

    <Fact>
    Public Sub Opening_files_in_one_run_fills_the_history_slots_in_order()
        Ui.Run(Sub()
                   Dim files = {Ui.Glossary(Ui.Term("A")), Ui.Glossary(Ui.Term("B")), Ui.Glossary(Ui.Term("C"))}
                   Ui.ClearHistory()
                   Dim main = Ui.Start(Ui.Glossary())
                   ' With an emptied history, A, B and C land in slots 1 to 3 in the order they
                   ' are opened, and slot 4 stays empty. The empty glossary open at start is not
                   ' recorded, and listOpenHistory keeps the same order.
                   For Each file In files
                       Ui.AnswerFileDialog(file)
                       main.開くToolStripMenuItem.PerformClick()
                   Next

                   Assert.Equal(files, {Ui.Settings.OpenHistory1, Ui.Settings.OpenHistory2, Ui.Settings.OpenHistory3})
                   Assert.Equal("", Ui.Settings.OpenHistory4)
                   Assert.Equal(files, main.listOpenHistory.Cast(Of String)().ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub Status_filter_takes_any_checked_status_and_all_three_show_every_term()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Ui.Glossary(Ui.Term("Fix", status:=TermDAO.STATUS_FIX),
                                                   Ui.Term("Pending", status:=TermDAO.STATUS_PENDING),
                                                   Ui.Term("Todo", status:=TermDAO.STATUS_TODO),
                                                   Ui.Term("None")))

                   ' A term matches if its status is any checked one. With all three boxes
                   ' checked, every term shows, including None with an empty status.
                   main.cFix.Checked = True
                   main.cTODO.Checked = True
                   Assert.Equal({"Fix", "Todo"}, Ui.Rows(main))
                   main.cPending.Checked = True
                   Assert.Equal({"Fix", "None", "Pending", "Todo"}, Ui.Rows(main))
               End Sub)
    End Sub

    <Fact>
    Public Sub Xml_round_trip_keeps_tags_spaces_and_empty_descriptions()
        Ui.Run(Sub()
                   ' Term's arguments are name, description, status, group and ruby. In the stored
                   ' text the description's <, > and space become &lt;, &gt; and &nbsp;, which are
                   ' then XML-escaped once more. An empty description is written as the
                   ' @_@@none@@_@ marker, and loading undoes both.
                   Dim file = Ui.Glossary(Ui.Term("Tagged", "<b>a b</b>", TermDAO.STATUS_TODO, "g", "r"), Ui.Term("Empty"))
                   Dim stored = IO.File.ReadAllText(file)
                   Assert.Contains("&amp;lt;b&amp;gt;a&amp;nbsp;b", stored)
                   Assert.Contains("@_@@none@@_@", stored)

                   Dim map As New Hashtable
                   ' LoadFromXML fills the given map and returns the path held in TermList, which
                   ' Glossary set to this file.
                   Assert.Equal(file, comFunction.LoadFromXML(map))
                   Dim tagged As TermDAO = map("Tagged")
                   Assert.Equal("<b>a b</b>", tagged.DESCRIPTION)
                   Assert.Equal({"r", "g", TermDAO.STATUS_TODO}, {tagged.RUBY, tagged.Group, tagged.STATUS})
                   Assert.Equal("", DirectCast(map("Empty"), TermDAO).DESCRIPTION)
               End Sub)
    End Sub

    <Fact>
    Public Sub Loading_refuses_a_file_with_a_repeated_term_and_a_missing_file_gives_an_empty_list()
        Ui.Run(Sub()
                   Dim file = Ui.TempFile("repeated.xml")
                   ' The file is written by hand and lists A twice. Loading it must show a
                   ' message, leave the map empty and clear TermList. Saving then asks for a new
                   ' path, and the refused file must stay exactly as written.
                   Dim text = "<termMap><Term>A</Term><Description>1</Description><Term>A</Term><Description>2</Description><Term>B</Term><Description>3</Description></termMap>"
                   IO.File.WriteAllText(file, text)
                   Dim told = Ui.AnswerMessage("OK")
                   Dim main = Ui.Start(file)
                   Assert.True(told())
                   Assert.Equal(0, main.termMap.Count)
                   Assert.Equal("", Ui.Settings.TermList)
                   main.termMap.Add("C", Ui.Term("C"))
                   Ui.AnswerFileDialog(Ui.TempFile("other.xml"))
                   main.btnSave.PerformClick()
                   Assert.Equal(text, IO.File.ReadAllText(file))

                   Dim map As New Hashtable
                   ' A file that does not exist loads as an empty map and leaves TermList pointing
                   ' at it.
                   Dim missing = Ui.TempFile("missing.xml")
                   Ui.Settings.TermList = missing
                   Assert.Equal(missing, comFunction.LoadFromXML(map))
                   Assert.Equal(0, map.Count)
                   Assert.Equal(missing, Ui.Settings.TermList)
               End Sub)
    End Sub

    <Fact>
    Public Sub Description_page_wraps_text_but_keeps_a_whole_html_page()
        Ui.Run(Sub()
                   ' page converts the returned path with CStr and reads that file back.
                   Dim page = Function(t As TermDAO) IO.File.ReadAllText(CStr(comFunction.createTempHtml(t)))

                   Assert.Equal("<HTML><body>raw</body></HTML>", page(Ui.Term("Raw", "<HTML><body>raw</body></HTML>")))
                   Dim wrapped = page(Ui.Term("Todo", "<html>x</html>", TermDAO.STATUS_TODO))
                   Assert.StartsWith("<html><head>", wrapped)
                   Assert.Contains("(この用語はTODOが含まれています)", wrapped)
                   Assert.Contains("用語：<b>Word</b>(よみ)<br>", page(Ui.Term("Word", "d", ruby:="よみ")))
                   Dim same = page(Ui.Term("Same", "", ruby:="Same"))
                   Assert.Contains("用語：<b>Same</b><br>", same)
                   Assert.Contains("<i>未登録</i>", same)
               End Sub)
    End Sub

End Class

''' <summary>One test for each job the program offers, through its own forms and handlers.</summary>
Public Class JobTests

    ''' <summary>
    ''' Reads the page that the program writes to temp.$$$ under the per-user app data folder when
    ''' it shows a term, so each call sees the page for the term shown last.
    ''' </summary>
    Private Shared Function TempHtml() As String
        Return File.ReadAllText(Application.LocalUserAppDataPath & "\temp.$$$")
    End Function

    ''' <summary>
    ''' ListView.FindItemWithText matches the first row whose text starts with the given text, so a
    ''' term that is a prefix of a longer one picks the earlier row. If no row matches it returns
    ''' Nothing and the assignment throws, which fails the test. Setting Selected raises no click,
    ''' so callers click or raise OnClick themselves.
    ''' </summary>
    Private Shared Sub SelectRow(main As FormMain, text As String)
        main.ListTerm.FindItemWithText(text).Selected = True
    End Sub

    <Fact>
    Public Sub Start_reopens_the_glossary_and_keeps_settings()
        Ui.Run(Sub()
                   Dim file = Ui.Glossary(Ui.Term("Alpha", "a"), Ui.Term("Beta", "b"))
                   ' Deleting every stored user.config under the temporary home and then reloading
                   ' drops the values saved by earlier tests, so this run starts from the
                   ' settings' defaults.
                   For Each old In Directory.GetFiles(Ui.Home, "user.config", SearchOption.AllDirectories)
                       IO.File.Delete(old)
                   Next
                   Ui.Settings.Reload()

                   ' Start drops the default FormMain instance, sets TermList and shows a new
                   ' window, so the window loads the glossary file just written.
                   Dim main = Ui.Start(file)

                   Assert.Equal(2, main.ListTerm.Items.Count)
                   Assert.Equal("2件", main.lblCount.Text)
                   Assert.Equal(file, main.lblPath.Text)
                   ' Reload rereads the stored settings, so these two asserts pass only if the
                   ' values were written to disk by the time Start returned. AutoSave reading back
                   ' as "1" rests on the SettingsSaving handler that sets each value again before
                   ' saving.
                   Ui.Settings.Reload()
                   Assert.Equal(file, Ui.Settings.TermList)
                   Assert.Equal("1", Ui.Settings.AutoSave)
               End Sub)
    End Sub

    <Fact>
    Public Sub New_glossary_saves_the_current_one_and_binds_an_empty_list()
        Ui.Run(Sub()
                   Dim oldFile = Ui.Glossary(Ui.Term("Alpha"))
                   Dim main = Ui.Start(oldFile)
                   ' The term goes only into the in-memory map, not into the file, so finding it
                   ' in the old file later shows that btnNew saved the current glossary before
                   ' switching.
                   main.termMap.Add("Unsaved", Ui.Term("Unsaved"))
                   Dim newFile = Ui.TempFile("new.xml")

                   ' The answer is registered before the click because PerformClick does not
                   ' return until the modal file dialog closes. The polling timer keeps ticking
                   ' inside that dialog's message loop and fills in the path.
                   Ui.AnswerFileDialog(newFile)
                   main.btnNew.PerformClick()

                   Assert.Contains("<Term>Unsaved</Term>", File.ReadAllText(oldFile))
                   Assert.Equal(0, main.termMap.Count)
                   Assert.Equal(newFile, Ui.Settings.TermList)
                   Assert.Equal(newFile, main.lblPath.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Open_saves_the_current_glossary_loads_the_chosen_one_and_records_it()
        Ui.Run(Sub()
                   Dim first = Ui.Glossary(Ui.Term("Alpha"))
                   Dim second = Ui.Glossary(Ui.Term("Beta"))
                   ' Emptying every history slot first makes the opened file land in slot 1, which
                   ' the asserts on OpenHistory1 and menuOpenHis1 depend on.
                   Ui.ClearHistory()
                   Dim main = Ui.Start(first)
                   main.termMap.Add("Unsaved", Ui.Term("Unsaved"))

                   Ui.AnswerFileDialog(second)
                   main.開くToolStripMenuItem.PerformClick()

                   Assert.Contains("<Term>Unsaved</Term>", File.ReadAllText(first))
                   ' Only Beta is left in the map, so the unsaved term was written out and not
                   ' carried into the newly opened glossary.
                   Assert.Equal({"Beta"}, main.termMap.Keys.Cast(Of String)().ToArray())
                   Assert.Equal(second, Ui.Settings.TermList)
                   Assert.Equal(second, Ui.Settings.OpenHistory1)
                   Assert.Equal(second, main.menuOpenHis1.Text)
                   Assert.True(main.menuOpenHis1.Available)
               End Sub)
    End Sub

    <Fact>
    Public Sub Reopen_from_the_history_menu_and_the_hidden_drop_down()
        Ui.Run(Sub()
                   Dim first = Ui.Glossary(Ui.Term("Alpha"))
                   Dim second = Ui.Glossary(Ui.Term("Beta"))
                   Ui.ClearHistory()
                   ' The history is stored before Start, so the entries clicked below already
                   ' point at these two files when the window comes up.
                   Ui.Settings.OpenHistory1 = first
                   Ui.Settings.OpenHistory2 = second
                   Dim main = Ui.Start(first)

                   main.menuOpenHis2.PerformClick()
                   Assert.True(main.termMap.ContainsKey("Beta"))
                   Assert.Equal(second, main.lblPath.Text)

                   ' The second route reopens slot 1, and the path label switching back to the
                   ' first file shows that it was loaded.
                   main.btnOpenHis1.PerformClick()
                   Assert.True(main.termMap.ContainsKey("Alpha"))
                   Assert.Equal(first, main.lblPath.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Save_asks_for_a_file_when_there_is_none_and_writes_the_glossary()
        Ui.Run(Sub()
                   ' An empty TermList leaves no current file, so btnSave has to ask for one with
                   ' the file dialog answered below.
                   Dim main = Ui.Start("")
                   main.termMap.Add("Alpha", Ui.Term("Alpha", "text"))
                   Dim file = Ui.TempFile("saved.xml")

                   Ui.AnswerFileDialog(file)
                   main.btnSave.PerformClick()

                   Assert.Contains("<Term>Alpha</Term>", IO.File.ReadAllText(file))
                   Assert.Equal(file, Ui.Settings.TermList)
                   Assert.Equal(file, main.lblPath.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Add_term_copies_the_reading_and_saves_at_once()
        Ui.Run(Sub()
                   Dim file = Ui.Glossary(Ui.Term("Alpha", group:="g1"))
                   Dim main = Ui.Start(file)
                   ' AutoSave is turned on only after Start, so the final assert on the file shows
                   ' that the add was written without pressing Save.
                   Ui.Settings.AutoSave = "1"
                   Dim detail = Ui.Forms.FormDetail
                   Dim groups As String() = Nothing

                   ' The answer runs inside FormDetail's modal loop. The group suggestions are
                   ' read first, when the dialog opens, and should hold g1 from the existing term.
                   ' Raising OnLeave stands in for the user leaving the term box, after which RUBY
                   ' is expected to equal the term. Unchecking cLoop lets OK close the dialog;
                   ' left checked, OK keeps the dialog open for another term and btnAdd would not
                   ' return.
                   Ui.WhenShown(detail, Sub(f)
                                            groups = detail.TxtGroup.AutoCompleteCustomSource.Cast(Of String)().ToArray()
                                            detail.txtTerm.Text = "Beta"
                                            Ui.Raise(detail.txtTerm, "OnLeave", EventArgs.Empty)
                                            detail.TxtGroup.Text = "g1"
                                            detail.txtDescription.Text = "about"
                                            detail.rFix.Checked = True
                                            detail.cLoop.Checked = False
                                            detail.OK_Button.PerformClick()
                                        End Sub)
                   main.btnAdd.PerformClick()

                   Assert.Contains("g1", groups)
                   ' termMap is a Hashtable keyed by the term text, so the lookup returns Object,
                   ' which is converted to TermDAO here.
                   Dim added As TermDAO = main.termMap("Beta")
                   Assert.Equal("Beta", added.RUBY)
                   Assert.Equal(TermDAO.STATUS_FIX, added.STATUS)
                   Assert.Equal(2, main.ListTerm.Items.Count)
                   Assert.Contains("<Term>Beta</Term>", IO.File.ReadAllText(file))
               End Sub)
    End Sub

    <Fact>
    Public Sub Edit_term_replaces_it_and_saves()
        Ui.Run(Sub()
                   Dim file = Ui.Glossary(Ui.Term("Alpha", "old"))
                   Dim main = Ui.Start(file)
                   Ui.Settings.AutoSave = "1"
                   Dim detail = Ui.Forms.FormDetail
                   ' Both values are captured inside the callback, while the dialog is still open,
                   ' and they are checked after btnMod returns.
                   Dim termEditable = True, shownText = ""

                   Ui.WhenShown(detail, Sub(f)
                                            termEditable = detail.txtTerm.Enabled
                                            shownText = detail.txtDescription.Text
                                            detail.txtDescription.Text = "new"
                                            detail.rTODO.Checked = True
                                            detail.OK_Button.PerformClick()
                                        End Sub)
                   ' btnMod edits the selected row, so Alpha is selected first. The disabled term
                   ' box keeps the map key from changing during an edit. The shown text "old"
                   ' proves the dialog was filled from the selected term.
                   SelectRow(main, "Alpha")
                   main.btnMod.PerformClick()

                   Assert.False(termEditable)
                   Assert.Equal("old", shownText)
                   Dim edited As TermDAO = main.termMap("Alpha")
                   Assert.Equal("new", edited.DESCRIPTION)
                   Assert.Equal(TermDAO.STATUS_TODO, edited.STATUS)
                   Assert.Contains("<Description>new</Description>", IO.File.ReadAllText(file))
               End Sub)
    End Sub

    <Fact>
    Public Sub Delete_term_after_OK_and_keep_it_after_Cancel()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Ui.Glossary(Ui.Term("Alpha"), Ui.Term("Beta")))

                   SelectRow(main, "Alpha")
                   ' AnswerMessage returns a probe that turns true once a message box was
                   ' answered, so asked() shows the confirmation really appeared. Cancel must
                   ' leave the term in place.
                   Dim asked = Ui.AnswerMessage("Cancel")
                   main.btnDel.PerformClick()
                   Assert.True(asked())
                   Assert.True(main.termMap.ContainsKey("Alpha"))

                   ' The row is selected again rather than relying on the selection surviving the
                   ' cancelled delete.
                   SelectRow(main, "Alpha")
                   Ui.AnswerMessage("OK")
                   main.btnDel.PerformClick()
                   Assert.False(main.termMap.ContainsKey("Alpha"))
                   Assert.Equal(1, main.ListTerm.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub Show_term_writes_its_page_and_lists_related_terms()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Ui.Glossary(Ui.Term("Alpha", "see Beta"), Ui.Term("Beta", "about Alpha", TermDAO.STATUS_PENDING)))

                   SelectRow(main, "Beta")
                   ' Selecting in code raises no click, so OnClick is invoked through reflection
                   ' to make the program show the term. The pending status adds the 書きかけ note to
                   ' the page.
                   Ui.Raise(main.ListTerm, "OnClick", EventArgs.Empty)
                   Assert.Contains("用語：<b>Beta</b>", TempHtml())
                   Assert.Contains("(この用語は書きかけです)", TempHtml())
                   Assert.True(main.btnMod.Enabled)
                   ' The related list is waited for by pumping messages for up to five seconds
                   ' until it holds exactly Alpha. Each of the two descriptions names the other
                   ' term.
                   Assert.True(Ui.PumpUntil(Function() main.ListRelation.Items.Contains("Alpha") AndAlso main.ListRelation.Items.Count = 1))

                   main.ListRelation.SelectedItem = "Alpha"
                   ' Clicking a related term shows its page and moves the main list's selection to
                   ' that term.
                   Ui.Raise(main.ListRelation, "OnClick", EventArgs.Empty)
                   Assert.Contains("用語：<b>Alpha</b>", TempHtml())
                   Assert.Equal("Alpha", main.ListTerm.SelectedItems(0).Text)
                   Assert.True(Ui.PumpUntil(Function() main.ListRelation.Items.Contains("Beta")))

                   ' Alpha and then Beta are clicked straight after each other. A full second of
                   ' pumping with a never-true condition lets any late work from the first click
                   ' finish. The related list must still hold only Beta's relation, Alpha, with
                   ' nothing from the Alpha click mixed in.
                   Ui.Raise(main.ListTerm, "OnClick", EventArgs.Empty)
                   SelectRow(main, "Beta")
                   Ui.Raise(main.ListTerm, "OnClick", EventArgs.Empty)
                   Ui.PumpUntil(Function() False, 1)
                   Assert.Equal({"Alpha"}, main.ListRelation.Items.Cast(Of String)().ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub Filter_by_text_in_any_width_and_kana_and_by_status()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Ui.Glossary(Ui.Term("Alpha", ruby:="あるふぁ", group:="ギリシャ", status:=TermDAO.STATUS_FIX),
                                                   Ui.Term("Beta", ruby:="べーた", status:=TermDAO.STATUS_PENDING),
                                                   Ui.Term("Gamma")))

                   ' Full-width "ａＬ" matching "Alpha" shows that character width and letter case
                   ' are ignored. Katakana "ベ" matches the hiragana reading べーた, and hiragana ぎりしゃ
                   ' matches the katakana group ギリシャ. Each box is cleared before the next is set,
                   ' so only one filter applies at a time. Rows sorts the texts, so the list's own
                   ' order does not matter.
                   main.TextFilterTerm.Text = "ａＬ"
                   Assert.Equal({"Alpha"}, Ui.Rows(main))
                   main.TextFilterTerm.Text = ""
                   main.TextFilterRuby.Text = "ベ"
                   Assert.Equal({"Beta"}, Ui.Rows(main))
                   main.TextFilterRuby.Text = ""
                   main.TextFilterGroup.Text = "ぎりしゃ"
                   Assert.Equal({"Alpha"}, Ui.Rows(main))
                   main.TextFilterGroup.Text = ""
                   ' Checking only cPending leaves the pending term. Clearing it brings back all
                   ' three terms, including Gamma with an empty status.
                   main.cPending.Checked = True
                   Assert.Equal({"Beta"}, Ui.Rows(main))
                   main.cPending.Checked = False
                   Assert.Equal({"Alpha", "Beta", "Gamma"}, Ui.Rows(main))
               End Sub)
    End Sub

    <Fact>
    Public Sub Sort_by_a_column_header_with_one_marker()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Ui.Glossary(Ui.Term("Alpha", ruby:="z"), Ui.Term("Beta", ruby:="a")))

                   ' After two clicks on the reading column, ▼ sits on that header and Beta,
                   ' reading "a", comes before Alpha, reading "z". Filtering afterwards must still
                   ' show both rows, since both contain "a".
                   Ui.Raise(main.ListTerm, "OnColumnClick", New ColumnClickEventArgs(1))
                   Ui.Raise(main.ListTerm, "OnColumnClick", New ColumnClickEventArgs(1))
                   Assert.Equal("よみかた▼", main.ListTerm.Columns(1).Text)
                   Assert.Equal("Beta", main.ListTerm.Items(0).Text)
                   main.TextFilterTerm.Text = "a"
                   Assert.Equal(2, main.ListTerm.Items.Count)

                   ' Clicking the term column moves the single ▼ there, gives the reading header
                   ' its plain text back and orders Alpha before Beta.
                   Ui.Raise(main.ListTerm, "OnColumnClick", New ColumnClickEventArgs(0))
                   Assert.Equal("よみかた", main.ListTerm.Columns(1).Text)
                   Assert.Equal("用語▼", main.ListTerm.Columns(0).Text)
                   Assert.Equal("Alpha", main.ListTerm.Items(0).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Export_writes_one_HTML_page_or_only_a_message_when_empty()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Ui.Glossary(Ui.Term("Alpha", "text")))
                   Dim page = Ui.TempFile("用語集.html")
                   ' The export's file dialog is answered with a path ending in 用語集.html. The page
                   ' is expected to link each term by an anchor and to hold a form whose id is the
                   ' term.
                   Ui.AnswerFileDialog(page)
                   main.btnHTML.PerformClick()
                   Dim html = File.ReadAllText(page)
                   Assert.Contains("<a href='#Alpha'>Alpha</a>", html)
                   Assert.Contains("<form id='Alpha'>", html)
                   Assert.Contains("-用語集</h1>", html)

                   ' Start drops the previous default FormMain, so this is a fresh window on an
                   ' empty glossary. Only a message box is answered here, so a file dialog
                   ' appearing instead would block until Ui.Run times out.
                   main = Ui.Start(Ui.Glossary())
                   Dim told = Ui.AnswerMessage("OK")
                   main.btnHTML.PerformClick()
                   Assert.True(told())
               End Sub)
    End Sub

    <Fact>
    Public Sub Settings_turn_off_auto_save_and_clear_the_open_history()
        Ui.Run(Sub()
                   Dim file = Ui.Glossary(Ui.Term("Alpha"))
                   Ui.ClearHistory()
                   Ui.Settings.OpenHistory1 = file
                   Ui.Settings.AutoSave = "1"
                   Dim main = Ui.Start(file)
                   Dim dialog = Ui.Forms.Dialog_Setting
                   Dim shownChecked = False

                   ' chkAutoSave must appear checked because AutoSave was "1" before Start.
                   ' Unchecking it and pressing Button1 stores "0". Checking chkOpenHistory
                   ' empties the stored slots and the in-memory list, and hides menuOpenHis1.
                   Ui.WhenShown(dialog, Sub(f)
                                            shownChecked = dialog.chkAutoSave.Checked
                                            dialog.chkAutoSave.Checked = False
                                            dialog.chkOpenHistory.Checked = True
                                            dialog.Button1.PerformClick()
                                        End Sub)
                   main.btnSetting.PerformClick()

                   Assert.True(shownChecked)
                   Assert.Equal("0", Ui.Settings.AutoSave)
                   Assert.Equal("", Ui.Settings.OpenHistory1)
                   Assert.Equal(0, main.listOpenHistory.Count)
                   Assert.False(main.menuOpenHis1.Available)
               End Sub)
    End Sub

    <Fact>
    Public Sub Version_information_shows_the_version_setting()
        Ui.Run(Sub()
                   Dim main = Ui.Start("")
                   Dim about = Ui.Forms.FormAbout
                   Dim shown = ""
                   ' FormAbout_Load fills the label from My.Settings.Version, so this test passes
                   ' only while that setting contains 1.00.
                   Ui.WhenShown(about, Sub(f)
                                           shown = about.lblVersion.Text
                                           about.OK_Button.PerformClick()
                                       End Sub)
                   main.btnVersion.PerformClick()
                   Assert.Contains("1.00", shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub Clipboard_lines_become_terms_only_while_the_dialog_is_open()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Ui.Glossary(Ui.Term("Alpha", "a")))
                   Dim dialog = Ui.Forms.Dialog_Clipboard
                   Dim status = ""

                   Ui.WhenShown(dialog, Sub(f)
                                            ' The clipboard is set from inside the dialog's modal
                                            ' loop, and the change is not handled at once, so the
                                            ' test pumps until the status names Delta, the last
                                            ' line. The four lines are Gamma, one full-width
                                            ' space, the existing Alpha and Delta. Only Gamma and
                                            ' Delta may be added: the blank line is skipped and
                                            ' Alpha keeps its description "a".
                                            Clipboard.SetText("Gamma" & vbCrLf & "　" & vbCrLf & "Alpha" & vbCrLf & "Delta")
                                            Ui.PumpUntil(Function() dialog.lblStatus.Text.Contains("Delta"))
                                            status = dialog.lblStatus.Text
                                            dialog.btnClose.PerformClick()
                                        End Sub)
                   main.btnAddClipBoard.PerformClick()

                   Assert.Equal("用語登録しました -> 「Delta」", status)
                   Assert.Equal({"Alpha", "Delta", "Gamma"}, main.termMap.Keys.Cast(Of String)().OrderBy(Function(k) k).ToArray())
                   Assert.Equal(3, main.ListTerm.Items.Count)
                   Assert.Equal("a", DirectCast(main.termMap("Alpha"), TermDAO).DESCRIPTION)

                   ' After the dialog closes, the clipboard is still watched, since Label8 takes
                   ' the new text, but no term may be made from it.
                   Clipboard.SetText("Epsilon")
                   Assert.True(Ui.PumpUntil(Function() main.Label8.Text = "Epsilon"))
                   Assert.False(main.termMap.ContainsKey("Epsilon"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Folder_button_opens_the_glossary_folder()
        Ui.Run(Sub()
                   Dim bin = Path.Combine(Ui.Home, "bin")
                   Dim opened = Path.Combine(Ui.Home, "opened.txt")
                   Directory.CreateDirectory(bin)
                   File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & opened & "'" & vbLf)
                   Process.Start("chmod", "+x " & Path.Combine(bin, "xdg-open")).WaitForExit()
                   Dim oldPath = Environment.GetEnvironmentVariable("PATH")
                   Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
                   Try
                       Dim file = Ui.Glossary(Ui.Term("Alpha"))
                       Dim main = Ui.Start(file)
                       main.TabControl1.SelectedIndex = 1
                       main.Button1.PerformClick()
                       ' The script runs in its own process, so the test pumps until its output
                       ' file exists.
                       Assert.True(Ui.PumpUntil(Function() IO.File.Exists(opened)))
                       Assert.Equal(Path.GetDirectoryName(file), IO.File.ReadAllText(opened))
                   Finally
                       ' PATH is restored in Finally because it belongs to the whole process and
                       ' later tests run in the same one.
                       Environment.SetEnvironmentVariable("PATH", oldPath)
                   End Try
               End Sub)
    End Sub

End Class

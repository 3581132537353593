''' <summary>
''' Applies the settings dialog's choices when Button1 is clicked: if the history checkbox is
''' checked, it wipes the ten stored open-history entries along with FormMain's history buttons,
''' reopen menu entries and history list. On every click it also writes the auto-save checkbox state
''' into My.Settings.
''' </summary>
Public Class Dialog_Setting

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' チェックボックスがONになっていたらオープン履歴をすべて削除する
        If Me.chkOpenHistory.Checked Then
            ' An empty string is what marks a history slot as unused, and the visibility checks
            ' below rely on that.
            My.Settings.OpenHistory1 = ""
            My.Settings.OpenHistory2 = ""
            My.Settings.OpenHistory3 = ""
            My.Settings.OpenHistory4 = ""
            My.Settings.OpenHistory5 = ""
            My.Settings.OpenHistory6 = ""
            My.Settings.OpenHistory7 = ""
            My.Settings.OpenHistory8 = ""
            My.Settings.OpenHistory9 = ""
            My.Settings.OpenHistory10 = ""


            With FormMain
                ' Visibility is recomputed from the settings just cleared, so every quick-open
                ' button ends up hidden; the reopen menu's entries are hidden as well.
                .btnOpenHis1.Visible = (My.Settings.OpenHistory1 <> "")
                .btnOpenHis2.Visible = (My.Settings.OpenHistory2 <> "")
                .btnOpenHis3.Visible = (My.Settings.OpenHistory3 <> "")
                .btnOpenHis4.Visible = (My.Settings.OpenHistory4 <> "")
                .btnOpenHis5.Visible = (My.Settings.OpenHistory5 <> "")
                .btnOpenHis6.Visible = (My.Settings.OpenHistory6 <> "")
                .btnOpenHis7.Visible = (My.Settings.OpenHistory7 <> "")
                .btnOpenHis8.Visible = (My.Settings.OpenHistory8 <> "")
                .btnOpenHis9.Visible = (My.Settings.OpenHistory9 <> "")
                .btnOpenHis10.Visible = (My.Settings.OpenHistory10 <> "")
                ' Every dropdown entry is hidden, whatever its count, rather than being removed.
                For Each item As ToolStripItem In .開き直すToolStripMenuItem.DropDownItems
                    item.Visible = False
                Next

                ' A new empty ArrayList replaces FormMain's history list, so it is emptied along
                ' with the settings.
                .listOpenHistory = New ArrayList()
            End With

        End If

        ' チェックボックスの状態を設定に反映する
        If Me.chkAutoSave.Checked Then
            ' AutoSave is stored as the string "1" or "0", not as a Boolean.
            My.Settings.AutoSave = "1"
        Else
            My.Settings.AutoSave = "0"
        End If

    End Sub

End Class

Imports System.Threading
Imports System.ComponentModel

Public Class FormMain
    ''' <summary>
    ''' This map is keyed by the term text. Every list row, related-list entry and selection is
    ''' mapped back through this key, so a row's Text must always equal TERM.
    ''' </summary>
    Public termMap As New Hashtable ' 用語マップ

    ''' <summary>
    ''' Holds history paths in the order of the settings slots OpenHistory1 to OpenHistory10.
    ''' OpenFile uses the index returned by Add to pick the slot.
    ''' </summary>
    Public listOpenHistory As New ArrayList                    ' 開いたファイルのPATHをスタックしておく
    ''' <summary>
    ''' This is the signature used to marshal AddString onto the UI thread from ThreadProc.
    ''' </summary>
    Public Delegate Sub Delegate_AddString(ByVal str As String, ByVal search As Thread)
    ''' <summary>
    ''' Created in the field initializer, so it exists before New attaches its handler.
    ''' </summary>
    Private viewer As New MyClipboardViewer(Me) ' クリップボードビューア
    ''' <summary>
    ''' Written on the UI thread right before each search thread starts, and read by ThreadProc.
    ''' </summary>
    Private searchStr As String ' 関連用語の検索文字列
    Private searchThread As Thread ' 最後に起動した関連用語の検索

    ''--------------------------------------------------------------------------------------
    '   処理名      : Form_Constructor
    '   処理概要    : 初期処理
    '   引数        : なし
    '   返り値      : なし
    '   備考        : なし 
    '--------------------------------------------------------------------------------------
    Public Sub New()

        ' 初期化処理を追加します。
        AddHandler viewer.ClipboardHandler, AddressOf OnClipBoardChanged

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : OnClipBoardChanged
    '   処理概要    : クリップボード登録イベント発生
    '   引数        : なし
    '   返り値      : なし
    '   備考        : なし 
    '--------------------------------------------------------------------------------------
    Private Sub OnClipBoardChanged(ByVal sender As Object, ByVal args As TermsManager.ClipboardEventArgs)

        ' Label8 is hidden; it receives every clipboard change, even when capture is off.
        Label8.Text = args.Text
        ' Tag is "ON" only while Dialog_Clipboard is shown modally (see ToolStripButton1_Click_1).
        ' The initial Nothing Tag also compares equal to "" in VB string comparison, so clipboard
        ' changes are ignored at all other times.
        If btnAddClipBoard.Tag = "" Then
            Return
        End If

        Dim strArr() As String
        Dim rec As TermDAO
        ' Each CRLF-separated line becomes its own term. Text separated only by LF stays as one
        ' line and becomes one term.
        strArr = Split(args.Text, vbCrLf)
        For Each key As String In strArr
            ' 登録済みの用語は上書きせずに飛ばす
            If Not isNull(key) AndAlso Not termMap.ContainsKey(key) Then
                ' Records captured this way carry only TERM; all other fields keep the TermDAO
                ' defaults.
                rec = New TermDAO
                rec.TERM = key
                termMap.Add(rec.TERM, rec)
                Dialog_Clipboard.lblStatus.Text = "用語登録しました -> 「" + rec.TERM + "」"
            End If
        Next
        ReloadTerm()

    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : Form_Load
    '   処理概要    : 初期処理
    '   引数        : なし
    '   返り値      : なし
    '   備考        : なし 
    '--------------------------------------------------------------------------------------
    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Initialize runs first; it fills lblPath from the stored TermList before LoadFromXML
        ' returns its value.
        Initialize()

        ' 前回開いていたファイルを開きます
        My.Settings.TermList = comFunction.LoadFromXML(termMap)
        ' The value returned by LoadFromXML is persisted as TermList for the next start.
        My.Settings.Save()
        ReloadTerm()
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : Initialize
    '   処理概要    : 初期処理
    '   引数        : なし
    '   返り値      : なし
    '   備考        : なし 
    '--------------------------------------------------------------------------------------
    Private Sub Initialize()

        ' 用語リストのクリア
        ListTerm.Items.Clear()

        ' 説明文のクリア
        textDescription2.Navigate(New Uri("about:blank"))

        ' 関連用語のクリア
        ListRelation.Items.Clear()

        ' 開いているファイル履歴の設定
        listOpenHistory.Clear()
        If My.Settings.OpenHistory1 <> "" Then
            listOpenHistory.Add(My.Settings.OpenHistory1)
            btnOpenHis1.Text = My.Settings.OpenHistory1
            menuOpenHis1.Text = My.Settings.OpenHistory1
        End If
        If My.Settings.OpenHistory2 <> "" Then
            listOpenHistory.Add(My.Settings.OpenHistory2)
            btnOpenHis2.Text = My.Settings.OpenHistory2
            menuOpenHis2.Text = My.Settings.OpenHistory2
        End If
        If My.Settings.OpenHistory3 <> "" Then
            listOpenHistory.Add(My.Settings.OpenHistory3)
            btnOpenHis3.Text = My.Settings.OpenHistory3
            menuOpenHis3.Text = My.Settings.OpenHistory3
        End If
        If My.Settings.OpenHistory4 <> "" Then
            listOpenHistory.Add(My.Settings.OpenHistory4)
            btnOpenHis4.Text = My.Settings.OpenHistory4
            menuOpenHis4.Text = My.Settings.OpenHistory4
        End If
        If My.Settings.OpenHistory5 <> "" Then
            listOpenHistory.Add(My.Settings.OpenHistory5)
            btnOpenHis5.Text = My.Settings.OpenHistory5
            menuOpenHis5.Text = My.Settings.OpenHistory5
        End If
        If My.Settings.OpenHistory6 <> "" Then
            listOpenHistory.Add(My.Settings.OpenHistory6)
            btnOpenHis6.Text = My.Settings.OpenHistory6
            menuOpenHis6.Text = My.Settings.OpenHistory6
        End If
        If My.Settings.OpenHistory7 <> "" Then
            listOpenHistory.Add(My.Settings.OpenHistory7)
            btnOpenHis7.Text = My.Settings.OpenHistory7
            menuOpenHis7.Text = My.Settings.OpenHistory7
        End If
        If My.Settings.OpenHistory8 <> "" Then
            listOpenHistory.Add(My.Settings.OpenHistory8)
            btnOpenHis8.Text = My.Settings.OpenHistory8
            menuOpenHis8.Text = My.Settings.OpenHistory8
        End If
        If My.Settings.OpenHistory9 <> "" Then
            listOpenHistory.Add(My.Settings.OpenHistory9)
            btnOpenHis9.Text = My.Settings.OpenHistory9
            menuOpenHis9.Text = My.Settings.OpenHistory9
        End If
        If My.Settings.OpenHistory10 <> "" Then
            listOpenHistory.Add(My.Settings.OpenHistory10)
            btnOpenHis10.Text = My.Settings.OpenHistory10
            menuOpenHis10.Text = My.Settings.OpenHistory10
        End If
        ' Empty slots are hidden in the reopen menu. The btnOpenHis items keep their designer
        ' text, but btnOpen itself is hidden in the designer.
        menuOpenHis1.Visible = My.Settings.OpenHistory1 <> ""
        menuOpenHis2.Visible = My.Settings.OpenHistory2 <> ""
        menuOpenHis3.Visible = My.Settings.OpenHistory3 <> ""
        menuOpenHis4.Visible = My.Settings.OpenHistory4 <> ""
        menuOpenHis5.Visible = My.Settings.OpenHistory5 <> ""
        menuOpenHis6.Visible = My.Settings.OpenHistory6 <> ""
        menuOpenHis7.Visible = My.Settings.OpenHistory7 <> ""
        menuOpenHis8.Visible = My.Settings.OpenHistory8 <> ""
        menuOpenHis9.Visible = My.Settings.OpenHistory9 <> ""
        menuOpenHis10.Visible = My.Settings.OpenHistory10 <> ""

        '絞り込み条件をリセット
        TabControl1.SelectedIndex = 0
        ' Each of these assignments raises TextChanged or CheckedChanged when the value actually
        ' changes, and that calls FileterTerm, so the list may be rebuilt several times during
        ' Initialize.
        TextFilterTerm.Text = ""
        TextFilterRuby.Text = ""
        TextFilterGroup.Text = ""
        cFix.Checked = False
        cPending.Checked = False
        cTODO.Checked = False

        ' 情報の設定
        lblPath.Text = My.Settings.TermList
        lblCount.Text = "0件"

        '操作ボタンのリセット
        btnMod.Enabled = False
        btnDel.Enabled = False

        ToolStripStatusLabel1.Text = ""
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : ToolStripButton_キャッシュを保存
    '   処理概要    : 用語キャッシュの保存
    '   引数        : なし
    '   返り値      : なし
    '   備考        : なし 
    '--------------------------------------------------------------------------------------
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        comFunction.SaveToXML(termMap)
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : ReloadTerm
    '   処理概要    : リストのリロード
    '   引数        : なし
    '   返り値      : なし
    '   備考        : なし 
    '--------------------------------------------------------------------------------------
    Public Sub ReloadTerm()
        Dim actolds As AutoCompleteStringCollection
        Dim item As TermDAO
        ListTerm.Items.Clear()
        ' Hashtable order is unspecified; the ListView's Ascending Sorting, or the column sorter
        ' once a header is clicked, decides the display order.
        For Each item In termMap.Values
            AddTerm(item)
        Next
        ' Called after the rows exist, because setDescription falls back to the first row when
        ' nothing is selected.
        setDescription()
        lblCount.Text = ListTerm.Items.Count.ToString() + "件"

        '重複排除コンストラクタ
        actolds = New AutoCompleteStringCollection()
        ' One entry is added per term, including repeated and empty group names.
        For Each item In termMap.Values
            actolds.Add(item.Group)
        Next

        'コンボボックスに設定
        TextFilterGroup.AutoCompleteCustomSource = actolds
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : setDescription
    '   処理概要    : 説明欄の更新
    '   引数        : なし
    '   返り値      : なし
    '   備考        : なし 
    '--------------------------------------------------------------------------------------
    Public Sub setDescription()
        ' On an empty list nothing is cleared, so the browser and related list keep their previous
        ' content.
        If ListTerm.Items.Count > 0 Then
            Dim item As ListViewItem
            If ListTerm.SelectedItems.Count > 0 Then
                item = ListTerm.SelectedItems(0)
            Else
                item = ListTerm.Items(0)
            End If

            Dim term As TermDAO = termMap(item.Text)

            If termMap.ContainsKey(term.TERM) Then

                '説明文
                Dim desc As String = createTempHtml(term)
                ' createTempHtml must return an absolute URI string, or New Uri throws
                ' UriFormatException.
                textDescription2.Navigate(New Uri(desc))
                Console.WriteLine("setDescription:" & term.TERM)

                '関連用語
                ListRelation.Items.Clear()

                '  関連用語検索起動
                Dim thread As New Thread(AddressOf ThreadProc)
                ' Assigned before Start so the new thread reads this term. The next selection
                ' overwrites this shared field and searchThread, so this search then adds nothing.
                searchStr = term.TERM
                searchThread = thread
                thread.Start() ' スレッドの開始

            End If

        End If
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : filterTerm
    '   処理概要    : 用語リストの絞り込み
    '   引数        : なし
    '   返り値      : なし
    '   備考        : なし 
    '--------------------------------------------------------------------------------------
    Public Sub FileterTerm()

        'フィルター条件の設定
        Dim searchTerm As String = comFunction.getSerchString(Me.TextFilterTerm.Text)
        Dim searchRuby As String = comFunction.getSerchString(Me.TextFilterRuby.Text)
        Dim searchGroup As String = comFunction.getSerchString(Me.TextFilterGroup.Text)
        Dim isFix As Boolean = cFix.Checked
        Dim isPending As Boolean = cPending.Checked
        Dim isTODO As Boolean = cTODO.Checked

        '状態のフィルター条件
        Dim stateFilter As Boolean = isFix = isPending
        If stateFilter Then
            stateFilter = isFix = isTODO
        End If

        ' The list is cleared before either branch; ReloadTerm clears it again.
        ListTerm.Items.Clear()
        ' With no text and all three boxes checked, this branch shows every term, including ones
        ' whose STATUS is none of the three, such as an empty status.
        If searchTerm = "" And searchRuby = "" And searchGroup = "" And stateFilter Then
            'フィルター条件にマッチするものが存在しない

            '全てを返す
            ReloadTerm()
        Else
            '絞り込み検索

            Dim boolAND As Boolean
            Dim boolOR As Boolean
            For Each item As TermDAO In termMap.Values
                '用語集のすべてから検索
                boolAND = True

                '用語の絞り込み
                If searchTerm <> "" Then
                    ' The second = is a comparison, so this reads boolAND = (boolAND = match);
                    ' boolAND is True whenever this runs, so the result is simply whether the
                    ' normalized term contains searchTerm.
                    boolAND = boolAND = (comFunction.getSerchString(item.TERM).IndexOf(searchTerm) >= 0)
                End If


                'よみかたの絞り込み
                If searchRuby <> "" And boolAND Then
                    ' The "And boolAND" guard keeps boolAND True on entry, so the result equals
                    ' the reading match alone.
                    boolAND = boolAND = (comFunction.getSerchString(item.RUBY).IndexOf(searchRuby) >= 0)
                End If

                'グループの絞り込み
                If searchGroup <> "" And boolAND Then
                    ' The same pattern as above: once any earlier text filter fails, the later
                    ' ones are skipped and boolAND stays False.
                    boolAND = boolAND = (comFunction.getSerchString(item.Group).IndexOf(searchGroup) >= 0)
                End If

                '状態の絞り込み
                boolOR = stateFilter
                If isFix Then
                    ' This is a plain assignment, not Or, so it must stay first in the chain;
                    ' moving it below the others would discard their results.
                    boolOR = item.STATUS = TermDAO.STATUS_FIX
                End If
                If isPending Then
                    boolOR = boolOR Or item.STATUS = TermDAO.STATUS_PENDING
                End If
                If isTODO Then
                    boolOR = boolOR Or item.STATUS = TermDAO.STATUS_TODO
                End If

                'すべての内容にかぶっている場合のみ表示
                If boolAND And boolOR Then
                    AddTerm(item)
                End If
            Next
            ' Only this branch needs the call; the ReloadTerm branch calls setDescription itself.
            setDescription()

        End If

    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : AddTerm
    '   処理概要    : 用語の追加
    '   引数        : term 用語のDAO
    '   返り値      : なし
    '   備考        : なし 
    '--------------------------------------------------------------------------------------
    Public Sub AddTerm(ByVal term As TermDAO)
        ' The first column text is the termMap key used by all click, edit and delete handlers.
        ' The sub-item order must match the four designer columns. The row is added whole, since
        ' a column sorter already compares it while it is being added.
        ListTerm.Items.Add(New ListViewItem({term.TERM, term.RUBY, term.Group, term.STATUS}))
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click
    '	処理概要	: 新しい用語追加ダイヤログ呼出し
    '   引数        : なし
    '   返り値      : なし
    '   備考        : なし 
    '--------------------------------------------------------------------------------------
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        setFormDetail(Nothing)

        ' ReloadTerm runs whatever the dialog result, so the list is rebuilt even after Cancel.
        Dim res As DialogResult = FormDetail.ShowDialog()
        If res = DialogResult.OK Then
            ' AutoSave is stored as the string "1", not as a Boolean.
            If My.Settings.AutoSave = "1" Then
                SaveToXML(termMap)
            End If
        End If
        ReloadTerm()
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : DoubleClick_reopenButton
    '   処理概要    : 用語の変更ボタンダブルークリック
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : TermMod(term)を呼び出す
    '--------------------------------------------------------------------------------------
    Private Sub ListTerm_DoubleClick(sender As Object, e As EventArgs) Handles ListTerm.DoubleClick
        Dim listview As ListView = sender
        ' This assumes a row is selected; SelectedItems(0) throws when none is.
        Dim item As ListViewItem = listview.SelectedItems(0)
        Dim term As TermDAO = termMap(item.Text)
        TermMod(term)
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_reopenButton
    '   処理概要    : 用語の変更ボタンクリック
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : TermMod(term)を呼び出す
    '--------------------------------------------------------------------------------------
    Private Sub btnMod_Click(sender As Object, e As EventArgs) Handles btnMod.Click

        If ListTerm.SelectedItems.Count > 0 Then

            Dim item As ListViewItem = ListTerm.SelectedItems(0)
            If item IsNot Nothing Then
                Dim term As TermDAO = termMap(item.Text)
                TermMod(term)
            End If
        Else
            '操作ボタンのリセット
            btnMod.Enabled = False
            btnDel.Enabled = False
        End If

    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_menuMod
    '   処理概要    : 用語の変更メニュークリック
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : TermMod(term)を呼び出す
    '--------------------------------------------------------------------------------------
    Private Sub menuMod_Click(sender As Object, e As EventArgs) Handles menuMod.Click
        ' With nothing selected, SelectedItems(0) throws, and the empty Catch turns the menu click
        ' into a no-op; other failures go on to the program's error handling, as from btnMod.
        Try
            Dim item As ListViewItem = ListTerm.SelectedItems(0)
            Dim term As TermDAO = termMap(item.Text)
            TermMod(term)
        Catch ex As ArgumentOutOfRangeException

        End Try
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : TermMod()
    '   処理概要    : 用語の変更
    '   引数        : term          用語
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub TermMod(ByVal term As TermDAO)
        setFormDetail(term)
        ' Edits are single-shot, so the loop option is locked; setFormDetail unlocks it for a new
        ' term.
        FormDetail.cLoop.Enabled = False
        Dim res As DialogResult = FormDetail.ShowDialog()
        If res = DialogResult.OK Then
            If res = DialogResult.OK Then
                If My.Settings.AutoSave = "1" Then
                    SaveToXML(termMap)
                End If
            End If
            ReloadTerm()
        End If
        ' This runs whether or not the dialog returned OK, so the edited term is reselected and
        ' shown.
        TermListSelect(term)
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : TermListSelect()
    '   処理概要    : リストのフォーカス処理
    '   引数        : term          用語
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub TermListSelect(ByVal term As TermDAO)
        ' Whole-text match, not the default prefix match that could pick a longer term.
        Dim item As ListViewItem = ListTerm.FindItemWithText(term.TERM, False, 0, False)
        If item Is Nothing Then
            ' If the current filter hides the term, it is appended to the list so it can still be
            ' selected and shown.
            AddTerm(term)
            item = ListTerm.FindItemWithText(term.TERM, False, 0, False)
        End If
        item.Focused = True
        item.Selected = True
        ListTerm.Select()
        ' setDescription reads SelectedItems(0), so the selection must be set before this call.
        setDescription()
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : FormDetailの値設定
    '   処理概要    : FormDetailへの値設定
    '   引数        : term          DAO
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub setFormDetail(ByVal term As TermDAO)
        Dim actolds As AutoCompleteStringCollection
        Dim item As TermDAO

        '重複排除コンストラクタ
        actolds = New AutoCompleteStringCollection()
        For Each item In termMap.Values
            actolds.Add(item.Group)
        Next

        ' FormDetail is a single reused instance, so every field is reset here; otherwise values
        ' from the previous call would remain.
        With FormDetail
            'コンボボックスに設定
            .TxtGroup.AutoCompleteCustomSource = actolds

            '状態のクリア
            .rFix.Checked = False
            .rPending.Checked = False
            .rTODO.Checked = False

            'タイトルテキストの色変え
            .labelTop.ForeColor = Color.Black

            '設定項目のクリア
            .TabControl1.SelectedIndex = 0
            If term Is Nothing Then
                '新規追加
                .isNew = True

                '用語が更新
                .labelTop.Text = "用語を入力してください。"
                .txtTerm.Text = ""
                .txtRuby.Text = ""
                .TxtGroup.Text = ""
                .txtDescription.Text = ""

                '用語は変更可、よみがなは自動
                .txtTerm.Enabled = True
                .cRuby.Checked = True

                ' 連続で登録
                .cLoop.Checked = True
                .cLoop.Enabled = True

                .txtTerm.Focus()
            Else
                '変更
                .isNew = False

                '用語は変更不可、よみがなはマニュアル
                .labelTop.Text = "変更内容を入力してください。"
                .txtTerm.Text = term.TERM
                .txtRuby.Text = term.RUBY
                .TxtGroup.Text = term.Group
                .txtDescription.Text = term.DESCRIPTION

                '状態の設定
                If term.STATUS = TermDAO.STATUS_FIX Then
                    .rFix.Checked = True
                ElseIf term.STATUS = TermDAO.STATUS_PENDING Then
                    .rPending.Checked = True
                ElseIf term.STATUS = TermDAO.STATUS_TODO Then
                    .rTODO.Checked = True
                End If

                ' The term text cannot be changed in edit mode because it is the termMap key and
                ' the list-row key.
                .txtTerm.Enabled = False
                .cRuby.Checked = False

                ' 連続で登録
                .cLoop.Checked = False


                .txtDescription.Focus()
            End If
        End With
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_ListTermLabel
    '   処理概要    : ListTermのクリック
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : ShowDescription() を呼び出す
    '--------------------------------------------------------------------------------------
    Private Sub ListTerm_Click(sender As Object, e As EventArgs) Handles ListTerm.Click

        Dim listview As ListView = sender
        ' MultiSelect is False, so index 0 is the only selected row.
        Dim item As ListViewItem = listview.SelectedItems(0)
        Dim term As TermDAO = termMap(item.Text)

        ' 操作ボタンのセット
        btnMod.Enabled = True
        btnDel.Enabled = True
        menuMod.Enabled = True
        menuDel.Enabled = True

        '説明文・関連用語
        ShowDescription(term)

    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : ShowDescription
    '   処理概要    : 説明文・関連用語 の設定
    '   引数        : term          DAO
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub ShowDescription(ByVal term As TermDAO)
        '説明文
        If termMap.ContainsKey(term.TERM) Then

            Dim desc As String = createTempHtml(term)
            textDescription2.Navigate(New Uri(desc))
            Console.WriteLine("setDescription:" & term.TERM)

            '関連用語
            ListRelation.Items.Clear()

            '  関連用語検索起動
            Dim thread As New Thread(AddressOf ThreadProc)
            ' The same ordering as in setDescription applies: searchStr is set before the thread
            ' starts.
            searchStr = term.TERM
            searchThread = thread
            thread.Start() ' スレッドの開始

        End If
    End Sub
    ''--------------------------------------------------------------------------------------
    '   処理名      : TextChanged_ListTermTitle
    '   処理概要    : フィルター条件の変更
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : FileterTerm() を呼び出す
    '--------------------------------------------------------------------------------------
    Private Sub TextFilterTerm_TextChanged(sender As Object, e As EventArgs) Handles TextFilterTerm.TextChanged
        FileterTerm()
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : TextChanged_ListTermRuby
    '   処理概要    : フィルター条件の変更
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : FileterTerm() を呼び出す
    '--------------------------------------------------------------------------------------
    Private Sub TextFilterRuby_TextChanged(sender As Object, e As EventArgs) Handles TextFilterRuby.TextChanged
        FileterTerm()
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : TextChanged_ListTermGroup
    '   処理概要    : フィルター条件の変更
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : FileterTerm() を呼び出す
    '--------------------------------------------------------------------------------------
    Private Sub TextFilterGroup_TextChanged(sender As Object, e As EventArgs) Handles TextFilterGroup.TextChanged
        FileterTerm()
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : CheckedChanged_ListTermFilterFix
    '   処理概要    : フィルター条件の変更
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : FileterTerm() を呼び出す
    '--------------------------------------------------------------------------------------
    Private Sub cFix_CheckedChanged(sender As Object, e As EventArgs) Handles cFix.CheckedChanged
        FileterTerm()
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : CheckedChanged_ListTermFilterPending
    '   処理概要    : フィルター条件の変更
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : FileterTerm() を呼び出す
    '--------------------------------------------------------------------------------------
    Private Sub cPending_CheckedChanged(sender As Object, e As EventArgs) Handles cPending.CheckedChanged
        FileterTerm()
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : CheckedChanged_ListTermFilterTODO
    '   処理概要    : フィルター条件の変更
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : FileterTerm() を呼び出す
    '--------------------------------------------------------------------------------------
    Private Sub cTODO_CheckedChanged(sender As Object, e As EventArgs) Handles cTODO.CheckedChanged
        FileterTerm()
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : スレッドメイン処理
    '   処理概要    : 関連用語の検索
    '   引数        : なし
    '   返り値      : なし
    '   備考        : AddString()を呼び出す
    '--------------------------------------------------------------------------------------
    Private Sub ThreadProc()
        Try
            ' 説明文を持つ用語を取得
            Dim termList As New ArrayList
            Dim term As TermDAO

            Console.WriteLine("search term -> " & searchStr)
            For Each term In termMap.Values
                ' The searched term itself is not excluded, so it lists itself when its own
                ' description contains its name.
                If term.DESCRIPTION.IndexOf(searchStr) >= 0 Then
                    Console.WriteLine("hit -> " & term.TERM)
                    termList.Add(term.TERM)
                End If
            Next

            Dim str As String
            ' Matches are collected first, then marshalled one at a time, because the ListBox may
            ' only be touched on the UI thread.
            For Each str In termList
                Dim d As Delegate_AddString
                d = AddressOf AddString
                ' Invoke blocks this thread until AddString has run. ListRelation is Sorted, so
                ' the arrival order does not affect the display order.
                ListRelation.Invoke(d, str, Thread.CurrentThread)
            Next

        Catch ex As ThreadAbortException
            Console.WriteLine("スレッド強制終了！")
        Catch ex As InvalidOperationException
            ' 検索中に用語集が変わった: 変えた側の再表示で新しい検索が起動される
        End Try

    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : AddString
    '   処理概要    : 関連用語へ追記
    '   引数        : str       追加する用語
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub AddString(ByVal str As String, ByVal search As Thread)
        ' 後から起動された検索があれば、古い検索の結果は追記しない
        If search Is searchThread Then ListRelation.Items.Add(str)
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_ListRelation
    '   処理概要    : ListRelationのクリック
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : ShowDescription() を呼び出す
    '--------------------------------------------------------------------------------------
    Private Sub ListRelation_Click(sender As Object, e As EventArgs) Handles ListRelation.Click

        Dim listbox As ListBox = sender
        If listbox.SelectedItems.Count > 0 Then
            ' The key is the String that AddString put into the list box, and it is used directly
            ' as the termMap key.
            Dim key = listbox.SelectedItems(0)
            Dim term As TermDAO = termMap(key)

            ' The same whole-text match as in TermListSelect applies here; a hidden term is
            ' appended so it can be selected.
            Dim item As ListViewItem = ListTerm.FindItemWithText(term.TERM, False, 0, False)
            If item Is Nothing Then
                AddTerm(term)
                item = ListTerm.FindItemWithText(term.TERM, False, 0, False)
            End If
            item.Focused = True
            item.Selected = True
            ListTerm.Select()

            ShowDescription(term)
        End If

    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_btnVersion
    '   処理概要    : バージョン情報の表示
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles btnVersion.Click
        FormAbout.ShowDialog()
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        Dialog_Setting.chkAutoSave.Checked = False
        If My.Settings.AutoSave = "1" Then
            Dialog_Setting.chkAutoSave.Checked = True
        End If
        Dialog_Setting.ShowDialog()
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Leave_ListTerm
    '   処理概要    : ListTermからのフォーカスアウト
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub ListTerm_Leave(sender As Object, e As EventArgs) Handles ListTerm.Leave
        Try
            ' With no selection, SelectedItems(0) throws, and the Catch branch disables the
            ' buttons.
            Dim item As ListViewItem = ListTerm.SelectedItems(0)
            If item Is Nothing Then
                btnMod.Enabled = False
                btnDel.Enabled = False
                menuMod.Enabled = False
                menuDel.Enabled = False
            End If
        Catch ex As Exception
            btnMod.Enabled = False
            btnDel.Enabled = False
            menuMod.Enabled = False
            menuDel.Enabled = False

        End Try
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : MouseDown_ListTerm
    '   処理概要    : 操作ボタンのリセット
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub ListTerm_MouseDown(sender As Object, e As MouseEventArgs) Handles ListTerm.MouseDown
        ' MouseDown comes before Click, so the buttons start disabled and ListTerm_Click enables
        ' them again only when a row is clicked.
        btnMod.Enabled = False
        btnDel.Enabled = False
        menuMod.Enabled = False
        menuDel.Enabled = False
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : ColumnClick_ListTerm
    '   処理概要    : ソート設定を変更
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub ListTerm_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListTerm.ColumnClick
        '「ListViewItemSorter」プロパティに列クリックをソートする
        'オブジェクトを代入
        ListTerm.ListViewItemSorter = New ListViewItemComparer(e.Column)

        ' The range 0 to 3 matches the four designer columns.
        For i As Integer = 0 To 3

            If i = e.Column Then
                ListTerm.Columns(i).Text = ListTerm.Columns(i).Text.Replace("▼", "") & "▼"
            Else
                ' This removes the sort marker from every column except the clicked one.
                ListTerm.Columns(i).Text = ListTerm.Columns(i).Text.Replace("▼", "")
            End If

        Next
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_btnDel
    '   処理概要    : 用語の削除ボタンクリック
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : TermDel(term)を呼び出す
    '--------------------------------------------------------------------------------------
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click

        If ListTerm.SelectedItems.Count > 0 Then
            Dim item As ListViewItem = ListTerm.SelectedItems(0)
            If item IsNot Nothing Then
                Dim term As TermDAO = termMap(item.Text)
                TermDel(term)
            End If
        Else
            '操作ボタンのリセット
            btnMod.Enabled = False
            btnDel.Enabled = False
        End If

    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_menuDel
    '   処理概要    : 用語の削除メニュークリック
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : TermDel(term)を呼び出す
    '--------------------------------------------------------------------------------------
    Private Sub menuDel_Click(sender As Object, e As EventArgs) Handles menuDel.Click

        Try
            Dim item As ListViewItem = ListTerm.SelectedItems(0)
            Dim term As TermDAO = termMap(item.Text)
            TermDel(term)
        Catch ex As Exception

        End Try
    End Sub

    ''--------------------------------------------------------------------------------------
    '   処理名      : TermDel()
    '   処理概要    : 用語の削除
    '   引数        : term          用語 DAO
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub TermDel(ByVal term As TermDAO)
        ' 削除確認ダイアログ
        Dim reply As MsgBoxResult = MsgBox("用語「" & term.TERM & "」を削除してもよろしいですか?", _
                                           MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, _
                                           "用語の削除")
        ' OK なら削除
        If reply = MsgBoxResult.Ok Then
            ' Deletion does not check AutoSave; the removal stays in memory until a save runs.
            termMap.Remove(term.TERM)

            ReloadTerm()
        End If
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_btnOpen
    '   処理概要    : 用語リストを開く
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        ' btnOpen is hidden in the designer; the visible open path is 開くToolStripMenuItem.
        OpenFileDialog1.InitialDirectory = Application.LocalUserAppDataPath
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            OpenFile(OpenFileDialog1.FileName)

        End If
    End Sub

    ''' <summary>
    ''' Order matters: the current map is saved while My.Settings.TermList still names the current
    ''' file, then the map is replaced, the history is updated, and only then is TermList switched
    ''' to fname.
    ''' </summary>
    Private Sub OpenFile(ByVal fname As String)
        ' 現在の用語集をセーブ
        SaveToXML(termMap)

        ' 用語リストを全捨て
        termMap = New Hashtable


        '開いている履歴名の更新
        If listOpenHistory.IndexOf(fname) < 0 Then
            ' ArrayList.Add returns the new index. For example, with three entries a new path gets
            ' index 3 and goes to OpenHistory4; an index of 10 or more writes no setting.
            Select Case listOpenHistory.Add(fname)
                Case 0
                    My.Settings.OpenHistory1 = fname
                Case 1
                    My.Settings.OpenHistory2 = fname
                Case 2
                    My.Settings.OpenHistory3 = fname
                Case 3
                    My.Settings.OpenHistory4 = fname
                Case 4
                    My.Settings.OpenHistory5 = fname
                Case 5
                    My.Settings.OpenHistory6 = fname
                Case 6
                    My.Settings.OpenHistory7 = fname
                Case 7
                    My.Settings.OpenHistory8 = fname
                Case 8
                    My.Settings.OpenHistory9 = fname
                Case 9
                    My.Settings.OpenHistory10 = fname
            End Select
        End If

        ' 初期化処理
        Initialize()

        '設定にPATHの書き込みを行う
        My.Settings.TermList = fname
        ' Here the returned value is shown in lblPath only; TermList keeps fname unless the file
        ' cannot be read, and the settings are not saved in this method.
        lblPath.Text = comFunction.LoadFromXML(termMap)

        'リストのリロード
        ReloadTerm()

    End Sub

    Private Sub menuAdd_Click(sender As Object, e As EventArgs) Handles menuAdd.Click
        setFormDetail(Nothing)

        Dim res As DialogResult = FormDetail.ShowDialog()
        If res = DialogResult.OK Then
            If My.Settings.AutoSave = "1" Then
                SaveToXML(termMap)
            End If
        End If
        ReloadTerm()
    End Sub


    ''' <summary>
    ''' No file is written at the chosen path here; the old map is saved first, then an empty map is
    ''' bound to the new name.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click

        ' ファイル名の設定
        SaveFileDialog1.InitialDirectory = Application.LocalUserAppDataPath
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.FileName = "新規用語集"
        SaveFileDialog1.DefaultExt = "xml"

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' 現在の用語集をセーブ
            SaveToXML(termMap)

            '新しい用語集を作る
            '' 用語リストを全捨て
            termMap = New Hashtable

            ' 初期化処理
            Initialize()

            '設定にPATHの書き込みを行う
            My.Settings.TermList = SaveFileDialog1.FileName
            lblPath.Text = SaveFileDialog1.FileName

            'リストのリロード
            ReloadTerm()

        End If
    End Sub

    ''' <summary>
    ''' Uses the item text as the path; unset slots still carry their designer text.
    ''' </summary>
    Private Sub btnOpenHis1_Click(sender As Object, e As EventArgs) Handles btnOpenHis1.Click
        OpenFile(btnOpenHis1.Text)
    End Sub

    Private Sub btnOpenHis2_Click(sender As Object, e As EventArgs) Handles btnOpenHis2.Click
        OpenFile(btnOpenHis2.Text)
    End Sub

    Private Sub btnOpenHis3_Click(sender As Object, e As EventArgs) Handles btnOpenHis3.Click
        OpenFile(btnOpenHis3.Text)
    End Sub

    Private Sub btnOpenHis4_Click(sender As Object, e As EventArgs) Handles btnOpenHis4.Click
        OpenFile(btnOpenHis4.Text)
    End Sub

    Private Sub btnOpenHis5_Click(sender As Object, e As EventArgs) Handles btnOpenHis5.Click
        OpenFile(btnOpenHis5.Text)
    End Sub

    Private Sub btnOpenHis6_Click(sender As Object, e As EventArgs) Handles btnOpenHis6.Click
        OpenFile(btnOpenHis6.Text)
    End Sub

    Private Sub btnOpenHis7_Click(sender As Object, e As EventArgs) Handles btnOpenHis7.Click
        OpenFile(btnOpenHis7.Text)
    End Sub

    Private Sub btnOpenHis8_Click(sender As Object, e As EventArgs) Handles btnOpenHis8.Click
        OpenFile(btnOpenHis8.Text)
    End Sub

    Private Sub btnOpenHis9_Click(sender As Object, e As EventArgs) Handles btnOpenHis9.Click
        OpenFile(btnOpenHis9.Text)
    End Sub

    Private Sub btnOpenHis10_Click(sender As Object, e As EventArgs) Handles btnOpenHis10.Click
        OpenFile(btnOpenHis10.Text)
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_Button1
    '   処理概要    : 設定ファイルのあるフォルダを開く
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim path As String
        ' Paths are taken from lblPath, which mirrors the current glossary file.
        If lblPath.Text <> "" Then
            path = IO.Path.GetDirectoryName(lblPath.Text)
            If My.Computer.FileSystem.DirectoryExists(path) Then
                ' Process.Start on a folder path opens it in the shell. Mono cannot do that, so
                ' elsewhere xdg-open opens it in the desktop's file manager.
                If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                    System.Diagnostics.Process.Start(path)
                Else
                    System.Diagnostics.Process.Start("xdg-open", """" & path & """")
                End If
            End If
        End If
    End Sub

    Private Sub 開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 開くToolStripMenuItem.Click
        OpenFileDialog1.InitialDirectory = Application.LocalUserAppDataPath
        ' Clears the designer default FileName "OpenFileDialog1" so the dialog opens with an empty
        ' name.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            OpenFile(OpenFileDialog1.FileName)

        End If
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_menuOpenHis1
    '   処理概要    : 用語リストを開く
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub menuOpenHis1_Click(sender As Object, e As EventArgs) Handles menuOpenHis1.Click
        ' The menu text holds the full path written by Initialize; empty slots are hidden.
        OpenFile(Me.menuOpenHis1.Text)
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_menuOpenHis2
    '   処理概要    : 用語リストを開く
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub menuOpenHis2_Click(sender As Object, e As EventArgs) Handles menuOpenHis2.Click
        OpenFile(Me.menuOpenHis2.Text)
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_menuOpenHis3
    '   処理概要    : 用語リストを開く
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub menuOpenHis3_Click(sender As Object, e As EventArgs) Handles menuOpenHis3.Click
        OpenFile(Me.menuOpenHis3.Text)
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_menuOpenHis4
    '   処理概要    : 用語リストを開く
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub menuOpenHis4_Click(sender As Object, e As EventArgs) Handles menuOpenHis4.Click
        OpenFile(Me.menuOpenHis4.Text)
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_menuOpenHis5
    '   処理概要    : 用語リストを開く
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub menuOpenHis5_Click(sender As Object, e As EventArgs) Handles menuOpenHis5.Click
        OpenFile(Me.menuOpenHis5.Text)
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_menuOpenHis6
    '   処理概要    : 用語リストを開く
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub menuOpenHis6_Click(sender As Object, e As EventArgs) Handles menuOpenHis6.Click
        OpenFile(Me.menuOpenHis6.Text)
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_menuOpenHis7
    '   処理概要    : 用語リストを開く
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub menuOpenHis7_Click(sender As Object, e As EventArgs) Handles menuOpenHis7.Click
        OpenFile(Me.menuOpenHis7.Text)
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_menuOpenHis8
    '   処理概要    : 用語リストを開く
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub menuOpenHis8_Click(sender As Object, e As EventArgs) Handles menuOpenHis8.Click
        OpenFile(Me.menuOpenHis8.Text)
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_menuOpenHis9
    '   処理概要    : 用語リストを開く
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub menuOpenHis9_Click(sender As Object, e As EventArgs) Handles menuOpenHis9.Click
        OpenFile(Me.menuOpenHis9.Text)
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_menuOpenHis10
    '   処理概要    : 用語リストを開く
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub menuOpenHis10_Click(sender As Object, e As EventArgs) Handles menuOpenHis10.Click
        OpenFile(Me.menuOpenHis10.Text)
    End Sub


    ''--------------------------------------------------------------------------------------
    '   処理名      : Click_btnHTML
    '   処理概要    : 用語リストをHTMLで出力する
    '   引数        : sender()      オブジェクト
    '                 e             情報
    '   返り値      : なし
    '   備考        : なし
    '--------------------------------------------------------------------------------------
    Private Sub btnHTML_Click(sender As Object, e As EventArgs) Handles btnHTML.Click
        ' Exports the whole map, not just the filtered rows; an empty map only shows a message.
        If termMap.Count > 0 Then
            '用語集のPath
            SaveFileDialog2.InitialDirectory = IO.Path.GetDirectoryName(lblPath.Text)
            SaveFileDialog2.DefaultExt = "html"

            ' FileNameの指定がある->その名称でHTMLファイルを作成する
            If SaveFileDialog2.ShowDialog() = DialogResult.OK Then

                'HTML変換
                writeHTML(SaveFileDialog2.FileName, termMap)

            End If
        Else
            MsgBox("用語が登録されていません。", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub ToolStripButton1_Click_1(sender As Object, e As EventArgs) Handles btnAddClipBoard.Click
        ' Capture is on only while the modal dialog runs. ShowDialog keeps pumping messages, so
        ' clipboard events still arrive on this thread.
        btnAddClipBoard.Tag = "ON"

        Dialog_Clipboard.lblStatus.Text = "- 受付中 -"
        Dialog_Clipboard.ShowDialog()

        ' Reset when the dialog closes, so later clipboard changes are ignored.
        btnAddClipBoard.Tag = ""

    End Sub
End Class

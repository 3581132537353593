<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"abc", "abc", "Text", "Fix"}, -1)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"スタッフ", "すたっふ", "Text", "TODO"}, -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ListTerm = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuMod = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cTODO = New System.Windows.Forms.CheckBox()
        Me.cPending = New System.Windows.Forms.CheckBox()
        Me.cFix = New System.Windows.Forms.CheckBox()
        Me.TextFilterGroup = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextFilterRuby = New System.Windows.Forms.TextBox()
        Me.TextFilterTerm = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblPath = New System.Windows.Forms.Label()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.textDescription2 = New System.Windows.Forms.WebBrowser()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ListRelation = New System.Windows.Forms.ListBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.btnOpen = New System.Windows.Forms.ToolStripDropDownButton()
        Me.btnOpenHis1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnOpenHis2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnOpenHis3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnOpenHis4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnOpenHis5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnOpenHis6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnOpenHis7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnOpenHis8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnOpenHis9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnOpenHis10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.開き直すToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuOpenHis1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuOpenHis2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuOpenHis3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuOpenHis4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuOpenHis5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuOpenHis6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuOpenHis7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuOpenHis8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuOpenHis9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuOpenHis10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAdd = New System.Windows.Forms.ToolStripButton()
        Me.btnMod = New System.Windows.Forms.ToolStripButton()
        Me.btnDel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnHTML = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSetting = New System.Windows.Forms.ToolStripButton()
        Me.btnVersion = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnAddClipBoard = New System.Windows.Forms.ToolStripButton()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(-4, 42)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListTerm)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(922, 451)
        Me.SplitContainer1.SplitterDistance = 305
        Me.SplitContainer1.TabIndex = 4
        '
        'ListTerm
        '
        Me.ListTerm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListTerm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListTerm.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListTerm.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListTerm.FullRowSelect = True
        Me.ListTerm.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2})
        Me.ListTerm.Location = New System.Drawing.Point(11, 7)
        Me.ListTerm.MultiSelect = False
        Me.ListTerm.Name = "ListTerm"
        Me.ListTerm.Size = New System.Drawing.Size(286, 441)
        Me.ListTerm.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListTerm.TabIndex = 0
        Me.ListTerm.UseCompatibleStateImageBehavior = False
        Me.ListTerm.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "用語"
        Me.ColumnHeader1.Width = 67
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "よみかた"
        Me.ColumnHeader2.Width = 89
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "グループ"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "状態"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuAdd, Me.menuMod, Me.menuDel})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 70)
        '
        'menuAdd
        '
        Me.menuAdd.Image = CType(resources.GetObject("menuAdd.Image"), System.Drawing.Image)
        Me.menuAdd.Name = "menuAdd"
        Me.menuAdd.Size = New System.Drawing.Size(124, 22)
        Me.menuAdd.Text = "用語追加"
        '
        'menuMod
        '
        Me.menuMod.Image = CType(resources.GetObject("menuMod.Image"), System.Drawing.Image)
        Me.menuMod.Name = "menuMod"
        Me.menuMod.Size = New System.Drawing.Size(124, 22)
        Me.menuMod.Text = "用語変更"
        '
        'menuDel
        '
        Me.menuDel.Image = CType(resources.GetObject("menuDel.Image"), System.Drawing.Image)
        Me.menuDel.Name = "menuDel"
        Me.menuDel.Size = New System.Drawing.Size(124, 22)
        Me.menuDel.Text = "用語削除"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(3, 7)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(607, 121)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.TextFilterGroup)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.TextFilterRuby)
        Me.TabPage1.Controls.Add(Me.TextFilterTerm)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(599, 95)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "絞り込み条件"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cTODO)
        Me.GroupBox3.Controls.Add(Me.cPending)
        Me.GroupBox3.Controls.Add(Me.cFix)
        Me.GroupBox3.Location = New System.Drawing.Point(257, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(106, 82)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "状態"
        '
        'cTODO
        '
        Me.cTODO.AutoSize = True
        Me.cTODO.Location = New System.Drawing.Point(19, 59)
        Me.cTODO.Name = "cTODO"
        Me.cTODO.Size = New System.Drawing.Size(55, 16)
        Me.cTODO.TabIndex = 2
        Me.cTODO.Text = "TODO"
        Me.cTODO.UseVisualStyleBackColor = True
        '
        'cPending
        '
        Me.cPending.AutoSize = True
        Me.cPending.Location = New System.Drawing.Point(19, 39)
        Me.cPending.Name = "cPending"
        Me.cPending.Size = New System.Drawing.Size(65, 16)
        Me.cPending.TabIndex = 1
        Me.cPending.Text = "書きかけ"
        Me.cPending.UseVisualStyleBackColor = True
        '
        'cFix
        '
        Me.cFix.AutoSize = True
        Me.cFix.Location = New System.Drawing.Point(19, 19)
        Me.cFix.Name = "cFix"
        Me.cFix.Size = New System.Drawing.Size(48, 16)
        Me.cFix.TabIndex = 0
        Me.cFix.Text = "完成"
        Me.cFix.UseVisualStyleBackColor = True
        '
        'TextFilterGroup
        '
        Me.TextFilterGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TextFilterGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TextFilterGroup.Location = New System.Drawing.Point(55, 69)
        Me.TextFilterGroup.Name = "TextFilterGroup"
        Me.TextFilterGroup.Size = New System.Drawing.Size(196, 19)
        Me.TextFilterGroup.TabIndex = 16
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(369, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(224, 81)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ヒント"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(7, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(201, 59)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "用語リストを絞り込みます"
        '
        'TextFilterRuby
        '
        Me.TextFilterRuby.Location = New System.Drawing.Point(55, 43)
        Me.TextFilterRuby.Name = "TextFilterRuby"
        Me.TextFilterRuby.Size = New System.Drawing.Size(196, 19)
        Me.TextFilterRuby.TabIndex = 14
        '
        'TextFilterTerm
        '
        Me.TextFilterTerm.Location = New System.Drawing.Point(54, 14)
        Me.TextFilterTerm.Name = "TextFilterTerm"
        Me.TextFilterTerm.Size = New System.Drawing.Size(197, 19)
        Me.TextFilterTerm.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 12)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "グループ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "よみかた"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "用語"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.lblPath)
        Me.TabPage2.Controls.Add(Me.lblCount)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(599, 95)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "情報"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(563, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 26)
        Me.Button1.TabIndex = 5
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lblPath
        '
        Me.lblPath.AutoSize = True
        Me.lblPath.Location = New System.Drawing.Point(98, 16)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(56, 12)
        Me.lblPath.TabIndex = 4
        Me.lblPath.Text = "データPath"
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Location = New System.Drawing.Point(98, 41)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(23, 12)
        Me.lblCount.TabIndex = 3
        Me.lblCount.Text = "0件"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "用語数"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "用語ファイル"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 127)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.textDescription2)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ListRelation)
        Me.SplitContainer2.Size = New System.Drawing.Size(612, 321)
        Me.SplitContainer2.SplitterDistance = 451
        Me.SplitContainer2.TabIndex = 1
        '
        'textDescription2
        '
        Me.textDescription2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.textDescription2.Location = New System.Drawing.Point(4, 7)
        Me.textDescription2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.textDescription2.Name = "textDescription2"
        Me.textDescription2.Size = New System.Drawing.Size(444, 311)
        Me.textDescription2.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "関連用語"
        '
        'ListRelation
        '
        Me.ListRelation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListRelation.FormattingEnabled = True
        Me.ListRelation.ItemHeight = 12
        Me.ListRelation.Location = New System.Drawing.Point(6, 22)
        Me.ListRelation.Name = "ListRelation"
        Me.ListRelation.Size = New System.Drawing.Size(142, 292)
        Me.ListRelation.Sorted = True
        Me.ListRelation.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 495)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(918, 23)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(106, 18)
        Me.ToolStripStatusLabel1.Text = "設定ファイルPath"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.btnOpen, Me.ToolStripDropDownButton1, Me.btnSave, Me.ToolStripSeparator2, Me.btnAdd, Me.btnAddClipBoard, Me.btnMod, Me.btnDel, Me.ToolStripSeparator1, Me.btnHTML, Me.ToolStripSeparator3, Me.btnSetting, Me.btnVersion})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(918, 39)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnNew
        '
        Me.btnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNew.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(36, 36)
        Me.btnNew.Text = "用語集を作る"
        '
        'btnOpen
        '
        Me.btnOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOpen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpenHis1, Me.btnOpenHis2, Me.btnOpenHis3, Me.btnOpenHis4, Me.btnOpenHis5, Me.btnOpenHis6, Me.btnOpenHis7, Me.btnOpenHis8, Me.btnOpenHis9, Me.btnOpenHis10})
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(45, 36)
        Me.btnOpen.Text = "ToolStripDropDownButton1"
        Me.btnOpen.ToolTipText = "用語集を開く"
        Me.btnOpen.Visible = False
        '
        'btnOpenHis1
        '
        Me.btnOpenHis1.Name = "btnOpenHis1"
        Me.btnOpenHis1.Size = New System.Drawing.Size(90, 22)
        Me.btnOpenHis1.Text = "1"
        '
        'btnOpenHis2
        '
        Me.btnOpenHis2.Name = "btnOpenHis2"
        Me.btnOpenHis2.Size = New System.Drawing.Size(90, 22)
        Me.btnOpenHis2.Text = "2"
        '
        'btnOpenHis3
        '
        Me.btnOpenHis3.Name = "btnOpenHis3"
        Me.btnOpenHis3.Size = New System.Drawing.Size(90, 22)
        Me.btnOpenHis3.Text = "3"
        '
        'btnOpenHis4
        '
        Me.btnOpenHis4.Name = "btnOpenHis4"
        Me.btnOpenHis4.Size = New System.Drawing.Size(90, 22)
        Me.btnOpenHis4.Text = "4"
        '
        'btnOpenHis5
        '
        Me.btnOpenHis5.Name = "btnOpenHis5"
        Me.btnOpenHis5.Size = New System.Drawing.Size(90, 22)
        Me.btnOpenHis5.Text = "5"
        '
        'btnOpenHis6
        '
        Me.btnOpenHis6.Name = "btnOpenHis6"
        Me.btnOpenHis6.Size = New System.Drawing.Size(90, 22)
        Me.btnOpenHis6.Text = "6"
        '
        'btnOpenHis7
        '
        Me.btnOpenHis7.Name = "btnOpenHis7"
        Me.btnOpenHis7.Size = New System.Drawing.Size(90, 22)
        Me.btnOpenHis7.Text = "7"
        '
        'btnOpenHis8
        '
        Me.btnOpenHis8.Name = "btnOpenHis8"
        Me.btnOpenHis8.Size = New System.Drawing.Size(90, 22)
        Me.btnOpenHis8.Text = "8"
        '
        'btnOpenHis9
        '
        Me.btnOpenHis9.Name = "btnOpenHis9"
        Me.btnOpenHis9.Size = New System.Drawing.Size(90, 22)
        Me.btnOpenHis9.Text = "9"
        '
        'btnOpenHis10
        '
        Me.btnOpenHis10.Name = "btnOpenHis10"
        Me.btnOpenHis10.Size = New System.Drawing.Size(90, 22)
        Me.btnOpenHis10.Text = "10"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.開くToolStripMenuItem, Me.開き直すToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(45, 36)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.ToolTipText = "用語集を開く"
        '
        '開くToolStripMenuItem
        '
        Me.開くToolStripMenuItem.Name = "開くToolStripMenuItem"
        Me.開くToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.開くToolStripMenuItem.Text = "開く"
        '
        '開き直すToolStripMenuItem
        '
        Me.開き直すToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuOpenHis1, Me.menuOpenHis2, Me.menuOpenHis3, Me.menuOpenHis4, Me.menuOpenHis5, Me.menuOpenHis6, Me.menuOpenHis7, Me.menuOpenHis8, Me.menuOpenHis9, Me.menuOpenHis10})
        Me.開き直すToolStripMenuItem.Name = "開き直すToolStripMenuItem"
        Me.開き直すToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.開き直すToolStripMenuItem.Text = "開き直す"
        '
        'menuOpenHis1
        '
        Me.menuOpenHis1.Name = "menuOpenHis1"
        Me.menuOpenHis1.Size = New System.Drawing.Size(90, 22)
        Me.menuOpenHis1.Text = "1"
        '
        'menuOpenHis2
        '
        Me.menuOpenHis2.Name = "menuOpenHis2"
        Me.menuOpenHis2.Size = New System.Drawing.Size(90, 22)
        Me.menuOpenHis2.Text = "2"
        '
        'menuOpenHis3
        '
        Me.menuOpenHis3.Name = "menuOpenHis3"
        Me.menuOpenHis3.Size = New System.Drawing.Size(90, 22)
        Me.menuOpenHis3.Text = "3"
        '
        'menuOpenHis4
        '
        Me.menuOpenHis4.Name = "menuOpenHis4"
        Me.menuOpenHis4.Size = New System.Drawing.Size(90, 22)
        Me.menuOpenHis4.Text = "4"
        '
        'menuOpenHis5
        '
        Me.menuOpenHis5.Name = "menuOpenHis5"
        Me.menuOpenHis5.Size = New System.Drawing.Size(90, 22)
        Me.menuOpenHis5.Text = "5"
        '
        'menuOpenHis6
        '
        Me.menuOpenHis6.Name = "menuOpenHis6"
        Me.menuOpenHis6.Size = New System.Drawing.Size(90, 22)
        Me.menuOpenHis6.Text = "6"
        '
        'menuOpenHis7
        '
        Me.menuOpenHis7.Name = "menuOpenHis7"
        Me.menuOpenHis7.Size = New System.Drawing.Size(90, 22)
        Me.menuOpenHis7.Text = "7"
        '
        'menuOpenHis8
        '
        Me.menuOpenHis8.Name = "menuOpenHis8"
        Me.menuOpenHis8.Size = New System.Drawing.Size(90, 22)
        Me.menuOpenHis8.Text = "8"
        '
        'menuOpenHis9
        '
        Me.menuOpenHis9.Name = "menuOpenHis9"
        Me.menuOpenHis9.Size = New System.Drawing.Size(90, 22)
        Me.menuOpenHis9.Text = "9"
        '
        'menuOpenHis10
        '
        Me.menuOpenHis10.Name = "menuOpenHis10"
        Me.menuOpenHis10.Size = New System.Drawing.Size(90, 22)
        Me.menuOpenHis10.Text = "10"
        '
        'btnSave
        '
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(36, 36)
        Me.btnSave.Text = "用語集を保存"
        Me.btnSave.ToolTipText = "用語集を保存"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'btnAdd
        '
        Me.btnAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(36, 36)
        Me.btnAdd.Text = "用語追加"
        Me.btnAdd.ToolTipText = "用語追加"
        '
        'btnMod
        '
        Me.btnMod.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMod.Image = CType(resources.GetObject("btnMod.Image"), System.Drawing.Image)
        Me.btnMod.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMod.Name = "btnMod"
        Me.btnMod.Size = New System.Drawing.Size(36, 36)
        Me.btnMod.Text = "用語変更"
        '
        'btnDel
        '
        Me.btnDel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Image)
        Me.btnDel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(36, 36)
        Me.btnDel.Text = "用語削除"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'btnHTML
        '
        Me.btnHTML.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnHTML.Image = CType(resources.GetObject("btnHTML.Image"), System.Drawing.Image)
        Me.btnHTML.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnHTML.Name = "btnHTML"
        Me.btnHTML.Size = New System.Drawing.Size(36, 36)
        Me.btnHTML.Text = "ToolStripButton1"
        Me.btnHTML.ToolTipText = "HTML出力"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'btnSetting
        '
        Me.btnSetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSetting.Image = CType(resources.GetObject("btnSetting.Image"), System.Drawing.Image)
        Me.btnSetting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(36, 36)
        Me.btnSetting.Text = "設定"
        '
        'btnVersion
        '
        Me.btnVersion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnVersion.Image = CType(resources.GetObject("btnVersion.Image"), System.Drawing.Image)
        Me.btnVersion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVersion.Name = "btnVersion"
        Me.btnVersion.Size = New System.Drawing.Size(36, 36)
        Me.btnVersion.Text = "バージョン情報"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "用語集|*.xml"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xml"
        Me.SaveFileDialog1.Filter = "用語集|*.xml"
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.DefaultExt = "html"
        Me.SaveFileDialog2.Filter = "用語集(html)|*.html"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(98, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(142, 12)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "クリップボードの中身チェック用"
        Me.Label8.Visible = False
        '
        'btnAddClipBoard
        '
        Me.btnAddClipBoard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddClipBoard.Image = CType(resources.GetObject("btnAddClipBoard.Image"), System.Drawing.Image)
        Me.btnAddClipBoard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddClipBoard.Name = "btnAddClipBoard"
        Me.btnAddClipBoard.Size = New System.Drawing.Size(36, 36)
        Me.btnAddClipBoard.Text = "用語登録(クリップボードから)"
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(918, 518)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Terms Manager"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ListTerm As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents ListRelation As System.Windows.Forms.ListBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textDescription2 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnVersion As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSetting As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cTODO As System.Windows.Forms.CheckBox
    Friend WithEvents cPending As System.Windows.Forms.CheckBox
    Friend WithEvents cFix As System.Windows.Forms.CheckBox
    Friend WithEvents TextFilterGroup As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextFilterRuby As System.Windows.Forms.TextBox
    Friend WithEvents TextFilterTerm As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuMod As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMod As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents lblPath As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOpen As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents btnOpenHis1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOpenHis2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOpenHis3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOpenHis4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOpenHis5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOpenHis6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOpenHis7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOpenHis8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOpenHis9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOpenHis10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 開くToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 開き直すToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuOpenHis1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuOpenHis2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuOpenHis3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuOpenHis4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuOpenHis5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuOpenHis6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuOpenHis7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuOpenHis8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuOpenHis9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuOpenHis10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnHTML As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnAddClipBoard As System.Windows.Forms.ToolStripButton

End Class

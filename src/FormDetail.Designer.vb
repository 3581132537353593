<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDetail
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDetail))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rTODO = New System.Windows.Forms.RadioButton()
        Me.rPending = New System.Windows.Forms.RadioButton()
        Me.rFix = New System.Windows.Forms.RadioButton()
        Me.txtRuby = New System.Windows.Forms.TextBox()
        Me.txtTerm = New System.Windows.Forms.TextBox()
        Me.TxtGroup = New System.Windows.Forms.TextBox()
        Me.labelTop = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.htmlPreview = New System.Windows.Forms.WebBrowser()
        Me.cRuby = New System.Windows.Forms.CheckBox()
        Me.cLoop = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(500, 532)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 14
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 15
        Me.Cancel_Button.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(41, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "用語"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "よみがな"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(41, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "グループ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(41, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "説明"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rTODO)
        Me.GroupBox1.Controls.Add(Me.rPending)
        Me.GroupBox1.Controls.Add(Me.rFix)
        Me.GroupBox1.Location = New System.Drawing.Point(44, 464)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(599, 62)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "状態"
        '
        'rTODO
        '
        Me.rTODO.AutoSize = True
        Me.rTODO.Location = New System.Drawing.Point(211, 28)
        Me.rTODO.Name = "rTODO"
        Me.rTODO.Size = New System.Drawing.Size(54, 16)
        Me.rTODO.TabIndex = 12
        Me.rTODO.TabStop = True
        Me.rTODO.Text = "TODO"
        Me.rTODO.UseVisualStyleBackColor = True
        '
        'rPending
        '
        Me.rPending.AutoSize = True
        Me.rPending.Location = New System.Drawing.Point(105, 28)
        Me.rPending.Name = "rPending"
        Me.rPending.Size = New System.Drawing.Size(64, 16)
        Me.rPending.TabIndex = 11
        Me.rPending.TabStop = True
        Me.rPending.Text = "書きかけ"
        Me.rPending.UseVisualStyleBackColor = True
        '
        'rFix
        '
        Me.rFix.AutoSize = True
        Me.rFix.Location = New System.Drawing.Point(20, 28)
        Me.rFix.Name = "rFix"
        Me.rFix.Size = New System.Drawing.Size(47, 16)
        Me.rFix.TabIndex = 10
        Me.rFix.TabStop = True
        Me.rFix.Text = "完成"
        Me.rFix.UseVisualStyleBackColor = True
        '
        'txtRuby
        '
        Me.txtRuby.Location = New System.Drawing.Point(122, 80)
        Me.txtRuby.Name = "txtRuby"
        Me.txtRuby.Size = New System.Drawing.Size(438, 19)
        Me.txtRuby.TabIndex = 2
        '
        'txtTerm
        '
        Me.txtTerm.Location = New System.Drawing.Point(122, 45)
        Me.txtTerm.Name = "txtTerm"
        Me.txtTerm.Size = New System.Drawing.Size(520, 19)
        Me.txtTerm.TabIndex = 1
        '
        'TxtGroup
        '
        Me.TxtGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtGroup.Location = New System.Drawing.Point(122, 122)
        Me.TxtGroup.Name = "TxtGroup"
        Me.TxtGroup.Size = New System.Drawing.Size(520, 19)
        Me.TxtGroup.TabIndex = 4
        '
        'labelTop
        '
        Me.labelTop.AutoSize = True
        Me.labelTop.Location = New System.Drawing.Point(123, 20)
        Me.labelTop.Name = "labelTop"
        Me.labelTop.Size = New System.Drawing.Size(0, 12)
        Me.labelTop.TabIndex = 9
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(123, 157)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(518, 301)
        Me.TabControl1.TabIndex = 10
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.txtDescription)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(510, 275)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "編集(html)"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(88, 7)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "改行"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(7, 7)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "太字"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(169, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 24)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "URL埋め込み"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(3, 37)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(504, 232)
        Me.txtDescription.TabIndex = 5
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.htmlPreview)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(510, 275)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "プレビュー"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'htmlPreview
        '
        Me.htmlPreview.Location = New System.Drawing.Point(3, 6)
        Me.htmlPreview.MinimumSize = New System.Drawing.Size(20, 20)
        Me.htmlPreview.Name = "htmlPreview"
        Me.htmlPreview.Size = New System.Drawing.Size(501, 263)
        Me.htmlPreview.TabIndex = 9
        '
        'cRuby
        '
        Me.cRuby.AutoSize = True
        Me.cRuby.Checked = True
        Me.cRuby.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cRuby.Location = New System.Drawing.Point(566, 82)
        Me.cRuby.Name = "cRuby"
        Me.cRuby.Size = New System.Drawing.Size(77, 16)
        Me.cRuby.TabIndex = 3
        Me.cRuby.Text = "用語と同じ"
        Me.cRuby.UseVisualStyleBackColor = True
        '
        'cLoop
        '
        Me.cLoop.AutoSize = True
        Me.cLoop.Checked = True
        Me.cLoop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cLoop.Location = New System.Drawing.Point(44, 540)
        Me.cLoop.Name = "cLoop"
        Me.cLoop.Size = New System.Drawing.Size(79, 16)
        Me.cLoop.TabIndex = 13
        Me.cLoop.Text = "続けて登録"
        Me.cLoop.UseVisualStyleBackColor = True
        '
        'FormDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(658, 570)
        Me.Controls.Add(Me.cLoop)
        Me.Controls.Add(Me.cRuby)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.labelTop)
        Me.Controls.Add(Me.TxtGroup)
        Me.Controls.Add(Me.txtTerm)
        Me.Controls.Add(Me.txtRuby)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDetail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "用語詳細"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rTODO As System.Windows.Forms.RadioButton
    Friend WithEvents rPending As System.Windows.Forms.RadioButton
    Friend WithEvents rFix As System.Windows.Forms.RadioButton
    Friend WithEvents txtRuby As System.Windows.Forms.TextBox
    Friend WithEvents txtTerm As System.Windows.Forms.TextBox
    Friend WithEvents TxtGroup As System.Windows.Forms.TextBox
    Friend WithEvents labelTop As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents htmlPreview As System.Windows.Forms.WebBrowser
    Friend WithEvents cRuby As System.Windows.Forms.CheckBox
    Friend WithEvents cLoop As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class

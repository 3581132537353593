' Shared helpers for a glossary of TermDAO records: blank-text checks, saving and loading the term
' table as flat XML at the path kept in My.Settings.TermList, and turning terms into HTML.
' SaveToXML and LoadFromXML are a pair: the writer emits five sibling elements per term, ending
' with Description, and the reader builds one TermDAO each time a Description's text arrives.
' replaceTag and BackToReplaceTag are the matching encode and decode steps for Description on each
' side. createTempHtml renders one term into a fixed temporary file, and writeHTML renders the
' whole table into one page; both are built from getTitle and getDescription.
Imports System.Xml

Module comFunction

    ''' <summary>
    ''' Sentinel written in place of an empty Description, so that every Description element has
    ''' text for the reader to see.
    ''' </summary>
    Private Const CST_VALUE_NONE As String = "@_@@none@@_@"

    ''' <summary>
    ''' NULLチェック
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function isNull(str As String)

        Dim ret As Boolean = True
        If Not IsNothing(str) Then
            ret = False
            Dim tmpStr As String = Replace(str, ControlChars.Lf, "")
            tmpStr = Replace(tmpStr, ControlChars.Cr, "")
            tmpStr = Replace(tmpStr, ControlChars.Tab, "")
            tmpStr = Replace(tmpStr, "　", "")
            ret = (Trim(tmpStr) = "")
        End If
        Return ret
    End Function

    ''' <summary>
    ''' NULL変換
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function NVL(str As String)
        ' Returns "" only for blank input; any other text comes back untouched, so "  a " keeps
        ' its spaces.
        Dim val As String = str
        If isNull(val) Then val = ""
        Return val
    End Function

    ''' <summary>
    ''' 用語集に追加
    ''' </summary>
    ''' <param name="termMap"></param>
    ''' <remarks></remarks>
    Public Sub SaveToXML(termMap As Hashtable)

        ' With no file path set yet, the user picks one through FormMain's save dialog; if the
        ' dialog is cancelled, nothing is written and the setting stays empty.
        If My.Settings.TermList = "" Then
            ' 用語集ファイルがまだない場合
            With FormMain
                .SaveFileDialog1.InitialDirectory = Application.UserAppDataPath
                .SaveFileDialog1.AddExtension = True
                .SaveFileDialog1.FileName = "新規用語集"
                If .SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    My.Settings.TermList = .SaveFileDialog1.FileName
                    .lblPath.Text = My.Settings.TermList
                Else
                    Exit Sub
                End If
            End With
        End If

        ' The file is overwritten in full on every save, and terms are written in the Hashtable's
        ' own order.
        Dim xw As New XmlTextWriter(My.Settings.TermList, System.Text.Encoding.UTF8)

        xw.WriteStartDocument()
        '要素<termMap>の開始
        xw.WriteStartElement("termMap")

        For Each term As TermDAO In termMap.Values

            ' 要素<Term>の作成
            xw.WriteElementString("Term", term.TERM)
            ' 要素<Ruby>の作成
            xw.WriteElementString("Ruby", term.RUBY)
            ' 要素<Group>の作成
            xw.WriteElementString("Group", term.Group)
            ' 要素<Status>の作成
            xw.WriteElementString("Status", term.STATUS)
            ' 要素<Description>の作成
            xw.WriteElementString("Description", replaceTag(term.DESCRIPTION))
        Next

        '終了タグを書き込む（</termMap>）
        xw.WriteEndDocument()

        xw.Close()

    End Sub

    ''' <summary>
    ''' 用語集を読み込み
    ''' </summary>
    ''' <param name="termMap"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function LoadFromXML(ByRef termMap As Hashtable) As String
        Dim path As String = ""
        Dim _tmpTermMap As New Hashtable()
        Try
            path = My.Settings.TermList
            If path = "" Then
                ' 用語集ファイルがまだない場合
                Return path
            End If

            ' The whole file is read into memory, then parsed from the string; clearing
            ' XmlResolver stops the reader from fetching anything outside that string.
            Dim fs As New System.IO.StreamReader(path, System.Text.Encoding.UTF8)
            Dim xr As New XmlTextReader(New System.IO.StringReader(fs.ReadToEnd()))
            xr.XmlResolver = Nothing

            Dim term As New TermDAO()

            ' 現在のノード名を覚えておく変数
            Dim nodeName As String = ""

            Try
                While (xr.Read())

                    ' Only element names and text nodes matter: the last element name seen decides
                    ' which field the next text fills, and nesting is ignored.
                    Select Case xr.NodeType
                        Case XmlNodeType.Element
                            nodeName = xr.Name
                        Case XmlNodeType.Text
                            Select Case nodeName
                                Case "Term"
                                    term.TERM = xr.Value
                                Case "Ruby"
                                    term.RUBY = xr.Value
                                Case "Group"
                                    term.Group = xr.Value
                                Case "Status"
                                    term.STATUS = xr.Value
                                Case "Description"
                                    ' Description is the last element of each record, so its text
                                    ' completes the record; a record that has no Description text
                                    ' is never added.
                                    term.DESCRIPTION = BackToReplaceTag(xr.Value)
                                    ' A repeated term makes Add throw, and the Catch below refuses
                                    ' the whole file.
                                    _tmpTermMap.Add(term.TERM, term)
                                    term = New TermDAO()
                            End Select
                    End Select
                End While
            Catch ex As Exception
                ' 読み込めない用語集は開かず、次の保存で上書きしないよう結び付けも外す
                MsgBox("用語集を読み込めませんでした。" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
                _tmpTermMap = termMap
                path = ""
            Finally
                xr.Close()
                fs.Close()
            End Try
        Catch ex As Exception

        End Try

        ' Reached after any error too: a missing file gives an empty map and its path stays in the
        ' settings; a broken one leaves the caller's map as it was and clears the path.
        termMap = _tmpTermMap
        My.Settings.TermList = path
        Return path

    End Function

    ''' <summary>
    ''' <と>を&lt;と&gt;に変換する(<や>をそのままhtmlに書くとタグと解釈される為)
    ''' </summary>
    ''' <param name="val"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function replaceTag(val As String)
        ' Escapes for storage, e.g. "a<b c" becomes "a&lt;b&nbsp;c"; BackToReplaceTag undoes it.
        ' The XML writer escapes "&" once more.
        Dim ret As String = val
        ret = ret.Replace("<", "&lt;")
        ret = ret.Replace(">", "&gt;")
        ret = ret.Replace(" ", "&nbsp;")
        If val = "" Then
            ret = CST_VALUE_NONE
        End If
        Return ret
    End Function

    ''' <summary>
    ''' &lt;と&gt;を<と>に変換する
    ''' </summary>
    ''' <param name="val"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function BackToReplaceTag(val As String)
        Dim ret As String = val
        ret = ret.Replace("&lt;", "<")
        ret = ret.Replace("&gt;", ">")
        ret = ret.Replace("&nbsp;", " ")
        If val = CST_VALUE_NONE Then
            ret = ""
        End If
        Return ret
    End Function

    ''' <summary>
    ''' 一時HTML作成
    ''' </summary>
    ''' <param name="term"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function createTempHtml(term As TermDAO)

        ' A single fixed path, so each call overwrites the previous temporary page.
        Dim tempPath As String = Application.LocalUserAppDataPath & "\temp.$$$"
        Dim ttl = getTitle(term)
        Dim desc As String = getDescription(term)

        Dim isNoHtmlTag As Boolean = False
        ' A description that already starts with "<html>" (in any case) is written as is, without
        ' the title. Shorter or other text is wrapped with the title in a head; "abc" has length 3
        ' and is wrapped.
        If desc.Length >= 6 Then
            isNoHtmlTag = (UCase(desc.Substring(0, 6)) <> "<HTML>")
        End If

        If (isNoHtmlTag) Or desc.Length < 6 Then
            ttl = "<head><meta content='text/html' charset='UTF-8'>" & ttl & "</head>"
            desc = "<html>" & ttl & desc & "</html>"
        End If

        System.IO.File.WriteAllText(tempPath, desc)

        Return tempPath

    End Function

    Private Function getTitle(term As TermDAO) As String
        Dim ret As String
        ret = "用語：<b>" & term.TERM & "</b>"
        ' The reading is shown only when it is set and differs from the term; for TERM "漢字" and
        ' RUBY "かんじ" the result is "用語：<b>漢字</b>(かんじ)<br><hr>".
        If term.RUBY <> "" And term.TERM <> term.RUBY Then
            ret &= "(" & term.RUBY & ")"
        End If
        ret &= "<br><hr>"

        Return ret
    End Function

    Private Function getDescription(term As TermDAO) As String
        Dim ret As String = term.DESCRIPTION

        ' The status notices are prepended to the raw description, so a term with a notice never
        ' begins with "<html>" and createTempHtml always wraps it.
        If term.STATUS = TermDAO.STATUS_PENDING Then
            ret = "<i>(この用語は書きかけです)</i><br><br>" & ret
        End If

        If term.STATUS = TermDAO.STATUS_TODO Then
            ret = "<i>(この用語はTODOが含まれています)</i><br><br>" & ret
        End If

        ' The term's own description is tested, not ret, so an empty one still gets the
        ' placeholder after any notice.
        If term.DESCRIPTION.Length = 0 Then
            ret &= "<i>未登録</i>"
        End If
        Return ret
    End Function

    Public Function getSerchString(str As String) As String
        ' Normalizes text for matching: trimmed, upper-cased, then widened and turned to hiragana,
        ' so " abc" becomes "ＡＢＣ".
        Dim ret As String = UCase(Trim(str))
        ret = StrConv(ret, VbStrConv.Wide Or VbStrConv.Hiragana, 0)
        Return ret
    End Function

    ''' <summary>
    ''' HTMLに吐き出し
    ''' </summary>
    ''' <param name="outName"></param>
    ''' <param name="termMap"></param>
    ''' <remarks></remarks>
    Public Sub writeHTML(outName As String, termMap As System.Collections.Hashtable)
        Dim tmp As String = ""
        tmp &= "<html><head><meta content='text/html' charset='UTF-8'></head>"
        tmp &= "<body leftmargin='0' topmargin='0' rightmargin='0' bottommargin='0'>"
        tmp &= "<div id='frame-all' style='width:100%;'>"
        tmp &= "<div id='title-box' style='border-bottom: 1px solid #777777; background-color : #DDDDDD;'>"
        ' The page heading is the output file name with every ".html" removed, e.g.
        ' "Glossary.html" gives "Glossary".
        tmp &= "<h1>" & System.IO.Path.GetFileName(outName).Replace(".html", "") & "</h1>"
        tmp &= "</div>"
        tmp &= "<div id='term-box' style='float: left; width:15%;height: 81%; border-right: 1px solid #777777; overflow-y: scroll;'>"
        tmp &= "<table><tr><td width='10'>&nbsp;</td><td>"
        ' Links use '#' plus the escaped term, matching the form ids below; both loops read the same
        ' table in its own unsorted order.
        For Each term As TermDAO In termMap.Values
            tmp &= "<p><a href='#" & Net.WebUtility.HtmlEncode(term.TERM) & "'>" & term.TERM & "</a></p>"
        Next
        tmp &= "</td></tr></table>"
        tmp &= "</div>"
        tmp &= "<div id='description-box' style='float: right;text-align: left; width: 84%; height: 81%; overflow-y: scroll;'>"
        tmp &= "<br>"
        For Each term As TermDAO In termMap.Values
            tmp &= "<form id='" & Net.WebUtility.HtmlEncode(term.TERM) & "'>"
            tmp &= getTitle(term)
            ' Descriptions go into the page as raw HTML, in the form they are held in the table.
            tmp &= getDescription(term)
            tmp &= "</form><br><br>"
        Next
        tmp &= "</div>"

        Dim now As String = DateTime.Now.ToString("yyyy/MM/dd HH:mm")

        tmp &= "<div id='copyright-box' style='clear: both;width: 100%;border-top: 1px solid #777777; background-color : #DDDDDD;'>"
        tmp &= "<div align='center'>created by Terms Maker<br>" & now & "</div><br>"
        tmp &= "</div>"
        tmp &= "</div>"

        tmp &= "</body></html>"

        System.IO.File.WriteAllText(outName, tmp)

    End Sub

End Module

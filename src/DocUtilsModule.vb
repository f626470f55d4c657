' Holds Word document helpers that work on the shared document g_doc. One group locks or unlocks
' regions: ProtectDoc and UnProtectDoc switch form protection on and off with the module-level
' password, and DoProtect toggles form protection on the sections lying between two named
' bookmarks. SetButton mirrors the protection state on a custom command bar, and UpdateWordInfo
' writes a document's password and lock flag to the word_info table. The other helpers strip
' Word's cell and paragraph marks from read text, count pages between two bookmarks and write text
' into a bookmark.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word.WdFieldType
Imports Office = Microsoft.Office.Core
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SQLite
Imports System.Reflection
Imports System.Windows.Forms

Module DocUtilsModule

#Region "通过书签锁定或解锁相应Section，以锁定特定区域；并通过ToggleButton1_CheckedChanged事件响应，锁定或解锁CommandBar中的相应按钮"

    ''' <summary>
    ''' The three start/end pairs name bookmarks in the document. Callers pass each pair together to
    ''' DoProtect or diffPage, so a start and its matching end must both exist for either call to do
    ''' anything.
    ''' </summary>
    Public secStart1 As String = "保护节点1开始"
    Public secEnd1 As String = "保护节点1结束"
    Public secStart2 As String = "保护节点2开始"
    Public secEnd2 As String = "保护节点2结束"
    Public secStart3 As String = "保护节点3开始"
    Public secEnd3 As String = "保护节点3结束"

    '将doc的密码保存在数据库的word_info表中
    Public password As String = "YOUR_DOC_PASSWORD"

    ''' <summary>
    ''' Updates the row whose type column equals docType. It returns the number of rows changed,
    ''' which is 0 when no row has that type or when any exception occurs. On an exception the
    ''' message is shown in a box instead of being passed to the caller.
    ''' </summary>
    Public Function UpdateWordInfo(ByVal docType As String, ByVal password As String, ByVal locked As String, ByVal fileName As String) As Integer
        Dim affectedRows As Integer = 0
        Try
            Dim sql As String = "UPDATE word_info SET password=@password,locked=@locked,filename=@fileName where type=@docType"
            Dim paramDocType As SQLiteParameter = New SQLiteParameter("@docType", docType)
            Dim paramPassword As SQLiteParameter = New SQLiteParameter("@password", password)
            Dim paramLocked As SQLiteParameter = New SQLiteParameter("@locked", locked)
            Dim paramFileName As SQLiteParameter = New SQLiteParameter("@fileName", fileName)
            Dim comm As SQLiteCommand = New SQLiteCommand(sql, DBHelper.GetConn())
            comm.Parameters.Add(paramDocType)
            comm.Parameters.Add(paramPassword)
            comm.Parameters.Add(paramLocked)
            comm.Parameters.Add(paramFileName)

            ' The connection is opened only after the command is built, and the Finally block
            ' closes it on both success and failure.
            DBHelper.OpenConn()
            affectedRows = comm.ExecuteNonQuery
        Catch ex As Exception
            MsgBox(ex.Message, , "提示")
        Finally
            DBHelper.CloseConn()
        End Try
        Return affectedRows
    End Function

    ''' <summary>
    ''' 设置工具栏按钮，根据word.doc是否保护
    ''' </summary>
    ''' <param name="enabled"></param>
    ''' <remarks></remarks>
    Public Sub SetButton(ByVal enabled As Boolean)
        Dim bar As Office.CommandBar
        Dim btn As Office.CommandBarControl

        ' Every command bar named My_Custom_Bar is updated, and control Ids 1 and 2 are matched on
        ' each one. When enabled is False, button 2 runs relieveProtectionDoc; when it is True,
        ' button 2 runs CheckProtectionDoc.
        For Each bar In g_doc.CommandBars
            If bar.Name = "My_Custom_Bar" Then
                For Each btn In bar.Controls
                    If btn.Id = 1 Then
                        btn.Enabled = enabled
                    End If
                    If btn.Id = 2 Then
                        If enabled = False Then
                            btn.Caption = "解除保护"
                            btn.OnAction = "relieveProtectionDoc"
                        Else
                            btn.Caption = "检查保护"
                            btn.OnAction = "CheckProtectionDoc"
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    Public Sub ProtectDoc()
        ' Protection is applied only when the document has none. Any protection that is already in
        ' place, of whatever type, is left as it is.
        If g_doc.ProtectionType = Word.WdProtectionType.wdNoProtection Then
            Dim protectionMode As Word.WdProtectionType = Word.WdProtectionType.wdAllowOnlyFormFields '只允许填写窗体域，文档的其他区域不可修改
            ' NoReset is passed as False, so Word resets form fields to their default values when
            ' it applies this protection.
            g_doc.Protect(protectionMode, False, password, False, False)
        End If
    End Sub

    Public Sub DoProtect(ByVal bool As Boolean, ByVal sectionStart As String, ByVal sectionEnd As String)
        Dim app As Word.Application
        app = g_doc.Application

        ' Nothing happens unless both bookmarks exist. The method moves the application's
        ' Selection to each bookmark to read its section number, so the user's cursor is left at
        ' the end bookmark afterwards.
        If g_doc.Bookmarks.Exists(sectionStart) = True And g_doc.Bookmarks.Exists(sectionEnd) = True Then
            Dim info As Integer
            Dim infoStart As Integer
            ' 找到开始标签所在的节
            app.Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, Missing.Value, Missing.Value, sectionStart)
            infoStart = CType(app.Selection.Information(Word.WdInformation.wdActiveEndSectionNumber), Integer)

            ' 找到结束标签所在的节
            app.Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, Missing.Value, Missing.Value, sectionEnd)
            info = CType(app.Selection.Information(Word.WdInformation.wdActiveEndSectionNumber), Integer)

            ' If the end bookmark is in the section right after the start one (start 2, end 3),
            ' only section 3 is toggled. Otherwise only the sections strictly between them are
            ' toggled (start 2, end 5 gives sections 3 and 4). When both bookmarks are in the same
            ' section, the loop has no iterations.
            If infoStart + 1 = info Then
                For i As Integer = infoStart + 1 To info
                    g_doc.Sections(i).ProtectedForForms = bool
                Next
            Else
                For i As Integer = infoStart + 1 To info - 1
                    g_doc.Sections(i).ProtectedForForms = bool
                Next
            End If
        End If
    End Sub

    Public Sub UnProtectDoc()
        g_doc.Unprotect(password)
    End Sub
#End Region

    Public Function filterWordTableText(ByVal str As String) As String
        ' Removes every Chr(7) (Word's end-of-cell mark) and every Chr(13), not just the ones at
        ' the end.
        If str = "" Then
            Return ""
        Else
            str = Replace(str, Chr(7), "") '删除末尾的Chr(7)
            str = Replace(str, Chr(13), "") '删除末尾的换行\r
            Return str
        End If
    End Function

    ''' <summary>
    ''' 过滤末尾的回车、换行等符号，处理生成的字符串
    ''' </summary>
    ''' <param name="str"></param>
    ''' <param name="substring">（最后一个\n字符）</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function filterWordText(ByVal str As String, Optional ByVal substring As Boolean = True) As String
        ' AscW reads the first character, so text that begins with a paragraph mark is treated as
        ' empty.
        If str = "" OrElse AscW(str) = 13 Then
            Return ""
        Else
            ' Reversing the string, replacing only the first Chr(13) and reversing it back removes
            ' only the last paragraph mark. For example, "A\rB\r\r" becomes "A\rB\r".
            str = StrReverse(Replace(StrReverse(str), StrReverse(Chr(13)), StrReverse(""), , 1, CompareMethod.Text))
            Dim tempStr As String = Replace(Replace(str, Chr(7), ""), Chr(13), Environment.NewLine) '用于下面判断的字符串
            If tempStr.Length > 0 AndAlso substring Then
                ' The remaining Chr(13) characters have become CRLF pairs, so a trailing LF means
                ' the text ends in a two-character newline, and both characters are cut.
                ' Continuing the example: "A\rB\r" becomes "A\r\nB\r\n", and the result is
                ' "A\r\nB".
                If tempStr.Substring(tempStr.Length - 1) = vbLf Then
                    tempStr = tempStr.Substring(0, tempStr.Length - 2)
                End If
            End If
            Return tempStr
        End If
    End Function

    Public Function diffPage(ByVal sectionStart As String, ByVal sectionEnd As String) As Integer
        ' Returns the end page minus the start page; for example, start on page 3 and end on page
        ' 5 gives 2. If either bookmark is missing, no Return runs, so the Integer default of 0
        ' comes back. Like DoProtect, it moves the Selection.
        If g_doc.Bookmarks.Exists(sectionStart) = True And g_doc.Bookmarks.Exists(sectionEnd) = True Then
            Dim pageStart As Integer, pageEnd As Integer
            g_doc.Application.Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, Missing.Value, Missing.Value, sectionStart)
            pageStart = g_doc.Application.Selection.Information(Word.WdInformation.wdActiveEndPageNumber)
            g_doc.Application.Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, Missing.Value, Missing.Value, sectionEnd)
            pageEnd = g_doc.Application.Selection.Information(Word.WdInformation.wdActiveEndPageNumber)
            Return pageEnd - pageStart
        End If
    End Function

    ''' <summary>
    ''' 将文本写入指定书签
    ''' </summary>
    Public Sub InputDocByBookmark(ByVal bookMark As String, ByVal text As String)
        ' A bookmark name that does not exist in the document raises an error from the Bookmarks
        ' collection.
        g_doc.Bookmarks(bookMark).Range.Text = text
    End Sub

End Module

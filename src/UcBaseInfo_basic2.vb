' Edits one stored record of basic project information, keyed by the shared g_docType, and mirrors
' it into a Word document. The constructor finds the target Word table from a bookmark and then
' init fills the text boxes from SQLite. Edit enables the fields and moves the shared
' _UCStateTables entry for _CurrentUCIndex to its EditClick state. Save runs Check, then
' InsertToWord, which writes bookmarks and table cells before inserting or updating the database
' row; on success Cancel disables the fields and reloads them from the database. Focus handlers
' put hints in the shared g_lblHint and point the g_tvCode tree at the discipline boxes.
Imports System.Data.SQLite
Imports Microsoft.Office.Interop

Public Class UcBaseInfo_basic2
    Implements IUserControl

    ''' <summary>
    ''' Word table resolved once in the constructor; InsertToWord writes cells (12,2), (12,4),
    ''' (13,2) and (13,4), so the table must have at least 13 rows and 4 columns.
    ''' </summary>
    Private table As Word.Table

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal bookMarkStart As String)
        InitializeComponent()
        ' InsertToWord reads the candidate through g_candidate rather than txtCandidate, so this
        ' assignment must come before any Save.
        g_candidate = txtCandidate
        table = New BookMarksRange(bookMarkStart, Nothing).Table()
        ' The table is resolved before init, so a failed database load still leaves the control
        ' able to write to Word.
        init()
        Me.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' txtCandidate is not in this list, so Edit and Cancel leave its enabled state as it is.
    ''' </summary>
    Public Sub setEnabled(enable As Boolean)
        Me.txtSubjectNo.Enabled = enable
        Me.txtDisciplineName.Enabled = enable
        Me.txtRelatedDisc.Enabled = enable
        Me.txtFilingDate.Enabled = enable
        Me.txtDisciplineCode.Enabled = enable
        Me.txtRelatedDiscCode.Enabled = enable
    End Sub

    Public Sub Cancel() Implements IUserControl.Cancel
        '还原控件
        setEnabled(False)
        '还原数据
        init()
    End Sub

    Public Sub Edit() Implements IUserControl.Edit
        setEnabled(True)
        ' The shared state entry is replaced, not modified, so the value stored for this index
        ' after the call is whatever EditClick returns.
        _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).EditClick
    End Sub

    Private Function Check() As Boolean
        Dim subject_no As String = txtSubjectNo.Text
        If IsEmpty(subject_no) Then
            alertMsg("申报编号 不能为空", "提示")
            txtSubjectNo.Focus()
            Return False
        Else
            ' The pattern needs exactly 14 characters: 2019, four digits, a 2, one character from
            ' the class [1,3], then four digits.
            Dim subNoRegex As New System.Text.RegularExpressions.Regex("^2019([0-9]{4}2[1,3][0-9]{4})$")
            Dim subNoMatch As System.Text.RegularExpressions.Match = subNoRegex.Match(subject_no)
            If subNoMatch.Success Then
                ' Characters 9 and 10 are the type code; for 20190001230456 this yields "23",
                ' which must equal g_docType exactly or the number is rejected.
                Dim subString = subject_no.Substring(8, 2)
                If Not subString.Equals(g_docType) Then
                    alertMsg("申报编号中 基金类型不正确！", "提示")
                    txtSubjectNo.Focus()
                    Return False
                End If
            Else
                alertMsg("申报编号 格式不正确！", "提示")
                txtSubjectNo.Focus()
                Return False
            End If
        End If
        Dim filing_date As String = txtFilingDate.Text
        If IsEmpty(filing_date) Then
            alertMsg("推荐日期" + " 不能为空", "提示")
            txtFilingDate.Focus()
            Return False
        Else
            ' IsDate is UtilsModule's strict check, so only YYYY-MM-DD passes. The text is stored in
            ' Word and the database as typed.
            If Not IsDate(filing_date) Then
                alertMsg("推荐日期" + " 格式不正确 如：2017-01-01", "提示")
                txtFilingDate.Focus()
                Return False
            End If
        End If

        ' Only the discipline name is required; codes and the related discipline may be saved
        ' empty.
        Dim disc_name As String = txtDisciplineName.Text
        If IsEmpty(disc_name) Then
            alertMsg("学科名称" + " 不能为空", "提示")
            txtDisciplineName.Focus()
            Return False
        End If

        Return True
    End Function

    Public Function Save() As Boolean Implements IUserControl.Save
        ' AndAlso means nothing is written to Word or the database unless every field check passes
        ' first.
        If Check() AndAlso InsertToWord() Then
            '保存后处理
            Cancel()
            Return True
        End If
        Return False
    End Function

    Private Sub init()
        Dim reader As SQLiteDataReader = Nothing
        Try
            If DBHelper.OpenConn() Then
                ' Only one row per doc_type is expected; if several match, the loop leaves the
                ' boxes holding the last one read, and if none match the boxes keep their current
                ' text.
                Dim sqlString = "SELECT subject_no, filing_date, candidate, disc_name, disc_code, related_disc, related_disc_code FROM proj_basicinfo where doc_type=@docType"
                Dim docTypeParam As New SQLiteParameter("@docType", g_docType)
                Dim sqlCom As SQLiteCommand = New SQLiteCommand(sqlString, DBHelper.GetConn)
                sqlCom.Parameters.Add(docTypeParam)
                reader = sqlCom.ExecuteReader()
                '从数据库查询结果
                While reader.Read()
                    txtSubjectNo.Text = reader("subject_no").ToString
                    txtCandidate.Text = reader("candidate").ToString
                    txtFilingDate.Text = reader("filing_date").ToString
                    txtDisciplineName.Text = reader("disc_name").ToString
                    txtDisciplineCode.Text = reader("disc_code").ToString
                    txtRelatedDisc.Text = reader("related_disc").ToString
                    txtRelatedDiscCode.Text = reader("related_disc_code").ToString
                End While
            End If
        Catch ex As Exception
            ' Load errors are only shown; the boxes keep whatever text they already had.
            alertMsg(ex.Message, "提示")
        Finally
            If reader IsNot Nothing Then reader.Close()
            DBHelper.CloseConn()
        End Try
    End Sub

    Private Function InsertToWord() As Boolean
        '所有的文本框恢复, 保证修改页面后, 原先的文本框恢复
        doTextAlignIsRight(Nothing)
        InputDocByBookmark("课题编号", txtSubjectNo.Text)
        InputDocByBookmark("学科代码1", txtDisciplineCode.Text)
        InputDocByBookmark("学科代码2", txtRelatedDiscCode.Text)
        InputDocByBookmark("推荐日期", txtFilingDate.Text)
        ' versionNo is written from shared state, not from any box on this control.
        InputDocByBookmark("版本号", versionNo)
        ' Row 12 holds the main discipline and row 13 the related one; column 2 is the name and
        ' column 4 the code.
        table.Cell(12, 2).Range.Text = txtDisciplineName.Text
        table.Cell(12, 4).Range.Text = txtDisciplineCode.Text
        table.Cell(13, 2).Range.Text = txtRelatedDisc.Text
        table.Cell(13, 4).Range.Text = txtRelatedDiscCode.Text
        '数据库操作
        Dim reader As SQLiteDataReader = Nothing
        Try
            If DBHelper.OpenConn() Then
                ' This query only decides between insert and update; its reader stays open on the
                ' same connection while the write runs.
                Dim sqlText = "select * from proj_basicinfo where doc_type=@docType"
                Dim sqlCom = New SQLiteCommand(sqlText, DBHelper.GetConn)
                sqlCom.Parameters.Add(New SQLiteParameter("@docType", g_docType))
                reader = sqlCom.ExecuteReader
                ' No existing row means insert; otherwise the update below rewrites every row
                ' carrying this doc_type.
                If Not reader.Read Then
                    'save
                    Dim sqlString = "insert into proj_basicinfo(subject_no, filing_date, disc_name, disc_code, related_disc, related_disc_code, doc_type, candidate) values(@subject_no, @filing_date, @disc_name, @disc_code,@related_disc, @related_disc_code, @doc_type ,@candidate)"
                    Dim sqlCom2 = New SQLiteCommand(sqlString, DBHelper.GetConn)
                    sqlCom2.Parameters.Add(New SQLiteParameter("@subject_no", txtSubjectNo.Text))
                    sqlCom2.Parameters.Add(New SQLiteParameter("@filing_date", txtFilingDate.Text))
                    sqlCom2.Parameters.Add(New SQLiteParameter("@disc_name", txtDisciplineName.Text))
                    sqlCom2.Parameters.Add(New SQLiteParameter("@disc_code", txtDisciplineCode.Text))
                    sqlCom2.Parameters.Add(New SQLiteParameter("@related_disc", txtRelatedDisc.Text))
                    sqlCom2.Parameters.Add(New SQLiteParameter("@related_disc_code", txtRelatedDiscCode.Text))
                    ' The candidate value comes from g_candidate, set in the constructor to this
                    ' control's txtCandidate.
                    sqlCom2.Parameters.Add(New SQLiteParameter("@candidate", g_candidate.Text))
                    sqlCom2.Parameters.Add(New SQLiteParameter("@doc_type", g_docType))
                    sqlCom2.ExecuteNonQuery()
                Else
                    'update
                    Dim sqlString = "update proj_basicinfo set subject_no = @subject_no, filing_date = @filing_date, disc_name = @disc_name, disc_code = @disc_code, related_disc =@related_disc, related_disc_code = @related_disc_code ,candidate=@candidate where doc_type = @doc_type"
                    Dim sqlCom2 = New SQLiteCommand(sqlString, DBHelper.GetConn)
                    sqlCom2.Parameters.Add(New SQLiteParameter("@subject_no", txtSubjectNo.Text))
                    sqlCom2.Parameters.Add(New SQLiteParameter("@filing_date", txtFilingDate.Text))
                    sqlCom2.Parameters.Add(New SQLiteParameter("@disc_name", txtDisciplineName.Text))
                    sqlCom2.Parameters.Add(New SQLiteParameter("@disc_code", txtDisciplineCode.Text))
                    sqlCom2.Parameters.Add(New SQLiteParameter("@related_disc", txtRelatedDisc.Text))
                    sqlCom2.Parameters.Add(New SQLiteParameter("@related_disc_code", txtRelatedDiscCode.Text))
                    sqlCom2.Parameters.Add(New SQLiteParameter("@candidate", g_candidate.Text))
                    sqlCom2.Parameters.Add(New SQLiteParameter("@doc_type", g_docType))
                    sqlCom2.ExecuteNonQuery()
                End If
            End If
        Catch ex As Exception
            ' The Word bookmarks and cells are already written at this point. A database failure
            ' shows a message, and Save returns False and keeps the edits.
            alertMsg(ex.Message, "提示")
            Return False
        Finally
            ' A reader left open keeps the closed connection's lock on the file.
            If reader IsNot Nothing Then reader.Close()
            DBHelper.CloseConn()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Last control handed to doTextAlignIsRight, so the next call can restore that control's
    ''' alignment.
    ''' </summary>
    Private selCtrl As TextBox
    Private Sub doTextAlignIsRight(obj As Object)
        '恢复之前获得焦点的文本框的对齐方式
        If selCtrl IsNot Nothing Then
            ' Alignment is restored only when focus moves to a different object and the previous
            ' box is tagged "number".
            If selCtrl IsNot obj Then
                If selCtrl.Tag.Equals("number") Then
                    selCtrl.TextAlign = HorizontalAlignment.Right
                End If
            End If
        End If
        ' Stores the new object, so passing Nothing leaves no control to restore next time.
        selCtrl = obj
    End Sub

    Public Function Add() As Boolean Implements IUserControl.Add
        ' Returns False because this control edits one fixed record and has no rows to add.
        Return False
    End Function

    Public Sub Del() Implements IUserControl.Del

    End Sub

    ''' <summary>
    ''' Reports zero rows, consistent with Add, Del and the move methods doing nothing.
    ''' </summary>
    Public Function GetRowsCount() As Integer Implements IUserControl.GetRowsCount
        Return 0
    End Function

    Public Sub MoveDown() Implements IUserControl.MoveDown

    End Sub

    Public Sub MoveUp() Implements IUserControl.MoveUp

    End Sub

    Private Sub txtSubjectNo_GotFocus(sender As Object, e As EventArgs) Handles txtSubjectNo.GotFocus
        ' A Nothing target means picks made in g_tvCode are not routed to this box, unlike the two
        ' discipline-name boxes.
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "课题编号，在检查保护前必须填写。"
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtFilingDate_GotFocus(sender As Object, e As EventArgs) Handles txtFilingDate.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "按""年月日（YYYY-MM-DD）""格式填写，如果不清楚具体日期，请将""日（DD）""填写为""01""。"
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtCandidate_GotFocus(sender As Object, e As EventArgs) Handles txtCandidate.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "项目申请人（申请者），青年教师奖申请人即为被推荐人。"
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtDisciplineName_GotFocus(sender As Object, e As EventArgs) Handles txtDisciplineName.GotFocus
        ' Pairs the name box with its code box, so a pick from g_tvCode fills both.
        SetSelectedCtrl(sender, txtDisciplineCode, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），可用鼠标单击输入，系统将自动在栏目中填入相应内容。要求尽可能填写到三级学科，在没有三级学科情况下填写二级学科。学科代码栏系统将自动填写。"
        ' The cast requires the sender to be a TextBoxEx; its Tag, taken as text, is passed to
        ' getNode together with g_tvCode.
        Dim txtCtrl As TextBoxEx = CType(sender, TextBoxEx)
        Dim codeTag As String = CStr(txtCtrl.Tag)
        getNode(codeTag, g_tvCode, Nothing, True, True)
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtDisciplineCode_GotFocus(sender As Object, e As EventArgs) Handles txtDisciplineCode.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "选择学科名称时，自动填入。"
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtRelatedDisc_GotFocus(sender As Object, e As EventArgs) Handles txtRelatedDisc.GotFocus
        ' Same pairing as the main discipline, targeting the related-discipline name and code
        ' boxes.
        SetSelectedCtrl(sender, txtRelatedDiscCode, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），可用鼠标单击输入，系统将自动在栏目中填入相应内容。要求尽可能填写到三级学科，在没有三级学科情况下填写二级学科。学科代码栏系统将自动填写。"
        Dim txtCtrl As TextBoxEx = CType(sender, TextBoxEx)
        Dim codeTag As String = CStr(txtCtrl.Tag)
        getNode(codeTag, g_tvCode, Nothing, True, True)
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtRelatedDisc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRelatedDisc.KeyPress
        ' Backspace clears both the related discipline and its code together, so a name is never
        ' left without its matching code.
        If e.KeyChar = ChrW(Keys.Back) Then
            txtRelatedDisc.Text = ""
            txtRelatedDiscCode.Text = ""
            e.Handled = False
        Else
            ' Any other key is swallowed, so the field can only be filled from the code tree.
            e.Handled = True
        End If
    End Sub

    Private Sub txtRelatedDiscCode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRelatedDiscCode.KeyPress
        ' Mirrors the name box: Backspace in the code box also clears the pair, and other typing
        ' is blocked.
        If e.KeyChar = ChrW(Keys.Back) Then
            txtRelatedDisc.Text = ""
            txtRelatedDiscCode.Text = ""
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    
End Class

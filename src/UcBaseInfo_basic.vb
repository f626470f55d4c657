' Edits the basic project information for the current fund type, held in the global g_docType, and
' keeps three copies in step: the form's text boxes, one row of the SQLite table proj_basicinfo,
' and a Word document's bookmarks plus a table located from a bookmark. The bookmark constructor
' finds the table and loads the row through init. Edit enables the controls, and Save runs Check,
' then InsertToWord, then Cancel, which disables the controls and reloads them from the database.
' Coded fields show a display name in a text box and keep the raw code in a companion label. The
' focus handlers share selCtrl so that numeric boxes are left-aligned while being typed in and
' right-aligned again once focus leaves them.
Imports System.Text.RegularExpressions
Imports Microsoft.Office.Interop.Word

Public Class UcBaseInfo_basic
    Implements IUserControl

    ''' <summary>
    ''' Only the bookmark constructor sets this. InsertToWord writes cells by fixed row and column
    ''' through it, so saving depends on that constructor having run.
    ''' </summary>
    Dim wordTable As Table
    ''' <summary>
    ''' Holds the numeric box that last took focus. doTextAlignIsRight reads it to restore right
    ''' alignment when focus moves on, then replaces it.
    ''' </summary>
    Dim selCtrl As TextBox = Nothing

    ''' <summary>
    ''' Creates the controls only: no Word table is resolved and nothing is loaded from the
    ''' database.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' InitializeComponent must come before init, because init writes into the text boxes it
    ''' creates. The table must also be resolved before any Save.
    ''' </summary>
    Public Sub New(ByVal bookMarkStart As String)

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        wordTable = New BookMarksRange(bookMarkStart, Nothing).Table()

        ' Fills the boxes from the stored row for g_docType. If no row exists, they keep their
        ' designer contents.
        init()
        Me.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Disables the controls and reloads them from the database, so unsaved edits are replaced by
    ''' the stored row. Save also calls this after a successful write.
    ''' </summary>
    Public Sub Cancel() Implements IUserControl.Cancel
        SetCtrlEnabled(Me.TableLayoutPanel1, False)
        init()
    End Sub

    Public Sub Edit() Implements IUserControl.Edit
        SetCtrlEnabled(Me.TableLayoutPanel1, True)
        ' The state entry at _CurrentUCIndex is replaced by whatever its EditClick returns. The
        ' shared state list is changed here as well as the controls.
        _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).EditClick()
    End Sub

    ''' <summary>
    ''' Checks fields in a fixed order and stops at the first failure, showing a message. Usually
    ''' focus moves to the failing box, but a wrong subject number format or fund type does not move
    ''' focus. The related discipline and both code boxes are not checked.
    ''' </summary>
    Private Function Check() As Boolean
        Dim subNo As String = Me.txtSubNo.Text
        If IsEmpty(subNo) Then
            alertMsg("课题编号 不能为空", "提示")
            Me.txtSubNo.Focus()
            Return False
        Else
            ' The pattern needs "2019" followed by four digits, a "2", one character from the
            ' class [1,3], and four digits, so 14 characters in all. Example: 20190001210005
            ' matches, and Substring(8, 2) then takes the characters at index 8 and 9, which are
            ' "21".
            Dim subNoRegex = New Regex("^2019([0-9]{4}2[1,3][0-9]{4})$")
            Dim subNoMatch As Match = subNoRegex.Match(subNo)
            If (subNoMatch.Success) Then
                Dim str As String = subNo.Substring(8, 2)
                ' The two characters cut from the subject number must equal the current fund type
                ' as text. With g_docType "21", the example 20190001210005 passes and
                ' 20190001230005 fails.
                If Not str.Equals(g_docType) Then
                    alertMsg("课题编号中 基金类型不正确！", "提示")
                    Return False
                End If
            Else
                alertMsg("课题编号 格式不正确！", "提示")
                Return False
            End If

            Dim filingDate As String = Me.txtFilingDate.Text
            If IsEmpty(filingDate) Then
                alertMsg("申请日期 不能为空", "提示")
                Me.txtFilingDate.Focus()
                Return False
            Else
                ' IsDate accepts any string the current culture can read as a date, so layouts
                ' other than the hinted 2017-01-01 can also pass.
                If Not IsDate(filingDate) Then
                    alertMsg("申请日期 格式不正确 如：2017-01-01", "提示")
                    Me.txtFilingDate.Focus()
                    Return False
                Else
                    Dim SubName As String = Me.txtSubName.Text
                    If IsEmpty(SubName) Then
                        alertMsg("课题名称 不能为空", "提示")
                        Me.txtSubName.Focus()
                        Return False
                    Else
                        Dim DiscName As String = Me.txtDiscName.Text
                        If IsEmpty(DiscName) Then
                            alertMsg("学科名称 不能为空", "提示")
                            Me.txtDiscName.Focus()
                            Return False
                        Else
                            Dim topic As String = Me.txtTopic.Text
                            If IsEmpty(topic) Then
                                alertMsg("主题词 不能为空", "提示")
                                Me.txtTopic.Focus()
                                Return False
                            Else
                                Dim groupPopu As String = Me.txtGroupPopu.Text
                                If IsEmpty(groupPopu) Then
                                    alertMsg("课题组人数 不能为空", "提示")
                                    Me.txtGroupPopu.Focus()
                                    Return False
                                Else
                                    Dim under35 As String = Me.txtUnder35.Text
                                    If IsEmpty(under35) Then
                                        alertMsg("35岁以下人数 不能为空", "提示")
                                        Me.txtUnder35.Focus()
                                        Return False
                                    End If

                                    ' Both counts are compared as integers, and equality passes: 5
                                    ' under 35 out of a group of 5 is accepted, while 6 out of 5
                                    ' is rejected.
                                    If Integer.Parse(under35) > Integer.Parse(groupPopu) Then
                                        alertMsg("35岁以下人数 不能大于课题总人数", "提示")
                                        Me.txtUnder35.Focus()
                                        Return False
                                    End If

                                    Dim studyType As String = Me.txtStudyType.Text
                                    If IsEmpty(studyType) Then
                                        alertMsg("研究类型 不能为空", "提示")
                                        Me.txtStudyType.Focus()
                                        Return False
                                    Else
                                        Dim applyFund As String = Me.txtApplyFund.Text
                                        If IsEmpty(applyFund) Then
                                            alertMsg("申请资助金额 不能为空", "提示")
                                            Me.txtApplyFund.Focus()
                                            Return False
                                        Else
                                            Dim elseSubsidy As String = Me.txtElseSubsidy.Text
                                            If IsEmpty(elseSubsidy) Then
                                                alertMsg("是否得到其他资助 不能为空", "提示")
                                                Me.txtElseSubsidy.Focus()
                                                Return False
                                            Else
                                                Dim startDate As String = Me.txtStartDate.Text
                                                If IsEmpty(startDate) Then
                                                    alertMsg("开始日期 不能为空", "提示")
                                                    Me.txtStartDate.Focus()
                                                    Return False
                                                Else
                                                    If Not IsDate(startDate) Then
                                                        alertMsg("开始日期 格式不正确 如：2017-01-01", "提示")
                                                        Me.txtStartDate.Focus()
                                                        Return False
                                                    Else
                                                        Dim endDate As String = Me.txtEndDate.Text
                                                        If IsEmpty(endDate) Then
                                                            alertMsg("结束日期 不能为空", "提示")
                                                            Me.txtEndDate.Focus()
                                                            Return False
                                                        Else
                                                            If Not IsDate(endDate) Then
                                                                alertMsg("结束日期 格式不正确 如：2017-01-01", "提示")
                                                                Me.txtEndDate.Focus()
                                                                Return False
                                                            Else
                                                                If Not IsEmpty(txtStartDate.Text) And Not IsEmpty(txtEndDate.Text) Then
                                                                    ' 结束日期不能小于开始日期
                                                                    Dim datetimeStart As DateTime = DateTime.Parse(txtStartDate.Text)
                                                                    Dim datetimeEnd As DateTime = DateTime.Parse(txtEndDate.Text)

                                                                    ' Compare is positive only when the start date is
                                                                    ' later than the end date, so a start and end on the
                                                                    ' same day passes.
                                                                    If DateTime.Compare(datetimeStart, datetimeEnd) > 0 Then
                                                                        MsgBox("结束日期小于开始日期，请重新填写", , "提示")
                                                                        Me.txtEndDate.Focus()
                                                                        Return False
                                                                    End If
                                                                End If

                                                                ' The abstract is checked last, after the date
                                                                ' order, so a date error is reported first even when
                                                                ' the abstract is also empty.
                                                                Dim abstract As String = Me.txtAbstract.Text
                                                                If IsEmpty(abstract) Then
                                                                    alertMsg("预计成果摘要 不能为空", "提示")
                                                                    Me.txtAbstract.Focus()
                                                                    Return False
                                                                End If

                                                                Return True
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Check runs first, so nothing is written to Word or the database unless every field passes.
    ''' After a successful write, Cancel disables the controls and reloads them through init, so the
    ''' form then shows what was stored. A failed write returns False and keeps the edits.
    ''' </summary>
    Public Function Save() As Boolean Implements IUserControl.Save
        If Not Check() Then
            Return False
        End If

        If Not InsertToWord() Then
            Return False
        End If
        Cancel()

        Return True
    End Function

    ''' <summary>
    ''' Reads the row for g_docType with a parameterised query. Two subqueries turn the stored
    ''' study_type and else_subsidy codes into names from code_info, filtered by the tags
    ''' 'studyType' and 'yesOrNo'. Any exception goes to alertMsg instead of leaving the method.
    ''' </summary>
    Private Sub init()
        Try
            If OpenConn() Then
                Dim sql As String = "SELECT subject_no, subject_name, filing_date, disc_name, disc_code, related_disc, related_disc_code, topic, group_popu, under_35, study_type, " & _
                                "( SELECT c.name FROM code_info c WHERE c.code = study_type AND c.tag = 'studyType' ) AS study_type_name," & _
                                " apply_fund, else_subsidy, ( SELECT c.name FROM code_info c WHERE c.code = else_subsidy AND c.tag = 'yesOrNo' ) AS else_subsidy_name, " & _
                                "start_date, end_date, abstract, doc_type FROM proj_basicinfo where doc_type=@docType"
                Dim p_docType As New SQLite.SQLiteParameter("@docType", g_docType)
                Dim sqlCommand As New SQLite.SQLiteCommand(sql, GetConn)
                sqlCommand.Parameters.Add(p_docType)

                Dim sqlDr As SQLite.SQLiteDataReader = sqlCommand.ExecuteReader()

                ' Each row read overwrites every box, so with several rows the last one wins.
                ' InsertToWord deletes before inserting to keep this to one row.
                While sqlDr.Read()
                    Me.txtSubNo.Text = sqlDr("subject_no").ToString()
                    Me.txtSubName.Text = sqlDr("subject_name").ToString()
                    Me.txtFilingDate.Text = sqlDr("filing_date").ToString()
                    Me.txtDiscName.Text = sqlDr("disc_name").ToString()
                    Me.txtRelatedDisc.Text = sqlDr("related_disc").ToString()
                    ' The name goes into the visible box and the raw code into the label beside
                    ' it. InsertToWord stores the label's code in the database and writes the
                    ' box's name into Word, so the two must stay paired.
                    Me.txtStudyType.Text = sqlDr("study_type_name").ToString()
                    Me.lblStudyType.Text = sqlDr("study_type").ToString()
                    Me.txtDiscCode.Text = sqlDr("disc_code").ToString()
                    Me.txtRelatedDiscCode.Text = sqlDr("related_disc_code").ToString()
                    Me.txtApplyFund.Text = sqlDr("apply_fund").ToString()
                    Me.txtStartDate.Text = sqlDr("start_date").ToString()
                    Me.txtEndDate.Text = sqlDr("end_date").ToString()
                    Me.txtGroupPopu.Text = sqlDr("group_popu").ToString()
                    Me.txtUnder35.Text = sqlDr("under_35").ToString()
                    ' Same name and code split as study type: the box shows the code_info name,
                    ' and the label keeps else_subsidy's stored code.
                    Me.txtElseSubsidy.Text = sqlDr("else_subsidy_name").ToString()
                    Me.lblElseSubsidy.Text = sqlDr("else_subsidy").ToString()
                    Me.txtTopic.Text = sqlDr("topic").ToString()
                    Me.txtAbstract.Text = sqlDr("abstract").ToString()
                End While

                sqlDr.Close()
                CloseConn()
            End If
        Catch ex As Exception
            alertMsg(ex.Message, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the document first and the database second. The document writes are not undone if the
    ''' database step later fails and the method returns False.
    ''' </summary>
    Private Function InsertToWord() As Boolean
        ' Passing Nothing right-aligns the last focused numeric box, when its Tag is "number", and
        ' clears selCtrl before the values are read.
        doTextAlignIsRight(Nothing)

        ' Header fields go to named bookmarks. The subject name and discipline codes also go into
        ' table cells below.
        InputDocByBookmark("课题编号", Me.txtSubNo.Text)
        InputDocByBookmark("学科代码1", Me.txtDiscCode.Text)
        InputDocByBookmark("学科代码2", Me.txtRelatedDiscCode.Text)
        InputDocByBookmark("课题名称", Me.txtSubName.Text)
        InputDocByBookmark("申请日期", Me.txtFilingDate.Text)
        ' versionNo comes from outside this class, not from any box on the form.
        InputDocByBookmark("版本号", versionNo)

        ' Cells are addressed by fixed row and column in the table resolved at construction, so a
        ' change to the template's layout must be matched here.
        Me.wordTable.Cell(12, 3).Range.Text = Me.txtSubName.Text
        Me.wordTable.Cell(13, 3).Range.Text = Me.txtDiscName.Text
        Me.wordTable.Cell(13, 5).Range.Text = Me.txtRelatedDisc.Text
        Me.wordTable.Cell(13, 7).Range.Text = Me.txtStudyType.Text
        Me.wordTable.Cell(14, 3).Range.Text = Me.txtDiscCode.Text
        Me.wordTable.Cell(14, 5).Range.Text = Me.txtRelatedDiscCode.Text
        ' Units are appended as text, so an amount of 12.5 is written as "12.5万元(人民币)", while the
        ' database keeps the bare number.
        Me.wordTable.Cell(15, 3).Range.Text = Me.txtApplyFund.Text + "万元(人民币)"
        Me.wordTable.Cell(15, 5).Range.Text = Me.txtStartDate.Text
        Me.wordTable.Cell(15, 7).Range.Text = Me.txtEndDate.Text
        ' A head count of 8 is written as "8人". The database gets the plain text "8".
        Me.wordTable.Cell(16, 3).Range.Text = Me.txtGroupPopu.Text + "人"
        Me.wordTable.Cell(16, 5).Range.Text = Me.txtUnder35.Text + "人"
        ' Word receives the display name from the text box. The database stores the code held in
        ' lblElseSubsidy.
        Me.wordTable.Cell(17, 3).Range.Text = Me.txtElseSubsidy.Text
        Me.wordTable.Cell(18, 3).Range.Text = Me.txtTopic.Text
        Me.wordTable.Cell(20, 1).Range.Text = Me.txtAbstract.Text

        ' Deleting every row for this doc_type before inserting keeps one row per fund type, which
        ' init's read loop relies on. Both run in one transaction, so a failed insert keeps the old
        ' row.
        Dim transaction As SQLite.SQLiteTransaction = Nothing
        If OpenConn() Then
            transaction = GetConn.BeginTransaction()
            ' 删除该类型基金的基本信息
            Dim deleteSQL As String = "delete from proj_basicinfo where doc_type=@docType"
            Dim p_docType As New SQLite.SQLiteParameter("@docType", g_docType)

            Dim deleteSQLitecommand As New SQLite.SQLiteCommand(deleteSQL, GetConn)
            deleteSQLitecommand.Parameters.Add(p_docType)
            ' The delete runs inside the transaction opened just above, so it only becomes
            ' permanent at the Commit after the insert.
            deleteSQLitecommand.ExecuteNonQuery()
        End If

        Try
            ' OpenConn is called a second time. The insert uses the same GetConn connection that
            ' the transaction was started on.
            If OpenConn() Then
                Dim insertSQL As String = "insert into proj_basicinfo(subject_no, subject_name, filing_date, disc_name, disc_code, related_disc,related_disc_code, topic, group_popu, under_35, study_type, apply_fund, else_subsidy,start_date,end_date,abstract,doc_type) values (@subject_no, @subject_name, @filing_date, @disc_name, @disc_code, @related_disc, @related_disc_code, @topic, @group_popu, @under_35, @study_type, @apply_fund, @else_subsidy, @start_date, @end_date, @abstract, @doc_type)"
                Dim insertSQLitecommand As New SQLite.SQLiteCommand(insertSQL, GetConn)

                Dim p_subjectNo As New SQLite.SQLiteParameter("@subject_no", txtSubNo.Text)
                Dim p_subjectName As New SQLite.SQLiteParameter("@subject_name", txtSubName.Text)
                Dim p_filingDate As New SQLite.SQLiteParameter("@filing_date", txtFilingDate.Text)
                Dim p_discName As New SQLite.SQLiteParameter("@disc_name", txtDiscName.Text)
                Dim p_discCode As New SQLite.SQLiteParameter("@disc_code", txtDiscCode.Text)
                Dim p_relatedDisc As New SQLite.SQLiteParameter("@related_disc", txtRelatedDisc.Text)
                Dim p_relatedDiscCode As New SQLite.SQLiteParameter("@related_disc_code", txtRelatedDiscCode.Text)
                Dim p_topic As New SQLite.SQLiteParameter("@topic", txtTopic.Text)
                Dim p_groupPopu As New SQLite.SQLiteParameter("@group_popu", txtGroupPopu.Text)
                Dim p_under35 As New SQLite.SQLiteParameter("@under_35", txtUnder35.Text)
                ' Study type and other-subsidy are stored as codes from the labels, not as the
                ' names in the text boxes. These are the same columns init translates back through
                ' code_info.
                Dim p_studyType As New SQLite.SQLiteParameter("@study_type", lblStudyType.Text)
                ' The amount is stored as a Decimal. If the text cannot be parsed, the exception
                ' is caught below: the user sees the message, the method returns False, and the
                ' delete is rolled back.
                Dim p_applyFund As New SQLite.SQLiteParameter("@apply_fund", Decimal.Parse(txtApplyFund.Text))
                Dim p_elseSubsidy As New SQLite.SQLiteParameter("@else_subsidy", lblElseSubsidy.Text)
                Dim p_startDate As New SQLite.SQLiteParameter("@start_date", txtStartDate.Text)
                Dim p_endDate As New SQLite.SQLiteParameter("@end_date", txtEndDate.Text)
                Dim p_abstract As New SQLite.SQLiteParameter("@abstract", txtAbstract.Text)
                Dim p_docType As New SQLite.SQLiteParameter("@doc_type", g_docType)

                insertSQLitecommand.Parameters.Add(p_subjectNo)
                insertSQLitecommand.Parameters.Add(p_subjectName)
                insertSQLitecommand.Parameters.Add(p_filingDate)
                insertSQLitecommand.Parameters.Add(p_discName)
                insertSQLitecommand.Parameters.Add(p_discCode)
                insertSQLitecommand.Parameters.Add(p_relatedDisc)
                insertSQLitecommand.Parameters.Add(p_relatedDiscCode)
                insertSQLitecommand.Parameters.Add(p_topic)
                insertSQLitecommand.Parameters.Add(p_groupPopu)
                insertSQLitecommand.Parameters.Add(p_under35)
                insertSQLitecommand.Parameters.Add(p_studyType)
                insertSQLitecommand.Parameters.Add(p_applyFund)
                insertSQLitecommand.Parameters.Add(p_elseSubsidy)
                insertSQLitecommand.Parameters.Add(p_startDate)
                insertSQLitecommand.Parameters.Add(p_endDate)
                insertSQLitecommand.Parameters.Add(p_abstract)
                insertSQLitecommand.Parameters.Add(p_docType)

                insertSQLitecommand.ExecuteNonQuery()
                ' Commit comes only after the insert succeeds, so the delete and the insert take
                ' effect together.
                transaction.Commit()
            End If
        Catch ex As Exception
            alertMsg(ex.Message, "提示")
            Return False
        Finally
            ' Without a commit, this rolls the delete back.
            If transaction IsNot Nothing Then transaction.Dispose()
            ' The connection is closed whether the insert succeeded or threw.
            CloseConn()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' If a different box was recorded before and its Tag is "number", that box is right-aligned,
    ''' and then obj is recorded instead. Example: focus txtGroupPopu, which goes left-aligned and
    ''' is recorded. Then focus txtSubNo: txtGroupPopu goes right-aligned and selCtrl becomes
    ''' Nothing.
    ''' </summary>
    Private Sub doTextAlignIsRight(obj As Object)
        If selCtrl IsNot Nothing Then
            If selCtrl IsNot obj Then
                If selCtrl.Tag.Equals("number") Then
                    selCtrl.TextAlign = HorizontalAlignment.Right
                End If
            End If
        End If
        selCtrl = obj
    End Sub

    Public Function Add() As Boolean Implements IUserControl.Add

    End Function

    Public Sub Del() Implements IUserControl.Del

    End Sub

    Public Function GetRowsCount() As Integer Implements IUserControl.GetRowsCount

    End Function

    Public Sub MoveDown() Implements IUserControl.MoveDown

    End Sub


    Public Sub MoveUp() Implements IUserControl.MoveUp

    End Sub

    ''' <summary>
    ''' Plain fields pass Nothing to SetSelectedCtrl and show their hint. They also pass Nothing to
    ''' doTextAlignIsRight, so the previous numeric box gets its right alignment back.
    ''' </summary>
    Private Sub txtSubNo_GotFocus(sender As Object, e As EventArgs) Handles txtSubNo.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "课题编号，在检查保护前必须填写。"
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtFilingDate_GotFocus(sender As Object, e As EventArgs) Handles txtFilingDate.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "按""年月日（YYYY-MM-DD）""格式填写，如果不清楚具体日期，请将""日（DD）""填写为""01""。"
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtSubName_GotFocus(sender As Object, e As EventArgs) Handles txtSubName.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "课题名称,不超过100个字。"
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtDiscName_GotFocus(sender As Object, e As EventArgs) Handles txtDiscName.GotFocus
        ' The discipline name box is passed together with txtDiscCode as its companion. getNode is
        ' then called with this box's Tag and the code tree g_tvCode.
        SetSelectedCtrl(sender, Me.txtDiscCode, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），可用鼠标单击输入，系统将自动在栏目中填入相应内容。要求尽可能填写到三级学科，在没有三级学科情况下填写二级学科。学科代码栏系统将自动填写。"

        Dim txtCtrl As TextBox = sender
        getNode(txtCtrl.Tag, g_tvCode, Nothing, True, True)
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtDiscCode_GotFocus(sender As Object, e As EventArgs) Handles txtDiscCode.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "选择学科名称时，自动填入。"
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtRelatedDisc_GotFocus(sender As Object, e As EventArgs) Handles txtRelatedDisc.GotFocus
        ' Same as the main discipline, paired with txtRelatedDiscCode. The KeyPress handlers below
        ' clear this pair together.
        SetSelectedCtrl(sender, Me.txtRelatedDiscCode, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），可用鼠标单击输入，系统将自动在栏目中填入相应内容。要求尽可能填写到三级学科，在没有三级学科情况下填写二级学科。学科代码栏系统将自动填写。"

        Dim txtCtrl As TextBox = sender
        getNode(txtCtrl.Tag, g_tvCode, Nothing, True, True)
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtRelatedDiscCode_GotFocus(sender As Object, e As EventArgs) Handles txtRelatedDiscCode.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "选择相关学科时，自动填入。"
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtTopic_GotFocus(sender As Object, e As EventArgs) Handles txtTopic.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "关键词，不超过20个字。"
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtGroupPopu_GotFocus(sender As Object, e As EventArgs) Handles txtGroupPopu.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "课题总人数。"

        ' While a numeric box is being edited it is left-aligned with all text selected, so typing
        ' replaces the old value. Passing sender records it as selCtrl, so it turns right-aligned
        ' again when focus leaves.
        Dim txtCtrl As TextBoxEx = sender
        txtCtrl.TextAlign = HorizontalAlignment.Left
        txtCtrl.SelectAll()
        doTextAlignIsRight(sender)
    End Sub

    Private Sub txtUnder35_GotFocus(sender As Object, e As EventArgs) Handles txtUnder35.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "35岁以下人数,不能超过课题总人数。"

        ' Same handling as the group count. Both boxes take integers, and Check compares them.
        Dim txtCtrl As TextBoxEx = sender
        txtCtrl.TextAlign = HorizontalAlignment.Left
        txtCtrl.SelectAll()
        doTextAlignIsRight(sender)
    End Sub

    Private Sub txtStudyType_GotFocus(sender As Object, e As EventArgs) Handles txtStudyType.GotFocus
        ' Study type pairs its text box with the hidden code label. getNode is called with False
        ' as its fourth argument here, where the discipline boxes pass True.
        SetSelectedCtrl(sender, Me.lblStudyType, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"

        Dim txtCtrl As TextBox = sender
        getNode(txtCtrl.Tag, g_tvCode, Nothing, False, True)
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtApplyFund_GotFocus(sender As Object, e As EventArgs) Handles txtApplyFund.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "申请经费，单位万元。"

        ' Same left-align and select-all handling as the head counts, so the amount also shows
        ' right-aligned once focus leaves.
        Dim txtCtrl As TextBoxEx = sender
        txtCtrl.TextAlign = HorizontalAlignment.Left
        txtCtrl.SelectAll()
        doTextAlignIsRight(sender)
    End Sub

    Private Sub txtElseSubsidy_GotFocus(sender As Object, e As EventArgs) Handles txtElseSubsidy.GotFocus
        ' The other-subsidy box is paired with lblElseSubsidy, the label whose code InsertToWord
        ' stores.
        SetSelectedCtrl(sender, Me.lblElseSubsidy, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"

        Dim txtCtrl As TextBox = sender
        getNode(txtCtrl.Tag, g_tvCode, Nothing, False, True)
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtStartDate_GotFocus(sender As Object, e As EventArgs) Handles txtStartDate.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "按""年月日（YYYY-MM-DD）""格式填写，如果不清楚具体日期，请将""日（DD）""填写为""01""。"
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtEndDate_GotFocus(sender As Object, e As EventArgs) Handles txtEndDate.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "按""年月日（YYYY-MM-DD）""格式填写，如果不清楚具体日期，请将""日（DD）""填写为""01""。"
        doTextAlignIsRight(Nothing)
    End Sub

    Private Sub txtAbstract_GotFocus(sender As Object, e As EventArgs) Handles txtAbstract.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "课题摘要，不超过300字。"
        doTextAlignIsRight(Nothing)
    End Sub

    ''' <summary>
    ''' Only Backspace is let through, and it empties both the related discipline and its code.
    ''' Every other key is marked handled, so text cannot be typed here and the pair cannot drift
    ''' apart.
    ''' </summary>
    Private Sub txtRelatedDisc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRelatedDisc.KeyPress
        If e.KeyChar.Equals(ChrW(Keys.Back)) Then
            Me.txtRelatedDisc.Text = ""
            Me.txtRelatedDiscCode.Text = ""
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the related discipline box, so Backspace in either box clears both.
    ''' </summary>
    Private Sub txtRelatedDiscCode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRelatedDiscCode.KeyPress
        If e.KeyChar.Equals(ChrW(Keys.Back)) Then
            Me.txtRelatedDisc.Text = ""
            Me.txtRelatedDiscCode.Text = ""
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' CheckInputIsInteger decides which keys get through. Both head-count boxes pass 3, so they
    ''' share one rule, which matters because Check parses both with Integer.Parse.
    ''' </summary>
    Private Sub txtGroupPopu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtGroupPopu.KeyPress
        CheckInputIsInteger(sender, e, 3)
    End Sub

    Private Sub txtUnder35_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtUnder35.KeyPress
        CheckInputIsInteger(sender, e, 3)
    End Sub

    ''' <summary>
    ''' CheckInputIsDecimal filters keys for the amount, which InsertToWord later reads with
    ''' Decimal.Parse.
    ''' </summary>
    Private Sub txtApplyFund_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtApplyFund.KeyPress
        CheckInputIsDecimal(sender, e, 2, 10, False)
    End Sub

    Private Sub txtAbstract_KeyUp(sender As Object, e As KeyEventArgs) Handles txtAbstract.KeyUp
        ' The remaining allowance is the byte limit minus the bytes already used, halved and
        ' floored, so each character is counted as two bytes. With a limit of 600 and 101 bytes
        ' used, the result is Floor(499 / 2) = 249.
        Dim length As Integer = Math.Floor((txtAbstract.MaxByteLength - GetByteLength(txtAbstract.Text)) / 2)
        Dim hintText As String = "预计成果摘要（限输入" + length.ToString() + "字）"

        Me.lblAbstract.Text = hintText
    End Sub

    Private Sub txtAbstract_TextChanged(sender As Object, e As EventArgs) Handles txtAbstract.TextChanged
        ' Same count as on KeyUp. TextChanged also fires when init loads the abstract, so the
        ' label is correct before any key is pressed.
        Dim length As Integer = Math.Floor((txtAbstract.MaxByteLength - GetByteLength(txtAbstract.Text)) / 2)
        Dim hintText As String = "预计成果摘要（限输入" + length.ToString() + "字）"

        Me.lblAbstract.Text = hintText
    End Sub
End Class

Imports System.Data.SQLite
Imports Microsoft.Office.Interop.Word

''' <summary>
''' 主要参加人员：pesonnel_info中personnel_type为2的人员，写入参加人员表第4-14行（申请者在第3行）
''' </summary>
Public Class UcParticipant
    Implements IUserControl

    ''' <summary>当前选中的行序号，各文本框改变时写回此行</summary>
    Private selectedIndex As Integer
    ''' <summary>从数据库加载时的行数</summary>
    Private initRowsCount As Integer
    ''' <summary>最大的序号</summary>
    Private maxRowIndex As Integer
    ''' <summary>表格中数据起始的行数，第3行是申请者</summary>
    Private tableRowStart As Integer = 4
    ''' <summary>参加人员最多的行数，其后是UcPersonInfo的统计和简介行</summary>
    Private Const maxRows As Integer = 11
    Private bookMarkRange As BookMarksRange
    ''' <summary>参加人员的人员类型</summary>
    Private Const personnelType As String = "2"

    Public Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()
    End Sub

    Public Sub New(bookMark As String)
        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        DataGridView1.DefaultCellStyle.SelectionBackColor = Color.White
        DataGridView1.DefaultCellStyle.SelectionForeColor = Color.Black

        bookMarkRange = New BookMarksRange(bookMark, Nothing)
        init()
        Me.Dock = DockStyle.Fill
    End Sub

    '从数据库加载参加人员到列表中
    Private Sub init()
        DataGridView1.Rows.Clear()
        selectedIndex = 0
        Try
            If DBHelper.OpenConn() Then
                ' Grid columns: 0 number, 1 name, 2 birthday, 3 title name, 4 industry, 5 work unit, 6
                ' task time, 7 divide, 8 title code.
                Dim sql As String = "SELECT ranking, name_simplified, birthday, technical_title, (SELECT name FROM code_info WHERE code=technical_title AND tag='technicalTitle') AS technical_title_name, industry, work_unit_name, task_time, divide FROM pesonnel_info WHERE doc_type=@docType AND personnel_type=@personnelType ORDER BY cast(ranking as int) asc"
                Dim com As New SQLiteCommand(sql, DBHelper.GetConn())
                com.Parameters.Add(New SQLiteParameter("@docType", g_docType))
                com.Parameters.Add(New SQLiteParameter("@personnelType", personnelType))
                Dim dataReader As SQLiteDataReader = com.ExecuteReader()
                While (dataReader.Read())
                    DataGridView1.Rows.Add(dataReader("ranking").ToString(), dataReader("name_simplified").ToString(), dataReader("birthday").ToString(), dataReader("technical_title_name").ToString(), dataReader("industry").ToString(), dataReader("work_unit_name").ToString(), dataReader("task_time").ToString(), dataReader("divide").ToString(), dataReader("technical_title").ToString())
                End While
                dataReader.Close()
                DBHelper.CloseConn()
            End If
            DataGridView1_CellClick(Nothing, Nothing)

            initRowsCount = DataGridView1.Rows.Count
            maxRowIndex = DataGridView1.Rows.Count
        Catch ex As Exception
            alertMsg(ex.Message, "提示")
        End Try
    End Sub

    Public Sub Edit() Implements IUserControl.Edit
        SetEnable(True)
        _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).EditClick()

        ' An empty list starts with one row to edit.
        If DataGridView1.Rows.Count = 0 Then
            _UCTables(_CurrentUCIndex).Add()
            _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).AddClick()
        End If
    End Sub

    Public Sub Cancel() Implements IUserControl.Cancel
        SetEnable(False)
        init()
    End Sub

    Public Function Save() As Boolean Implements IUserControl.Save
        If Check() Then
            InsertToWord()
            Cancel()
            Return True
        Else
            Return False
        End If
    End Function

    Public Function Add() As Boolean Implements IUserControl.Add
        maxRowIndex += 1
        DataGridView1.Rows.Add(maxRowIndex, "")
        DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.Rows.GetLastRow(DataGridViewElementStates.Visible)).Cells(0)

        selectedIndex = DataGridView1.CurrentRow.Index
        DataGridView1_CellClick(Nothing, Nothing)
        Return True
    End Function

    Public Sub Del() Implements IUserControl.Del
        DataGridView1.Rows.Remove(DataGridView1.Rows(selectedIndex))
        If DataGridView1.Rows.Count > 0 Then
            selectedIndex = DataGridView1.CurrentRow.Index
        End If
        DataGridView1_CellClick(Nothing, Nothing)
    End Sub

    Private Sub MoveRow(currentIndex As Integer, moveIndex As Integer)
        Dim temp As String
        ' Column 0 stays in place, so the numbers keep their order while the contents swap.
        For i As Integer = 1 To DataGridView1.ColumnCount - 1
            temp = DataGridView1.CurrentRow.Cells(i).Value
            DataGridView1.CurrentRow.Cells(i).Value = DataGridView1.Rows(moveIndex).Cells(i).Value
            DataGridView1.Rows(moveIndex).Cells(i).Value = temp
        Next

        DataGridView1.Rows(moveIndex).Selected = True
        DataGridView1.CurrentCell = DataGridView1.Rows(moveIndex).Cells(0)
        DataGridView1_CellClick(Nothing, Nothing)
    End Sub

    Public Sub MoveDown() Implements IUserControl.MoveDown
        If selectedIndex = DataGridView1.Rows.GetLastRow(DataGridViewElementStates.Visible) Then
            Exit Sub
        End If
        MoveRow(selectedIndex, selectedIndex + 1)
    End Sub

    Public Sub MoveUp() Implements IUserControl.MoveUp
        If selectedIndex = 0 Then
            Exit Sub
        End If
        MoveRow(selectedIndex, selectedIndex - 1)
    End Sub

    ''' <summary>
    ''' 保存到数据库，并写入Word表格（从第4行起，序号接着申请者的1重排为2..n+1）
    ''' </summary>
    Private Sub InsertToWord()
        Try
            Dim wordTable As Table = bookMarkRange.Table()
            ' 清除现有的word表格
            For i As Integer = tableRowStart To tableRowStart + maxRows - 1
                Dim wordRow As Row = wordTable.Rows(i)
                For j As Integer = 1 To wordRow.Cells.Count
                    wordRow.Cells(j).Range.Text = ""
                Next
            Next

            If DBHelper.OpenConn() Then
                Dim com As New SQLiteCommand("DELETE FROM pesonnel_info WHERE doc_type=@docType AND personnel_type=@personnelType", DBHelper.GetConn())
                com.Parameters.Add(New SQLiteParameter("@docType", g_docType))
                com.Parameters.Add(New SQLiteParameter("@personnelType", personnelType))
                com.ExecuteNonQuery()

                com = New SQLiteCommand("INSERT INTO pesonnel_info(ranking, name_simplified, birthday, technical_title, industry, work_unit_name, task_time, divide, personnel_type, doc_type) VALUES (@ranking, @name_simplified, @birthday, @technical_title, @industry, @work_unit_name, @task_time, @divide, @personnel_type, @doc_type)", DBHelper.GetConn())
                With DataGridView1
                    For i As Integer = 0 To .Rows.Count - 1
                        com.Parameters.Clear()
                        com.Parameters.Add(New SQLiteParameter("@ranking", i + 1))
                        com.Parameters.Add(New SQLiteParameter("@name_simplified", .Rows(i).Cells(1).Value))
                        com.Parameters.Add(New SQLiteParameter("@birthday", .Rows(i).Cells(2).Value))
                        ' The code in column 8 is stored, the name in column 3 goes to Word.
                        com.Parameters.Add(New SQLiteParameter("@technical_title", .Rows(i).Cells(8).Value))
                        com.Parameters.Add(New SQLiteParameter("@industry", .Rows(i).Cells(4).Value))
                        com.Parameters.Add(New SQLiteParameter("@work_unit_name", .Rows(i).Cells(5).Value))
                        com.Parameters.Add(New SQLiteParameter("@task_time", .Rows(i).Cells(6).Value))
                        com.Parameters.Add(New SQLiteParameter("@divide", .Rows(i).Cells(7).Value))
                        com.Parameters.Add(New SQLiteParameter("@personnel_type", personnelType))
                        com.Parameters.Add(New SQLiteParameter("@doc_type", g_docType))
                        com.ExecuteNonQuery()

                        wordTable.Cell(i + tableRowStart, 1).Range.Text = i + 2
                        For column As Integer = 2 To 8
                            wordTable.Cell(i + tableRowStart, column).Range.Text = .Rows(i).Cells(column - 1).Value
                        Next
                    Next
                End With
                DBHelper.CloseConn()
            End If
        Catch ex As Exception
            alertMsg(ex.Message, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' 保存前验证
    ''' </summary>
    Private Function Check() As Boolean
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            Dim no As String = DataGridView1.Rows(i).Cells(0).Value
            Dim message As String = Nothing
            Dim column As Integer
            ' UcPersonInfo's rules and messages for the same fields, checked in grid order.
            If IsEmpty(DataGridView1.Rows(i).Cells(1).Value) Then
                message = "姓名(简体) 不能为空"
                column = 1
            ElseIf IsEmpty(DataGridView1.Rows(i).Cells(2).Value) Then
                message = "出生日期 不能为空"
                column = 2
            ElseIf Not IsDate(DataGridView1.Rows(i).Cells(2).Value) Then
                message = "出生日期 格式不正确 如：2017-01-01"
                column = 2
            ElseIf IsEmpty(DataGridView1.Rows(i).Cells(6).Value) Then
                message = "投入工时（月/年） 不能为空"
                column = 6
            ElseIf IsEmpty(DataGridView1.Rows(i).Cells(7).Value) Then
                message = "课题中的分工 不能为空"
                column = 7
            End If

            If message IsNot Nothing Then
                DataGridView1.Rows(i).Selected = True
                DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells(column)
                alertMsg("序号" & no & "的" & message, "提示")
                DataGridView1_CellClick(Nothing, Nothing)
                Boxes()(column).Focus()
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' 设置控件是否可用
    ''' </summary>
    Private Sub SetEnable(enable As Boolean)
        For column As Integer = 1 To 7
            Boxes()(column).Enabled = enable
        Next
    End Sub

    ''' <summary>
    ''' 与列表各列对应的文本框，下标即列号；序号列没有文本框
    ''' </summary>
    Private Function Boxes() As TextBoxEx()
        Return {Nothing, txtNameSimplified, txtBirthday, txtTechnicalTitle, txtIndustry, txtWorkUnit, txtTaskTime, txtDivide, txtTechnicalTitleCode}
    End Function

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.Rows.Count > 0 Then
            If DataGridView1.CurrentRow Is Nothing Then
                DataGridView1.Rows(0).Selected = True
                DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(0)
            End If

            ' Set before the boxes are filled, because each assignment writes back into this row.
            selectedIndex = DataGridView1.CurrentRow.Index

            For column As Integer = 1 To Boxes.Length - 1
                Boxes()(column).Text = DataGridView1.Rows(selectedIndex).Cells(column).Value
            Next
        Else
            For column As Integer = 1 To Boxes.Length - 1
                Boxes()(column).Text = ""
            Next
        End If
    End Sub

    Public Function GetRowsCount() As Integer Implements IUserControl.GetRowsCount
        Return initRowsCount
    End Function

    ''' <summary>
    ''' 文本改变后写回当前行对应的列
    ''' </summary>
    Private Sub txt_TextChanged(sender As Object, e As EventArgs) Handles txtNameSimplified.TextChanged, txtBirthday.TextChanged, txtTechnicalTitle.TextChanged, txtIndustry.TextChanged, txtWorkUnit.TextChanged, txtTaskTime.TextChanged, txtDivide.TextChanged, txtTechnicalTitleCode.TextChanged
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If

        DataGridView1.Rows(selectedIndex).Cells(Array.IndexOf(Boxes, sender)).Value = CType(sender, TextBoxEx).Text
    End Sub

    Private Sub txtNameSimplified_GotFocus(sender As Object, e As EventArgs) Handles txtNameSimplified.GotFocus, txtIndustry.GotFocus, txtWorkUnit.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = GetCharX(50)
    End Sub

    Private Sub txtBirthday_GotFocus(sender As Object, e As EventArgs) Handles txtBirthday.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = PRO_DATE
    End Sub

    Private Sub txtTechnicalTitle_GotFocus(sender As Object, e As EventArgs) Handles txtTechnicalTitle.GotFocus
        ' The hidden code box is passed along, so a pick from the code tree fills the name and the
        ' code that UcPersonInfo counts in row 16.
        SetSelectedCtrl(sender, txtTechnicalTitleCode, False, g_tvCode)
        g_lblHint.Text = COMMON_TREE
        getNode(CStr(CType(sender, TextBoxEx).Tag), g_tvCode, Nothing, False, True)
    End Sub

    Private Sub txtTaskTime_GotFocus(sender As Object, e As EventArgs) Handles txtTaskTime.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "投入工时（月/年）-必填"
    End Sub

    Private Sub txtTaskTime_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTaskTime.KeyPress
        CheckInputIsDecimal(sender, e, 2, 2, True)
    End Sub

    Private Sub txtDivide_GotFocus(sender As Object, e As EventArgs) Handles txtDivide.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "课题中的分工-必填"
    End Sub

End Class

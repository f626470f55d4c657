' Edits the list of published treatises for the current g_docType. Rows load from the
' treatise_info table into DataGridView1, and the selected row is mirrored into a set of text
' boxes. Saving rewrites both the database rows and a Word table found through a bookmark.
' CellClick copies the row at selectedIndex into the text boxes, and each TextChanged handler
' writes its box back into that same row, so selectedIndex must point at the current row before
' any box changes. Save runs Check, then InsertToWord, then Cancel, which reloads the grid from
' the database.
Imports System.Data.SQLite
Imports Microsoft.Office.Interop.Word


Public Class UcTreatiseInfo
    Implements IUserControl

    ''' <summary>
    ''' Index of the grid row the text boxes show and edit. CellClick, Add and Del set it; every
    ''' TextChanged handler, Del and the move methods read it.
    ''' </summary>
    Private selectedIndex As Integer
    ''' <summary>
    ''' Row count at the last load. GetRowsCount returns it, so it does not follow Add or Del until
    ''' init runs again.
    ''' </summary>
    Private initRowsCount As Integer
    ''' <summary>
    ''' Last number handed out to a row. It starts at the loaded row count and Add increments it, so
    ''' 3 loaded rows give the next added row the number 4.
    ''' </summary>
    Private maxRowIndex As Integer
    ''' <summary>
    ''' First Word table row that holds data. Rows above it are never cleared or written by
    ''' InsertToWord and are left out of the capacity limit in Check.
    ''' </summary>
    Private tableRowStart As Integer = 3
    Private bookMarkRange As BookMarksRange

    Public Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
    End Sub
    Public Sub New(bookMark As String)
        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        DataGridView1.DefaultCellStyle.SelectionBackColor = Color.White
        DataGridView1.DefaultCellStyle.SelectionForeColor = Color.Black

        ' The bookmark range gives access to the Word table that InsertToWord fills and Check
        ' measures.
        bookMarkRange = New BookMarksRange(bookMark, Nothing)
        init()
        Me.Dock = DockStyle.Fill
    End Sub

    '加载书签内的数据到控件中
    Private Sub init()
        ' Clears the grid and rereads every row for g_docType, then shows the first row in the
        ' text boxes, or empties them when nothing was found.
        DataGridView1.Rows.Clear()
        selectedIndex = 0
        Try
            If DBHelper.OpenConn() Then
                ' Casting no to int makes "10" sort after "9" rather than after "1".
                Dim sql As String = "SELECT no, treatise_name, publish_date, author, ranking, is_address_author,(SELECT name FROM code_info WHERE code=is_address_author AND tag='yesOrNo') AS is_address_author_name, publisher FROM treatise_info WHERE doc_type=@docType ORDER BY cast(no as int) asc"
                Dim com As New SQLiteCommand(sql, DBHelper.GetConn())
                com.Parameters.Add(New SQLiteParameter("@docType", g_docType))
                Dim dataReader As SQLiteDataReader = com.ExecuteReader()
                While (dataReader.Read())
                    ' Values are passed in grid column order: number, name, date, author, ranking,
                    ' yes/no name, publisher, yes/no code. The name is looked up in code_info with
                    ' tag yesOrNo and shows in column 5, while the raw code goes to column 7.
                    DataGridView1.Rows.Add(dataReader("no").ToString(), dataReader("treatise_name").ToString(), dataReader("publish_date").ToString(), dataReader("author").ToString(), dataReader("ranking").ToString(), dataReader("is_address_author_name").ToString(), dataReader("publisher").ToString(), dataReader("is_address_author").ToString())
                End While
                dataReader.Close()
                DBHelper.CloseConn()
            End If
            '设置隐藏字段信息
            DataGridView1_CellClick(Nothing, Nothing)

            ' Both counters start from the loaded count.
            initRowsCount = DataGridView1.Rows.Count
            maxRowIndex = DataGridView1.Rows.Count
        Catch ex As Exception
            ' A failure is shown as a message, and the grid keeps whatever rows were read before
            ' it.
            alertMsg(ex.Message, "提示")
        End Try
    End Sub

    Public Sub Edit() Implements IUserControl.Edit
        ' Opens the boxes for typing and records the edit in the state entry for the current
        ' control index.
        SetEnable(True)
        _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).EditClick()

        ' An empty list gets a first row at once through the _UCTables entry at the current index,
        ' and the state then records AddClick.
        If DataGridView1.Rows.Count = 0 Then
            _UCTables(_CurrentUCIndex).Add()
            _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).AddClick()
        End If
    End Sub

    Public Sub Cancel() Implements IUserControl.Cancel
        ' Locks the boxes and reloads from the database, which throws away any unsaved grid
        ' changes.
        SetEnable(False)
        init()
        DataGridView1_CellClick(Nothing, Nothing)
    End Sub

    Public Function Save() As Boolean Implements IUserControl.Save
        ' Check stops the save at the first invalid row, so InsertToWord only runs once every row
        ' passes. Cancel then reloads, so the shown numbers match the renumbered rows that were
        ' saved.
        If CBool(Check()) AndAlso InsertToWord() Then
            Cancel()
            Return True
        Else
            Return False
        End If

    End Function

    Public Function Add() As Boolean Implements IUserControl.Add
        maxRowIndex += 1
        ' The new row shows its number in column 0 and an empty name; all its other cells start
        ' empty.
        DataGridView1.Rows.Add(maxRowIndex, "")
        ' Making the new last row current before reading CurrentRow points selectedIndex and the
        ' boxes at it, so typing fills the new row.
        DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.Rows.GetLastRow(DataGridViewElementStates.Visible)).Cells(0)

        selectedIndex = DataGridView1.CurrentRow.Index
        DataGridView1_CellClick(Nothing, Nothing)
        Return True
    End Function

    Public Sub Del() Implements IUserControl.Del
        ' After removal the grid picks a new current row, and selectedIndex follows it when rows
        ' remain. CellClick then refreshes the boxes, or clears them on an empty grid.
        DataGridView1.Rows.Remove(DataGridView1.Rows(selectedIndex))
        If DataGridView1.Rows.Count > 0 Then
            selectedIndex = DataGridView1.CurrentRow.Index
        End If
        DataGridView1_CellClick(Nothing, Nothing)
    End Sub

    Private Sub MoveRow(currentIndex As Integer, moveIndex As Integer)
        Dim temp As String
        ' Only columns 1 onward are swapped, and column 0 stays in place. If the rows at index 1
        ' and 2 are numbered 2 and 3 and the lower one moves up, the numbers still read 2, 3 while
        ' their contents trade places.
        For i As Integer = 1 To DataGridView1.ColumnCount - 1
            temp = DataGridView1.CurrentRow.Cells(i).Value
            DataGridView1.CurrentRow.Cells(i).Value = DataGridView1.Rows(moveIndex).Cells(i).Value
            DataGridView1.Rows(moveIndex).Cells(i).Value = temp
        Next

        DataGridView1.Rows(moveIndex).Selected = True
        ' The current cell moves to moveIndex so the selection follows the moved content;
        ' CellClick then sets selectedIndex to it.
        DataGridView1.CurrentCell = DataGridView1.Rows(moveIndex).Cells(0)
        DataGridView1_CellClick(Nothing, Nothing)
    End Sub

    Public Sub MoveDown() Implements IUserControl.MoveDown
        ' The last visible row cannot move down.
        If selectedIndex = DataGridView1.Rows.GetLastRow(DataGridViewElementStates.Visible) Then
            Exit Sub
        End If
        MoveRow(selectedIndex, selectedIndex + 1)
    End Sub

    Public Sub MoveUp() Implements IUserControl.MoveUp
        ' The first row cannot move up.
        If selectedIndex = 0 Then
            Exit Sub
        End If
        MoveRow(selectedIndex, selectedIndex - 1)
    End Sub

    Private Function InsertToWord() As Boolean
        Try
            If DBHelper.OpenConn() Then
                ' Every stored row for this doc type is removed first, and the grid is then
                ' reinserted in its current order.
                Dim sql As String = "DELETE FROM treatise_info WHERE doc_type=@docType"
                Dim par As New SQLiteParameter("@docType", g_docType)
                Dim com As New SQLiteCommand(sql, DBHelper.GetConn())
                com.Parameters.Add(par)
                com.ExecuteNonQuery()
                DBHelper.CloseConn()
            End If

            Dim wordTable As Table = bookMarkRange.Table()

            ' 清除现有的word表格
            For i As Integer = tableRowStart To wordTable.Rows.Count
                Dim wordRow As Row = wordTable.Rows(i)
                For j As Integer = 1 To wordRow.Cells.Count
                    wordRow.Cells(j).Range.Text = ""
                Next
            Next

            If DBHelper.OpenConn() Then
                Dim sql As String = "INSERT INTO treatise_info(no, treatise_name, publish_date, author, ranking, is_address_author, publisher, doc_type) VALUES (@no_, @treatise_name, @publish_date, @author, @ranking, @is_address_author, @publisher, @doc_type)"

                Dim com As New SQLiteCommand(sql, DBHelper.GetConn())
                With DataGridView1
                    For i As Integer = 0 To .Rows.Count - 1
                        com.Parameters.Clear()

                        ' Numbers are reassigned from grid position, so gaps left by Del or by Add
                        ' numbering never reach the database or Word.
                        com.Parameters.Add(New SQLiteParameter("@no_", i + 1))
                        com.Parameters.Add(New SQLiteParameter("@treatise_name", .Rows(i).Cells(1).Value))
                        com.Parameters.Add(New SQLiteParameter("@publish_date", .Rows(i).Cells(2).Value))
                        com.Parameters.Add(New SQLiteParameter("@author", .Rows(i).Cells(3).Value))
                        com.Parameters.Add(New SQLiteParameter("@ranking", .Rows(i).Cells(4).Value))
                        ' The database keeps the yes/no code from column 7, while Word receives
                        ' the display name from column 5.
                        com.Parameters.Add(New SQLiteParameter("@is_address_author", .Rows(i).Cells(7).Value))
                        com.Parameters.Add(New SQLiteParameter("@publisher", .Rows(i).Cells(6).Value))
                        com.Parameters.Add(New SQLiteParameter("@doc_type", g_docType))

                        com.ExecuteNonQuery()

                        ' Check has made sure the Word table has at least tableRowStart + row count
                        ' - 1 rows.
                        wordTable.Rows(i + tableRowStart).Cells(1).Range.Text = i + 1
                        ' Word columns run number, date, name, publisher, ranking, yes/no name,
                        ' and the author column is not written to Word. Grid row 0 lands in Word
                        ' row 3 with number 1.
                        wordTable.Rows(i + tableRowStart).Cells(2).Range.Text = .Rows(i).Cells(2).Value
                        wordTable.Rows(i + tableRowStart).Cells(3).Range.Text = .Rows(i).Cells(1).Value
                        wordTable.Rows(i + tableRowStart).Cells(4).Range.Text = .Rows(i).Cells(6).Value
                        wordTable.Rows(i + tableRowStart).Cells(5).Range.Text = .Rows(i).Cells(4).Value
                        wordTable.Rows(i + tableRowStart).Cells(6).Range.Text = .Rows(i).Cells(5).Value
                    Next
                End With
                DBHelper.CloseConn()
            End If
        Catch ex As Exception
            ' The grid keeps the edits, so the user can save again.
            alertMsg(ex.Message, "提示")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 保存前验证
    ''' </summary>
    Private Function Check()
        Dim i As Integer
        ' Every row needs a row of the Word table to go into.
        Dim tableRows As Integer = bookMarkRange.Table().Rows.Count - tableRowStart + 1
        If DataGridView1.Rows.Count > tableRows Then
            alertMsg("已经达到最大" & tableRows & "行！", "提示")
            Return False
        End If
        ' Fields are checked in a fixed order. At the first failure the code selects that cell,
        ' names the row by its number in the alert, refreshes the boxes and focuses the matching
        ' box. Author is not checked.
        For i = 0 To DataGridView1.Rows.Count - 1

            Dim no As String = DataGridView1.Rows(i).Cells(0).Value

            Dim treatise_name As String = DataGridView1.Rows(i).Cells(1).Value
            Dim publish_date As String = DataGridView1.Rows(i).Cells(2).Value
            Dim ranking As String = DataGridView1.Rows(i).Cells(4).Value
            ' This check reads the display name in column 5, not the code in column 7.
            Dim is_address_author As String = DataGridView1.Rows(i).Cells(5).Value
            Dim publisher As String = DataGridView1.Rows(i).Cells(6).Value

            If IsEmpty(treatise_name) Then
                DataGridView1.Rows(i).Selected = True
                DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells(1)
                alertMsg("序号" & no & "的论著名称 不能为空", "提示")
                DataGridView1_CellClick(Nothing, Nothing)
                txtTreatiseName.Focus()
                Return False
            End If

            If IsEmpty(publish_date) Then
                DataGridView1.Rows(i).Selected = True
                DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells(2)
                alertMsg("序号" & no & "的发表年月 不能为空", "提示")
                DataGridView1_CellClick(Nothing, Nothing)
                txtPublishDate.Focus()
                Return False
            End If

            ' IsDate accepts text such as 2014-01-01.
            If Not IsDate(publish_date) Then
                DataGridView1.Rows(i).Selected = True
                DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells(2)
                alertMsg("序号" & no & "的发表年月 格式不正确 如：2014-01-01", "提示")
                DataGridView1_CellClick(Nothing, Nothing)
                txtPublishDate.Focus()
                Return False
            End If

            If IsEmpty(ranking) Then
                DataGridView1.Rows(i).Selected = True
                DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells(4)
                alertMsg("序号" & no & "的本人排名 不能为空", "提示")
                DataGridView1_CellClick(Nothing, Nothing)
                txtRanking.Focus()
                Return False
            End If

            If IsEmpty(is_address_author) Then
                DataGridView1.Rows(i).Selected = True
                DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells(5)
                alertMsg("序号" & no & "的是否通讯录作者 不能为空", "提示")
                DataGridView1_CellClick(Nothing, Nothing)
                txtIsAddressAuthor.Focus()
                Return False
            End If

            If IsEmpty(publisher) Then
                DataGridView1.Rows(i).Selected = True
                DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells(6)
                alertMsg("序号" & no & "的表刊物或出版社 不能为空", "提示")
                DataGridView1_CellClick(Nothing, Nothing)
                txtPublisher.Focus()
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' 设置控件是否可用
    ''' </summary>
    Private Sub SetEnable(enable As Boolean)
        ' The code box is not toggled here; it is filled through the yes/no box and its code list.
        txtTreatiseName.Enabled = enable
        txtPublishDate.Enabled = enable
        txtAuthor.Enabled = enable
        txtRanking.Enabled = enable
        txtIsAddressAuthor.Enabled = enable
        txtPublisher.Enabled = enable
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Other methods call this with Nothing arguments, and it never reads them. With rows
        ' present and none current, row 0 becomes current.
        If DataGridView1.Rows.Count > 0 Then
            If DataGridView1.CurrentRow Is Nothing Then
                DataGridView1.Rows(0).Selected = True
                DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(0)
            End If

            ' selectedIndex is updated before the boxes are filled because each assignment raises
            ' a TextChanged handler that writes into the row at selectedIndex. In that order the
            ' row only gets its own values back.
            selectedIndex = DataGridView1.CurrentRow.Index

            txtTreatiseName.Text = DataGridView1.Rows(selectedIndex).Cells(1).Value
            txtPublishDate.Text = DataGridView1.Rows(selectedIndex).Cells(2).Value
            txtAuthor.Text = DataGridView1.Rows(selectedIndex).Cells(3).Value
            txtRanking.Text = DataGridView1.Rows(selectedIndex).Cells(4).Value
            txtIsAddressAuthor.Text = DataGridView1.Rows(selectedIndex).Cells(5).Value
            txtPublisher.Text = DataGridView1.Rows(selectedIndex).Cells(6).Value
            txtIsAddressAuthorCode.Text = DataGridView1.Rows(selectedIndex).Cells(7).Value
        Else
            ' Clearing the boxes also raises TextChanged, and each handler exits because the grid
            ' is empty.
            txtTreatiseName.Text = ""
            txtPublishDate.Text = ""
            txtAuthor.Text = ""
            txtRanking.Text = ""
            txtIsAddressAuthor.Text = ""
            txtPublisher.Text = ""
            txtIsAddressAuthorCode.Text = ""
        End If
    End Sub

    Public Function GetRowsCount() As Integer Implements IUserControl.GetRowsCount
        ' Gives the row count from the last load, not the current grid count.
        Return initRowsCount
    End Function

    ''' <summary>
    ''' 文本改变后的绑定事件
    ''' </summary>
    Private Sub txtTreatiseName_TextChanged(sender As Object, e As EventArgs) Handles txtTreatiseName.TextChanged
        ' Each TextChanged handler exits on an empty grid, because there is then no row at
        ' selectedIndex to write to.
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If

        ' This writes the box into column 1 of the row at selectedIndex, so edits go straight to
        ' the grid before any save.
        DataGridView1.Rows(selectedIndex).Cells(1).Value = txtTreatiseName.Text
    End Sub

    ''' <summary>
    ''' 文本改变后的绑定事件
    ''' </summary>
    Private Sub txtPublishDate_TextChanged(sender As Object, e As EventArgs) Handles txtPublishDate.TextChanged
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If

        DataGridView1.Rows(selectedIndex).Cells(2).Value = txtPublishDate.Text
    End Sub

    ''' <summary>
    ''' 文本改变后的绑定事件
    ''' </summary>
    Private Sub txtAuthor_TextChanged(sender As Object, e As EventArgs) Handles txtAuthor.TextChanged
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If

        DataGridView1.Rows(selectedIndex).Cells(3).Value = txtAuthor.Text
    End Sub

    Private Sub txtRanking_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRanking.KeyPress
        ' Key presses in the ranking box pass through CheckInputIsInteger before reaching the
        ' text.
        CheckInputIsInteger(sender, e, 10)
    End Sub

    ''' <summary>
    ''' 文本改变后的绑定事件
    ''' </summary>
    Private Sub txtRanking_TextChanged(sender As Object, e As EventArgs) Handles txtRanking.TextChanged
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If

        ' Ranking is kept as text in column 4, and Check only requires it to be non-empty.
        DataGridView1.Rows(selectedIndex).Cells(4).Value = txtRanking.Text
    End Sub

    ''' <summary>
    ''' 文本改变后的绑定事件
    ''' </summary>
    Private Sub txtIsAddressAuthor_TextChanged(sender As Object, e As EventArgs) Handles txtIsAddressAuthor.TextChanged
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If

        DataGridView1.Rows(selectedIndex).Cells(5).Value = txtIsAddressAuthor.Text
    End Sub

    ''' <summary>
    ''' 文本改变后的绑定事件
    ''' </summary>
    Private Sub txtIsAddressAuthorCode_TextChanged(sender As Object, e As EventArgs) Handles txtIsAddressAuthorCode.TextChanged
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If

        ' The code box feeds hidden column 7, which InsertToWord stores in is_address_author.
        DataGridView1.Rows(selectedIndex).Cells(7).Value = txtIsAddressAuthorCode.Text
    End Sub

    ''' <summary>
    ''' 文本改变后的绑定事件
    ''' </summary>
    Private Sub txtPublisher_TextChanged(sender As Object, e As EventArgs) Handles txtPublisher.TextChanged
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If

        DataGridView1.Rows(selectedIndex).Cells(6).Value = txtPublisher.Text
    End Sub

    Private Sub txtTreatiseName_GotFocus(sender As Object, e As EventArgs) Handles txtTreatiseName.GotFocus
        ' Free-text boxes pass Nothing to SetSelectedCtrl and only change the hint text.
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "论文或论著名称，不超过512个字符。"
    End Sub

    Private Sub txtPublishDate_GotFocus(sender As Object, e As EventArgs) Handles txtPublishDate.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "论文或论著发表时间，按""年月日（YYYY-MM-DD）""格式填写，如果不清楚具体日期，请将""日（DD）""填写为""01""。"
    End Sub

    Private Sub txtAuthor_GotFocus(sender As Object, e As EventArgs) Handles txtAuthor.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "作者姓名（示例资助计划填申请者），不超过50个字。"
    End Sub

    Private Sub txtRanking_GotFocus(sender As Object, e As EventArgs) Handles txtRanking.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "排名"
    End Sub

    Private Sub txtIsAddressAuthor_GotFocus(sender As Object, e As EventArgs) Handles txtIsAddressAuthor.GotFocus
        ' Unlike the other boxes, this one passes itself and the code box to SetSelectedCtrl.
        SetSelectedCtrl(sender, txtIsAddressAuthorCode, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），可用鼠标单击输入，系统将自动在栏目中填入相应内容。要求尽可能填写到三级学科，在没有三级学科情况下填写二级学科。学科代码栏系统将自动填写。"

        Dim textBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim tag As String
        tag = textBox.Tag
        ' The box's Tag is handed to getNode along with g_tvCode.
        getNode(tag, g_tvCode, Nothing, True, True)
    End Sub

    Private Sub txtPublisher_GotFocus(sender As Object, e As EventArgs) Handles txtPublisher.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "出版刊物（卷期页）。"
    End Sub


End Class

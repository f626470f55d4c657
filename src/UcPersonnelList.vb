Imports System.Data.SQLite
Imports Microsoft.Office.Interop.Word

''' <summary>
''' 人员列表栏目（推荐人、参加人员）共用的行逻辑：上方列表，下方每列一个文本框；保存时整体替换
''' pesonnel_info中该文档类型、该人员类型的行，并写入书签处表格的数据行
''' </summary>
Public MustInherit Class UcPersonnelList
    Inherits System.Windows.Forms.UserControl
    Implements IUserControl

    ''' <summary>当前选中的行序号，各文本框改变时写回此行</summary>
    Private selectedIndex As Integer
    ''' <summary>从数据库加载时的行数</summary>
    Private initRowsCount As Integer
    ''' <summary>最大的序号</summary>
    Private maxRowIndex As Integer
    ''' <summary>
    ''' Built once in Setup from the bookmark name. InsertToWord asks it for its Table on every
    ''' save.
    ''' </summary>
    Private bookMarkRange As BookMarksRange
    ''' <summary>
    ''' Picks this list's rows in pesonnel_info. The same value filters the load and the delete, and
    ''' it is written into every inserted row.
    ''' </summary>
    Private personnelType As String
    ''' <summary>表格中数据起始的行数</summary>
    Private tableRowStart As Integer
    ''' <summary>写入表格的第一个序号</summary>
    Private firstNumber As Integer
    ''' <summary>表格中的数据行数</summary>
    Private maxRows As Integer
    ''' <summary>
    ''' 各列对应的pesonnel_info列名。technical_title_name是职称代码在code_info中的名称，最后一列是隐藏的代码；
    ''' 第1列到倒数第2列依次写入表格的第2列起。
    ''' </summary>
    Private columns As String()

    Protected MustOverride ReadOnly Property Grid As DataGridView
    ''' <summary>与列表各列对应的文本框，下标即列号；序号列没有文本框</summary>
    Protected MustOverride Function Boxes() As TextBoxEx()
    ''' <summary>一行不能保存的原因，没有则为Nothing；column为要聚焦的列</summary>
    Protected MustOverride Function RowError(ByVal row As DataGridViewRow, ByRef column As Integer) As String

    Protected Sub Setup(ByVal bookMark As String, ByVal personnelType As String, ByVal tableRowStart As Integer, ByVal firstNumber As Integer, ByVal maxRows As Integer, ByVal columns As String())
        ' Selection colors match plain cells, so selecting a row does not change how it looks.
        Grid.DefaultCellStyle.SelectionBackColor = Color.White
        Grid.DefaultCellStyle.SelectionForeColor = Color.Black
        bookMarkRange = New BookMarksRange(bookMark, Nothing)
        Me.personnelType = personnelType
        Me.tableRowStart = tableRowStart
        Me.firstNumber = firstNumber
        Me.maxRows = maxRows
        Me.columns = columns
        ' init reads personnelType and columns, so it runs only after the fields above are set.
        init()
        Me.Dock = DockStyle.Fill
    End Sub

    '从数据库加载到列表中
    Private Sub init()
        ' Clearing first lets Cancel and Save reload a fresh list instead of appending to the old
        ' rows.
        Grid.Rows.Clear()
        selectedIndex = 0
        Try
            If DBHelper.OpenConn() Then
                ' The cast sorts rankings as numbers, so ranking 10 comes after 9 rather than
                ' after 1.
                Dim sql As String = "SELECT *, (SELECT name FROM code_info WHERE code=technical_title AND tag='technicalTitle') AS technical_title_name FROM pesonnel_info WHERE doc_type=@docType AND personnel_type=@personnelType ORDER BY cast(ranking as int) asc"
                Dim com As New SQLiteCommand(sql, DBHelper.GetConn())
                com.Parameters.Add(New SQLiteParameter("@docType", g_docType))
                com.Parameters.Add(New SQLiteParameter("@personnelType", personnelType))
                Dim dataReader As SQLiteDataReader = com.ExecuteReader()
                While (dataReader.Read())
                    ' Grid cell i takes the reader column named columns(i). A NULL value becomes
                    ' empty text through ToString.
                    Grid.Rows.Add(columns.Select(Function(c) dataReader(c).ToString()).ToArray())
                End While
                dataReader.Close()
                DBHelper.CloseConn()
            End If
            ' Makes the first row current if none is, and fills the boxes, or blanks them when the
            ' list is empty.
            ShowRow()

            initRowsCount = Grid.Rows.Count
            ' Add numbers new rows from here. With 3 rows loaded, the next added row shows 4.
            maxRowIndex = Grid.Rows.Count
        Catch ex As Exception
            alertMsg(ex.Message, "提示")
        End Try
    End Sub

    Public Sub Edit() Implements IUserControl.Edit
        SetEnable(True)
        _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).EditClick()

        ' An empty list starts with one row to edit.
        If Grid.Rows.Count = 0 Then
            ' An empty list gets one row through the current panel entry, and the state advances
            ' through AddClick as if Add had been clicked.
            _UCTables(_CurrentUCIndex).Add()
            _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).AddClick()
        End If
    End Sub

    ''' <summary>
    ''' Disables the boxes and reloads from the database, which drops unsaved rows, edits and moves.
    ''' </summary>
    Public Sub Cancel() Implements IUserControl.Cancel
        SetEnable(False)
        init()
    End Sub

    Public Function Save() As Boolean Implements IUserControl.Save
        ' Check runs first, so an invalid row stops the save before the Word table or the database
        ' is touched.
        If Check() AndAlso InsertToWord() Then
            Cancel()
            Return True
        Else
            Return False
        End If
    End Function

    Public Function Add() As Boolean Implements IUserControl.Add
        ' maxRowIndex only grows until the next init. Load 3 rows, delete one and add one, and the
        ' new row shows 4 while the list holds 3 rows. The saved ranking comes from position, not
        ' from this number.
        maxRowIndex += 1
        Grid.Rows.Add(maxRowIndex, "")
        ' The new row becomes current so that ShowRow loads its empty cells into the boxes.
        Grid.CurrentCell = Grid.Rows(Grid.Rows.GetLastRow(DataGridViewElementStates.Visible)).Cells(0)

        selectedIndex = Grid.CurrentRow.Index
        ShowRow()
        Return True
    End Function

    Public Sub Del() Implements IUserControl.Del
        ' Removes the row at selectedIndex, which ShowRow and Add keep equal to the current row.
        ' With no rows left, ShowRow blanks the boxes.
        Grid.Rows.Remove(Grid.Rows(selectedIndex))
        If Grid.Rows.Count > 0 Then
            selectedIndex = Grid.CurrentRow.Index
        End If
        ShowRow()
    End Sub

    ''' <summary>
    ''' Swaps the cells of the current row with those of the row at moveIndex. It then makes
    ''' moveIndex current, so the selection follows the moved content.
    ''' </summary>
    Private Sub MoveRow(currentIndex As Integer, moveIndex As Integer)
        Dim temp As String
        ' Column 0 stays in place, so the numbers keep their order while the contents swap.
        For i As Integer = 1 To Grid.ColumnCount - 1
            temp = Grid.CurrentRow.Cells(i).Value
            Grid.CurrentRow.Cells(i).Value = Grid.Rows(moveIndex).Cells(i).Value
            Grid.Rows(moveIndex).Cells(i).Value = temp
        Next

        Grid.Rows(moveIndex).Selected = True
        Grid.CurrentCell = Grid.Rows(moveIndex).Cells(0)
        ShowRow()
    End Sub

    Public Sub MoveDown() Implements IUserControl.MoveDown
        ' The last visible row cannot move down.
        If selectedIndex = Grid.Rows.GetLastRow(DataGridViewElementStates.Visible) Then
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

    ''' <summary>
    ''' 保存到数据库，并写入Word表格（序号按列表顺序从firstNumber起重排）
    ''' </summary>
    Private Function InsertToWord() As Boolean
        Try
            ' The table is fetched before anything is cleared, so a failure here changes neither
            ' Word nor the database.
            Dim wordTable As Table = bookMarkRange.Table()
            ' 清除现有的word表格
            For i As Integer = tableRowStart To tableRowStart + maxRows - 1
                ' Rows tableRowStart through tableRowStart + maxRows - 1 are blanked, so rows left
                ' by a longer earlier save disappear. With tableRowStart 3 and maxRows 5, rows 3
                ' to 7 are cleared.
                Dim wordRow As Row = wordTable.Rows(i)
                For j As Integer = 1 To wordRow.Cells.Count
                    wordRow.Cells(j).Range.Text = ""
                Next
            Next

            If DBHelper.OpenConn() Then
                ' Delete then insert replaces the whole list for this document type and personnel
                ' type, so removed rows also leave the database.
                Dim com As New SQLiteCommand("DELETE FROM pesonnel_info WHERE doc_type=@docType AND personnel_type=@personnelType", DBHelper.GetConn())
                com.Parameters.Add(New SQLiteParameter("@docType", g_docType))
                com.Parameters.Add(New SQLiteParameter("@personnelType", personnelType))
                com.ExecuteNonQuery()

                ' The title is stored as its code, from the last column; its name goes to Word only.
                Dim stored As List(Of String) = columns.Where(Function(c) c <> "technical_title_name").ToList()
                ' The SQL text is built once from the stored column names, each prefixed with @.
                ' Only the parameter values change from row to row.
                com = New SQLiteCommand("INSERT INTO pesonnel_info(" & String.Join(", ", stored) & ", personnel_type, doc_type) VALUES (@" & String.Join(", @", stored) & ", @personnel_type, @doc_type)", DBHelper.GetConn())
                For i As Integer = 0 To Grid.Rows.Count - 1
                    com.Parameters.Clear()
                    ' Ranking is the list position plus one, not the number shown in column 0. A
                    ' saved list is therefore stored as 1, 2, 3 in its current order.
                    com.Parameters.Add(New SQLiteParameter("@ranking", i + 1))
                    ' Column 0 is skipped because @ranking replaces it. technical_title_name is
                    ' skipped because it exists only as a lookup result.
                    For column As Integer = 1 To columns.Length - 1
                        If columns(column) <> "technical_title_name" Then
                            com.Parameters.Add(New SQLiteParameter("@" & columns(column), Grid.Rows(i).Cells(column).Value))
                        End If
                    Next
                    com.Parameters.Add(New SQLiteParameter("@personnel_type", personnelType))
                    com.Parameters.Add(New SQLiteParameter("@doc_type", g_docType))
                    com.ExecuteNonQuery()

                    ' Word numbering starts at firstNumber. With firstNumber 2, the first list row
                    ' shows 2 in table row tableRowStart.
                    wordTable.Cell(i + tableRowStart, 1).Range.Text = i + firstNumber
                    ' Grid column k goes to table column k + 1. The last column is not written to
                    ' Word.
                    For column As Integer = 1 To columns.Length - 2
                        wordTable.Cell(i + tableRowStart, column + 1).Range.Text = Grid.Rows(i).Cells(column).Value
                    Next
                Next
                DBHelper.CloseConn()
            End If
        Catch ex As Exception
            alertMsg(ex.Message, "提示")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 保存前验证：第一个不能保存的行被选中，显示原因并聚焦对应的文本框
    ''' </summary>
    Private Function Check() As Boolean
        For i As Integer = 0 To Grid.Rows.Count - 1
            Dim column As Integer
            ' RowError returns the column to focus through its ByRef argument. When a message
            ' comes back, that column must be valid in both the grid and Boxes.
            Dim message As String = RowError(Grid.Rows(i), column)
            If message IsNot Nothing Then
                Grid.Rows(i).Selected = True
                Grid.CurrentCell = Grid.Rows(i).Cells(column)
                ' The message is prefixed with the row's shown number from column 0, not the
                ' position it would be saved at.
                alertMsg("序号" & Grid.Rows(i).Cells(0).Value & "的" & message, "提示")
                ShowRow()
                ' ShowRow fills the boxes from the newly current row before focus moves to the box
                ' that RowError named.
                Boxes()(column).Focus()
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' 设置文本框是否可用
    ''' </summary>
    Private Sub SetEnable(enable As Boolean)
        ' Index 0 is skipped because the number column has no box.
        For column As Integer = 1 To Boxes.Length - 1
            Boxes()(column).Enabled = enable
        Next
    End Sub

    ''' <summary>
    ''' 把当前行显示到文本框中（点击列表中的单元格时）
    ''' </summary>
    Protected Sub ShowRow()
        If Grid.Rows.Count > 0 Then
            If Grid.CurrentRow Is Nothing Then
                Grid.Rows(0).Selected = True
                Grid.CurrentCell = Grid.Rows(0).Cells(0)
            End If

            ' Set before the boxes are filled, because each assignment writes back into this row.
            selectedIndex = Grid.CurrentRow.Index

            For column As Integer = 1 To Boxes.Length - 1
                Boxes()(column).Text = Grid.Rows(selectedIndex).Cells(column).Value
            Next
        Else
            For column As Integer = 1 To Boxes.Length - 1
                Boxes()(column).Text = ""
            Next
        End If
    End Sub

    ''' <summary>
    ''' 文本改变后写回当前行对应的列
    ''' </summary>
    Protected Sub BoxChanged(ByVal box As TextBoxEx)
        ' With no rows there is no row to write to. This happens when ShowRow blanks the boxes of
        ' an empty list.
        If Grid.Rows.Count = 0 Then
            Exit Sub
        End If
        ' The target column is the box's position in Boxes, so Boxes must list its boxes in grid
        ' column order.
        Grid.Rows(selectedIndex).Cells(Array.IndexOf(Boxes, box)).Value = box.Text
    End Sub

    Public Function GetRowsCount() As Integer Implements IUserControl.GetRowsCount
        ' Returns the count from the last load, so rows added or removed since are not reflected.
        Return initRowsCount
    End Function

End Class

' Edits the rows of a Word table, found through a bookmark, in a grid with a side panel of text
' boxes for the selected row. Loading reads table rows from tableRowStart onward into six grid
' columns, and the first column holds the sequence number. The text boxes show columns 1 to 5 of
' the row at selectedIndex and write each change straight back into that row.
' DataGridView1_CellClick is called with Nothing after every load, add, delete, move or validation
' step, so that selectedIndex and the text boxes follow the grid's current row. Save validates
' every row, blanks the Word table's data rows, writes the grid back in grid order, and then
' reloads from Word through Cancel.
Imports System.Windows.Forms
Imports Microsoft.Office.Interop

Public Class UcFruitInfo
    Implements IUserControl

    ''' <summary>当前选中的行序号</summary>
    Private selectedIndex As Integer
    ''' <summary>初始行数</summary>
    Private initRowsCount As Integer
    ''' <summary>最大的序号</summary>
    Private maxRowIndex As Integer
    ''' <summary>表格中数据起始的行数</summary>
    Private tableRowStart As Integer = 3
    ''' <summary>doc中书签</summary>
    Private range As BookMarksRange

    ''' <summary>无参构造函数，为了正常打开UcControl.vb</summary>
    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。

    End Sub

    ''' <summary>有参构造函数 </summary>
    Public Sub New(ByVal bookMark As String)

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。

        '解决datagridview选择了一行之后，数据列表失去焦点时，选中行会变色 
        DataGridView1.DefaultCellStyle.SelectionBackColor = Color.White
        DataGridView1.DefaultCellStyle.SelectionForeColor = Color.Black

        '根据标签打开 doc
        range = New BookMarksRange(bookMark, Nothing)
        ' init reads range.Table, so it can only run after range has been created.
        init()
        Me.Dock = DockStyle.Fill
    End Sub

    ''' <summary>更新table数据到窗体中 </summary>
    Private Sub init()
        ' Clearing first makes init a full reload, which is also how Cancel discards unsaved grid
        ' edits.
        Me.DataGridView1.Rows.Clear()
        selectedIndex = 0

        Try
            Dim nTable As Word.Table = range.Table
            ' Rows before tableRowStart are never read, and rows whose first cell is empty are
            ' skipped. If reading fails partway, the error is shown and the grid keeps the rows
            ' already added.
            For i As Integer = tableRowStart To nTable.Rows.Count
                Dim cellValue As String = filterWordTableText(nTable.Cell(i, 1).Range.Text)
                If (Not IsEmpty(cellValue)) Then
                    Dim nRow As Word.Row = nTable.Rows(i)

                    ' Word columns 1 to 6 map to grid columns 0 to 5, with the Word sequence
                    ' number going into grid column 0.
                    Me.DataGridView1.Rows.Add( _
                                        filterWordTableText(nRow.Cells(1).Range.Text), _
                                        filterWordTableText(nRow.Cells(2).Range.Text), _
                                        filterWordTableText(nRow.Cells(3).Range.Text), _
                                        filterWordTableText(nRow.Cells(4).Range.Text), _
                                        filterWordTableText(nRow.Cells(5).Range.Text), _
                                        filterWordTableText(nRow.Cells(6).Range.Text))

                End If

            Next
            ' With no current row this selects row 0 and fills the text boxes from it; on an empty
            ' grid it clears them.
            DataGridView1_CellClick(Nothing, Nothing)
            initRowsCount = Me.DataGridView1.Rows.Count

            maxRowIndex = DataGridView1.Rows.Count
        Catch ex As Exception
            alertMsg(ex.Message, "提示")
        End Try

    End Sub

    ''' <summary>编辑成果获奖情况 </summary>
    Public Sub Edit() Implements IUserControl.Edit
        SetEnable(True)

        ' The entry for the current control in the shared _UCStateTables is advanced by EditClick.
        ' An empty grid also gets a first row through the shared _UCTables entry, and the state is
        ' then advanced again by AddClick.
        _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).EditClick
        If DataGridView1.Rows.Count = 0 Then
            _UCTables(_CurrentUCIndex).Add()
            _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).AddClick
        End If

    End Sub

    ''' <summary>取消 </summary>
    Public Sub Cancel() Implements IUserControl.Cancel
        SetEnable(False)
        init() '重新加载数据
        Me.DataGridView1_CellClick(Nothing, Nothing) '再加载要显示的内容
    End Sub

    ''' <summary>检查</summary>
    Public Function Save() As Boolean Implements IUserControl.Save
        ' Check returns an untyped value, hence CBool. Nothing is written to Word unless every row
        ' passes.
        If CBool(Check()) Then
            InsertToWord()
            ' Cancel disables editing and reloads from Word, so the grid shows the rows as they
            ' were written, renumbered from 1.
            Cancel()
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>添加 </summary>
    Public Function Add() As Boolean Implements IUserControl.Add
        maxRowIndex += 1
        ' Only the sequence column is filled. The other cells stay empty until they are typed in
        ' through the text boxes, and Check rejects the row if any required one is still empty.
        Me.DataGridView1.Rows.Add(maxRowIndex, "")

        '光标移动到新加行
        Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(Me.DataGridView1.Rows.GetLastRow(DataGridViewElementStates.Visible)).Cells(0)
        ' After moving CurrentCell to the last visible row, re-reading it points selectedIndex and
        ' the text boxes at the new blank row.
        selectedIndex = Me.DataGridView1.CurrentRow.Index
        DataGridView1_CellClick(Nothing, Nothing)

        Return True
    End Function

    ''' <summary>删除 </summary>
    Public Sub Del() Implements IUserControl.Del
        ' The remaining rows keep their sequence numbers until the next save renumbers them.
        Me.DataGridView1.Rows.Remove(Me.DataGridView1.Rows(selectedIndex))
        If (Me.DataGridView1.Rows.Count > 0) Then
            ' selectedIndex follows the grid's new current row. CellClick below clears the boxes
            ' if no rows are left.
            selectedIndex = Me.DataGridView1.CurrentRow.Index
        End If

        Me.DataGridView1_CellClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Swaps columns 1 onward between the current row and row moveIndex, leaving each row's
    ''' sequence number in place. It then makes moveIndex current so the selection follows the moved
    ''' data. For example, moving row 2 up swaps its content with row 1, while column 0 still reads
    ''' 1 and 2.
    ''' </summary>
    Private Sub MoveRow(ByVal currentIndex As Integer, ByVal moveIndex As Integer)
        Dim tmp As String
        Dim index As Integer
        For index = 1 To Me.DataGridView1.ColumnCount - 1
            tmp = CStr(Me.DataGridView1.CurrentRow.Cells(index).Value)
            Me.DataGridView1.CurrentRow.Cells(index).Value = Me.DataGridView1.Rows(moveIndex).Cells(index).Value

            Me.DataGridView1.Rows(moveIndex).Cells(index).Value = tmp
        Next
        Me.DataGridView1.Rows(moveIndex).Selected = True
        Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(moveIndex).Cells(0)
        DataGridView1_CellClick(Nothing, Nothing)
    End Sub

    ''' <summary>下移一行 </summary>
    Public Sub MoveDown() Implements IUserControl.MoveDown
        ' Stops at the last visible row so that moveIndex never passes the end of the grid.
        If (selectedIndex = DataGridView1.Rows.GetLastRow(DataGridViewElementStates.Visible)) Then
            Return
        End If
        MoveRow(selectedIndex, selectedIndex + 1)
    End Sub

    ''' <summary>上移一行 </summary>
    Public Sub MoveUp() Implements IUserControl.MoveUp
        ' Row 0 has no row above it.
        If (selectedIndex = 0) Then
            Return
        End If
        MoveRow(selectedIndex, selectedIndex - 1)
    End Sub

    ''' <summary>写入word文档 </summary>
    Private Sub InsertToWord()
        Dim nTable As Word.Table = range.Table
        '先清空
        For i As Integer = tableRowStart To nTable.Rows.Count
            Dim nRow As Word.Row = nTable.Rows(i)
            For jj As Integer = 1 To nRow.Cells.Count
                nRow.Cells(jj).Range.Text = ""
            Next
        Next
        '分类插入
        insertFromWindowToWord(nTable, Me.DataGridView1)
    End Sub

    ''' <summary>插入到word表格中 </summary>
    Private Sub insertFromWindowToWord(ByRef table As Word.Table, ByRef dv As DataGridView)
        ' Word column 1 gets i + 1 rather than grid column 0, so the saved numbering runs 1 to n
        ' in grid order. For example, grid numbers 1, 2, 5 are written as 1, 2, 3. Check has
        ' already limited the row count, so i + tableRowStart stays inside the table.
        For i As Integer = 0 To dv.RowCount - 1
            table.Cell(i + tableRowStart, 1).Range.Text = i + 1
            table.Cell(i + tableRowStart, 2).Range.Text = dv.Rows(i).Cells(1).Value
            table.Cell(i + tableRowStart, 3).Range.Text = dv.Rows(i).Cells(2).Value
            table.Cell(i + tableRowStart, 4).Range.Text = dv.Rows(i).Cells(3).Value
            table.Cell(i + tableRowStart, 5).Range.Text = dv.Rows(i).Cells(4).Value
            table.Cell(i + tableRowStart, 6).Range.Text = dv.Rows(i).Cells(5).Value
        Next
    End Sub

    ''' <summary>检查数据列表中的数据是否可用</summary>
    Private Function Check()
        Dim i As Integer
        ' Every row needs a row of the Word table to go into, or InsertToWord would fail halfway.
        Dim tableRows As Integer = range.Table.Rows.Count - tableRowStart + 1
        ' With a 12-row Word table and tableRowStart 3, tableRows is 10, so an 11th grid row fails
        ' here.
        If Me.DataGridView1.Rows.Count > tableRows Then
            alertMsg("已经达到最大" & tableRows & "行！", "提示")
            Return False
        End If

        ' Rows are checked in order and the first failure ends the check. The award level in
        ' column 4 is the only edited column that is not checked.
        For i = 0 To Me.DataGridView1.Rows.Count - 1

            Dim xh As String = CStr(Me.DataGridView1.Rows(i).Cells(0).Value)
            Dim cgmc As String = CStr(Me.DataGridView1.Rows(i).Cells(2).Value)
            Dim sjbm As String = CStr(Me.DataGridView1.Rows(i).Cells(3).Value)
            Dim sjsj As String = CStr(Me.DataGridView1.Rows(i).Cells(1).Value)
            Dim rxbm As String = CStr(Me.DataGridView1.Rows(i).Cells(5).Value)

            ' Each failure selects the offending row, reloads the text boxes from it and focuses
            ' the box for the failing field, so it can be fixed in place.
            If (IsEmpty(cgmc)) Then
                Me.DataGridView1.Rows(i).Selected = True
                Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(i).Cells(0)
                alertMsg("序号" & xh & "的成果名称 不能为空", "提示")
                DataGridView1_CellClick(Nothing, Nothing)
                txtResultName.Focus()
                Return False
            End If
            If (IsEmpty(sjbm)) Then
                Me.DataGridView1.Rows(i).Selected = True
                Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(i).Cells(0)
                alertMsg("序号" & xh & "的授奖部门 不能为空", "提示")
                DataGridView1_CellClick(Nothing, Nothing)
                txtAwardDepartment.Focus()
                Return False
            End If
            If (IsEmpty(sjsj)) Then
                Me.DataGridView1.Rows(i).Selected = True
                Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(i).Cells(0)
                alertMsg("序号" & xh & "的获奖时间 不能为空", "提示")
                DataGridView1_CellClick(Nothing, Nothing)
                txtAwardDate.Focus()
                Return False
            ElseIf (IsDate(sjsj) = False) Then
                Me.DataGridView1.Rows(i).Selected = True
                Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(i).Cells(0)
                alertMsg("序号" & xh & "的获奖时间 格式不正确 如：2014-01-01", "提示")
                DataGridView1_CellClick(Nothing, Nothing)
                txtAwardDate.Focus()
                Return False
            End If

            If (IsEmpty(rxbm)) Then
                Me.DataGridView1.Rows(i).Selected = True
                Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(i).Cells(0)
                alertMsg("序号" & xh & "的排名 不能为空", "提示")
                DataGridView1_CellClick(Nothing, Nothing)
                txtRanking.Focus()
                Return False
            End If

        Next
        Return True
    End Function


    ''' <summary>是否可编辑状态 </summary>
    Private Sub SetEnable(ByVal enable As Boolean)
        txtRanking.Enabled = enable
        txtAwardDate.Enabled = enable
        txtResultName.Enabled = enable
        txtAwardDepartment.Enabled = enable
        txtAwardLevel.Enabled = enable
    End Sub

    ''' <summary>
    ''' 点击表格中的单元格
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Runs both as the real click handler and with Nothing arguments, so it reads the grid's
        ' current row and never uses e.
        If (DataGridView1.Rows.Count > 0) Then
            If (DataGridView1.CurrentRow Is Nothing) Then
                DataGridView1.Rows(0).Selected = True
                DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(0)
            End If

            ' selectedIndex is updated before the boxes are filled. Each assignment fires a
            ' TextChanged handler that writes into Rows(selectedIndex), which here only writes the
            ' same value back.
            selectedIndex = DataGridView1.CurrentRow.Index

            txtAwardDate.Text = CType(Me.DataGridView1.Rows(selectedIndex).Cells(1).Value, String)
            txtResultName.Text = CType(Me.DataGridView1.Rows(selectedIndex).Cells(2).Value, String)
            txtAwardDepartment.Text = CType(Me.DataGridView1.Rows(selectedIndex).Cells(3).Value, String)
            txtAwardLevel.Text = CType(Me.DataGridView1.Rows(selectedIndex).Cells(4).Value, String)
            txtRanking.Text = CType(Me.DataGridView1.Rows(selectedIndex).Cells(5).Value, String)

        Else
            ' Clearing the boxes fires TextChanged handlers, which return early because there is
            ' no row to write to.
            txtRanking.Text = ""
            txtAwardDate.Text = ""
            txtResultName.Text = ""
            txtAwardDepartment.Text = ""
            txtAwardLevel.Text = ""
        End If
    End Sub

    ''' <summary>初始化表格时的行数 </summary>
    Public Function GetRowsCount() As Integer Implements IUserControl.GetRowsCount
        ' Counts the rows loaded from Word, not rows added or deleted since then.
        Return initRowsCount
    End Function


    Private Sub txtAwardDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAwardDate.TextChanged
        If (Me.DataGridView1.Rows.Count = 0) Then
            Return
        End If
        ' Each keystroke updates the grid cell immediately, so the grid, not the text box, holds
        ' the edit that Check validates and Save writes.
        Me.DataGridView1.Rows(selectedIndex).Cells(1).Value = Me.txtAwardDate.Text
    End Sub

    Private Sub txtResultName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtResultName.TextChanged
        If (Me.DataGridView1.Rows.Count = 0) Then
            Return
        End If
        Me.DataGridView1.Rows(selectedIndex).Cells(2).Value = Me.txtResultName.Text
    End Sub

    Private Sub txtAwardDepartment_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAwardDepartment.TextChanged
        If (Me.DataGridView1.Rows.Count = 0) Then
            Return
        End If
        Me.DataGridView1.Rows(selectedIndex).Cells(3).Value = Me.txtAwardDepartment.Text
    End Sub

    Private Sub txtAwardLevel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAwardLevel.TextChanged
        If (Me.DataGridView1.Rows.Count = 0) Then
            Return
        End If
        Me.DataGridView1.Rows(selectedIndex).Cells(4).Value = Me.txtAwardLevel.Text
    End Sub


    Private Sub txtRanking_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRanking.KeyPress
        ' Key filtering is left to the shared CheckInputIsInteger.
        CheckInputIsInteger(sender, e, 10)
    End Sub

    Private Sub txtRanking_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRanking.TextChanged
        If (Me.DataGridView1.Rows.Count = 0) Then
            Return
        End If
        Me.DataGridView1.Rows(selectedIndex).Cells(5).Value = Me.txtRanking.Text
    End Sub

    Private Sub txtRanking_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRanking.GotFocus
        ' Each GotFocus handler shows guidance for its field in the shared g_lblHint label.
        g_lblHint.Text = "排名"
    End Sub

    Private Sub txtAwardDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAwardDate.GotFocus
        g_lblHint.Text = "按""年月日（YYYY-MM-DD）""格式填写，如果不清楚具体日期，请将""日（DD）""填写为""01""。"
    End Sub

    Private Sub txtResultName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtResultName.GotFocus
        g_lblHint.Text = "成果名称，不超过512个字符。"
    End Sub


    Private Sub txtAwardDepartment_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAwardDepartment.GotFocus
        g_lblHint.Text = "授奖部门，不超过50个字。"
    End Sub


    Private Sub txtAwardLevel_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAwardLevel.GotFocus
        g_lblHint.Text = "等级。"
    End Sub
End Class

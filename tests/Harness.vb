Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Microsoft.Office.Interop

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' 测试辅助：在STA线程上运行、打开发布文档的副本、清空数据表、代替用户回答消息框并记下其文字
''' </summary>
Module Harness
    ''' <summary>本次对话框中弹出的消息</summary>
    Public Messages As New List(Of String)

    ''' <summary>在一个STA线程上运行，如Word运行插件一样，并把其中的失败抛回测试</summary>
    Public Sub OnUi(ByVal action As Action)
        ' The action runs on its own thread. Any exception is kept here and rethrown on the test
        ' thread after Join, so the test sees the failure.
        Dim failure As Exception = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         action()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                 End Sub)
        ' The apartment must be set before Start. The Windows Forms dialog and the Word interop
        ' objects are then all used from this single-threaded apartment.
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        ' Wrapping with failure.ToString() keeps the original type, message and stack trace in the
        ' new exception's message.
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>最近一份文档副本的路径</summary>
    Public CopyPath As String

    ''' <summary>发布文档的副本（默认文件名不变，放在新目录中），由Word替身打开</summary>
    Public Function OpenCopy(ByVal fileName As String, Optional ByVal copyName As String = Nothing) As Word.Application
        ' A fresh random directory per copy lets the copy keep the published file name, or
        ' copyName, without clashing with earlier copies.
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        ' CopyPath is overwritten on every call, so Reopen always reads the most recent copy.
        CopyPath = Path.Combine(dir, If(copyName, fileName))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Documents", fileName), CopyPath)
        Dim app As New Word.Application()
        app.Documents.Open(CopyPath)
        Return app
    End Function

    ''' <summary>重新读入保存在文件中的文档</summary>
    Public Function Reopen() As Word.Document
        ' A new Word.Application opens the file again, so the result reflects what was written to
        ' disk and not the document the dialog worked on.
        Return New Word.Application().Documents.Open(CopyPath)
    End Function

    Public Sub ClearData()
        DBHelper.OpenConn()
        ' Every row of the three tables is deleted so each test starts from empty data. The table
        ' names are fixed strings in this list.
        For Each table As String In {"pesonnel_info", "proj_basicinfo", "treatise_info"}
            Call New SQLite.SQLiteCommand("DELETE FROM " & table, DBHelper.GetConn()).ExecuteNonQuery()
        Next
        DBHelper.CloseConn()
    End Sub

    ''' <summary>查询结果，每行一个字符串数组</summary>
    Public Function Query(ByVal sql As String) As List(Of String())
        Dim rows As New List(Of String())
        DBHelper.OpenConn()
        Dim reader As SQLite.SQLiteDataReader = New SQLite.SQLiteCommand(sql, DBHelper.GetConn()).ExecuteReader()
        While reader.Read()
            ' Each value becomes a string, and a database NULL becomes an empty string. A missing
            ' column therefore shows as an empty field between bars, as with the second
            ' recommender's technical title.
            rows.Add(Enumerable.Range(0, reader.FieldCount).Select(Function(i) reader(i).ToString()).ToArray())
        End While
        ' The reader is closed before CloseConn so the connection is not closed under an open
        ' reader.
        reader.Close()
        DBHelper.CloseConn()
        Return rows
    End Function

    ''' <summary>单元格文字，去掉Word的单元格结束符</summary>
    Public Function CellText(ByVal table As Word.Table, ByVal row As Integer, ByVal column As Integer) As String
        Return filterWordTableText(table.Cell(row, column).Range.Text)
    End Function

    ''' <summary>
    ''' 如Word的插件按钮一样打开文档对应的窗体，在窗体的消息循环中运行script，之后关闭窗体
    ''' </summary>
    Public Sub RunDialog(ByVal app As Word.Application, Optional ByVal script As Action(Of Form) = Nothing)
        ' Messages is cleared per dialog, so assertions see only the boxes of the latest RunDialog
        ' call.
        Messages.Clear()
        Dim failure As Exception = Nothing
        ' Both timers tick on this thread's message loop, which ShowForm runs. The 50 ms dismisser
        ' answers modal message boxes so a scripted save or close never waits for a user.
        Dim dismisser As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler dismisser.Tick, Sub() AnswerMessageBoxes()
        Dim starter As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler starter.Tick, Sub()
                                     ' Only once the dialog is up; a message box can pump this timer too.
                                     If g_form Is Nothing OrElse Not g_form.Visible Then Return
                                     ' The timer is stopped before the script runs, because
                                     ' message boxes in the script pump messages and could
                                     ' otherwise fire this handler again mid-script.
                                     starter.Stop()
                                     Try
                                         If script IsNot Nothing Then script(g_form)
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                     ' Closing after the script is what lets ShowForm return. A
                                     ' section still in editing refuses the close and leaves
                                     ' g_form set.
                                     If g_form IsNot Nothing Then g_form.Close()
                                     ' A section left in editing refuses the close; the test has failed then.
                                     If g_form IsNot Nothing Then
                                         ' A failure from the script is kept in preference to the
                                         ' refusal message.
                                         failure = If(failure, New Exception("the dialog refused to close"))
                                         ' The harness clears _UCStateTables before the second
                                         ' Close so the dialog shuts and the loop ends instead of
                                         ' hanging.
                                         _UCStateTables.Clear()
                                         g_form.Close()
                                     End If
                                 End Sub
        ' The timers start before ShowForm because ShowForm does not return until the dialog
        ' closes.
        dismisser.Start()
        starter.Start()
        Try
            Dim addIn As New ThisAddIn(app)
            addIn.ShowForm()
        Finally
            ' The timers are stopped in Finally so a throwing ShowForm does not leave them firing
            ' into the next dialog.
            starter.Stop()
            dismisser.Stop()
        End Try
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>回答所有打开的消息框（确定），记下其文字</summary>
    Private Sub AnswerMessageBoxes()
        ' A snapshot list is iterated because answering a box closes it and changes
        ' Application.OpenForms.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            ' Message boxes are found by the type name MessageBoxForm, and their text is read from
            ' the private field msgbox_text. Setting DialogResult to OK closes the modal box as
            ' its OK button would.
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub
End Module

''' <summary>
''' 像用户一样操作窗体：选择左侧节点、点击按钮、从代码树中选代码
''' </summary>
Module FormActions
    ''' <summary>选中左侧树中Tag为tag的节点，返回显示出来的栏目</summary>
    Public Function ShowSection(ByVal form As Form, ByVal tag As String) As Control
        Dim tv As TreeView = CType(form.Controls.Find("tvContent", True)(0), TreeView)
        ' tag.Equals(n.Tag) compares the string with each node's Tag at every depth, and First
        ' throws if no node carries the tag. Setting SelectedNode makes the dialog put the section
        ' into pnlContent, whose first child is returned.
        tv.SelectedNode = AllNodes(tv.Nodes).First(Function(n) tag.Equals(n.Tag))
        Return form.Controls.Find("pnlContent", True)(0).Controls(0)
    End Function

    Public Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' The walk is pre-order and depth-first: each node is followed by all nodes under it.
        Return nodes.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    Public Function Button(ByVal form As Form, ByVal name As String) As Button
        Return CType(form.Controls.Find(name, True)(0), Button)
    End Function

    Public Sub Press(ByVal form As Form, ByVal name As String)
        Button(form, name).PerformClick()
    End Sub

    ''' <summary>聚焦代码栏，再用鼠标在左下角代码树中点击代码为code的节点（点击先使代码树获得焦点）</summary>
    Public Sub PickCode(ByVal form As Form, ByVal box As Control, ByVal code As String)
        ' The box is focused first so the tree serves that field and the picked code goes to it.
        ' The tree is then focused, as a real click would do.
        box.Focus()
        Dim tv As TreeView = CType(form.Controls.Find("tvCode", True)(0), TreeView)
        ' Nodes are found by key, the code, searching all levels. First throws when the code is
        ' not in the tree.
        Dim node As TreeNode = tv.Nodes.Find(code, True).First()
        tv.Focus()
        node.EnsureVisible()
        ' EnsureVisible has scrolled the node into view, so this point, 2 pixels in from its left
        ' edge and halfway down, lies on the node.
        Dim click As New MouseEventArgs(MouseButtons.Left, 1, node.Bounds.X + 2, node.Bounds.Y + node.Bounds.Height \ 2, 0)
        For Each name As String In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tv, {click})
        Next
    End Sub

    ''' <summary>点进文本框并输入</summary>
    Public Sub Fill(ByVal box As Control, ByVal text As String)
        box.Focus()
        box.Text = text
    End Sub

    ''' <summary>按名字填写栏目中的文本框，成对给出名字和值；以#开头的值是从代码树中点选的代码</summary>
    Public Sub FillAll(ByVal form As Form, ByVal section As Control, ByVal ParamArray pairs As String())
        ' pairs must have even length, because an odd count makes pairs(i + 1) run past the end.
        For i As Integer = 0 To pairs.Length - 1 Step 2
            Dim box As Control = section.Controls.Find(pairs(i), True)(0)
            ' A value starting with # is a code to click in the tree: #274 picks node 274 for the
            ' box.
            If pairs(i + 1).StartsWith("#") Then
                PickCode(form, box, pairs(i + 1).Substring(1))
            Else
                Fill(box, pairs(i + 1))
            End If
        Next
    End Sub

    ''' <summary>在列表中点击第index行</summary>
    Public Sub ClickRow(ByVal grid As DataGridView, ByVal index As Integer)
        ' The current cell is set before the protected OnCellClick is raised, so the grid's
        ' current row matches the row the handler is told was clicked.
        grid.CurrentCell = grid.Rows(index).Cells(0)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, index)})
    End Sub
End Module

' Hosts a multi-section form editor: the tvContent tree lists the sections, and each node's Tag is
' a key into two dictionaries built in Load. _UCTables holds the section's user control and
' _UCStateTables holds an IButtonEvent object that drives the shared button bar. Selecting a node
' swaps that control into pnlContent. Each button calls the control's operation and then stores
' whatever the matching click method of the state object returns. Save unprotects g_doc, lets the
' control write, saves and reprotects. The tvCode tree is a code picker that writes into the
' shared selectedCtrl and selectedCtrl2 fields.
Imports System.Windows.Forms

Public Class FrmIxnoVia

    Sub New()

        ' KeyPreview lets the form see keystrokes typed into child controls first, which the
        ' OnKeyPress override relies on to catch Enter in txtCodeParm.
        Me.KeyPreview = True
        ' 此调用是设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。

        Me.SetStyle(ControlStyles.UserPaint, True)
        ' Together with UserPaint, these styles make the form paint in one double-buffered pass,
        ' so the hand-drawn panel borders flicker less during resizing.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.UpdateStyles()

        ToolStripStatusLabel1.Text = versionInfo
    End Sub

    ''' <summary>
    ''' Each panel draws its own gray border on every paint, using its client rectangle, so the
    ''' border follows the panel's current size.
    ''' </summary>
    Private Sub pnlContent_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlContent.Paint
        ControlPaint.DrawBorder(e.Graphics, pnlContent.ClientRectangle, System.Drawing.Color.Gray, ButtonBorderStyle.Solid)
    End Sub

    Private Sub pnlButton_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlButton.Paint
        ControlPaint.DrawBorder(e.Graphics, pnlButton.ClientRectangle, System.Drawing.Color.Gray, ButtonBorderStyle.Solid)
    End Sub

    Private Sub pnlLeftTree_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlLeftTree.Paint
        ControlPaint.DrawBorder(e.Graphics, pnlLeftTree.ClientRectangle, System.Drawing.Color.Gray, ButtonBorderStyle.Solid)
    End Sub

    Private Sub pnlHint_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlHint.Paint
        ControlPaint.DrawBorder(e.Graphics, pnlHint.ClientRectangle, System.Drawing.Color.Gray, ButtonBorderStyle.Solid)
    End Sub

    ''' <summary>
    ''' A plain Resize does not always repaint the bordered panels, so PanelCtrlPaint redraws all
    ''' three explicitly.
    ''' </summary>
    Private Sub FrmIxnoVia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        PanelCtrlPaint()
    End Sub

    ''' <summary>
    ''' Resets the shared globals and both tables to Nothing, so no later code keeps references to
    ''' this form's controls or state objects after it is gone.
    ''' </summary>
    Private Sub FrmIxnoVia_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        g_form = Nothing
        g_docType = Nothing
        _UCTables = Nothing
        _UCStateTables = Nothing
        _CurrentUCIndex = Nothing
    End Sub

    ''' <summary>
    ''' CheckCloseForm runs only when state objects have been registered. It receives the closing
    ''' event args, whose Cancel flag can stop the close, along with the content panel and section
    ''' tree.
    ''' </summary>
    Private Sub FrmIxnoVia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If _UCStateTables.Count > 0 Then
            CheckCloseForm(e, pnlContent, tvContent)
        End If
    End Sub

    ''' <summary>
    ''' Publishes the code tree, hint label and query button through globals for use outside this
    ''' form, then fills both tables. Every key here must equal the Tag of a tvContent node, because
    ''' AfterSelect looks controls up by that Tag.
    ''' </summary>
    Private Sub FrmIxnoVia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblTitle.Text = Me.Text
        g_tvCode = tvCode
        g_lblHint = lblHint
        g_btnQuery = btnQuery

        _UCTables = New Dictionary(Of String, IUserControl)
        _UCStateTables = New Dictionary(Of String, IButtonEvent)

        ' Keys "1_1" and "1_2" are two separate controls that carry the same section caption.
        Dim baseInfo As IUserControl = New UcBaseInfo_basic2("一、被推荐者简况")
        _UCTables.Add("1_1", New UcBeRecPersonInfo("一、被推荐者简况"))
        _UCTables.Add("1_2", baseInfo)

        _UCTables.Add("2", New UcEnterWord("", "二、被推荐者学习、进修与工作简历节点开始"))
        _UCTables.Add("3", New UcEnterWord("", "三、最近三年完成课堂教学情况节点开始"))
        _UCTables.Add("4", New UcEnterWord("", "四、最近三年完成其他教学环节情况节点开始"))
        _UCTables.Add("5", New UcEnterWord("", "五、近3年教学内容与方法改革、教学手段应用情况及效果节点开始"))
        _UCTables.Add("6", New UcEnterWord("", "六、外语授课情况说明节点开始"))
        _UCTables.Add("7", New UcEnterWord("", "七、社会服务情况节点开始"))

        ' These three controls are kept in variables because their current row counts are passed
        ' to their EditInDvEvent state objects below.
        Dim fruit As IUserControl = New UcFruitInfo("成果")
        Dim treatise As IUserControl = New UcTreatiseInfo("论著")
        Dim recpersoninfo As IUserControl = New UcRecPersonInfo
        _UCTables.Add("8_1", fruit)
        _UCTables.Add("8_2", treatise)
        _UCTables.Add("9", recpersoninfo)

        _UCTables.Add("9_1", New UcEnterWord("", "九、推荐者及推荐意见（1）"))
        _UCTables.Add("9_2", New UcEnterWord("", "九、推荐者及推荐意见（2）"))
        _UCTables.Add("10", New UcEnterWord("", "十、被推荐者所在高等院校学术委员会的审核意见节点开始"))
        _UCTables.Add("11", New UcEnterWord("", "十一、被推荐者所在高等院校校（院）长的审核意见节点开始"))
        _UCTables.Add("12", New UcEnterWord("", "十二、被推荐者所在高等院校党委的评价意见开始"))

        ' Every key in _UCTables needs a state entry, or the lookup on selection or on a button
        ' click throws KeyNotFoundException. The three state kinds are EditEvent, NothingEvent and
        ' EditInDvEvent, all sharing the same six buttons.
        _UCStateTables.Add("1_1", New EditEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("1_2", New EditEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))

        _UCStateTables.Add("2", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("3", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("4", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("5", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("6", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("7", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))

        ' The row count is read once here at load time. The second argument is a fixed number per
        ' section: 12, 10 and 5.
        _UCStateTables.Add("8_1", New EditInDvEvent(fruit.GetRowsCount(), 12, btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("8_2", New EditInDvEvent(treatise.GetRowsCount(), 10, btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("9", New EditInDvEvent(recpersoninfo.GetRowsCount(), 5, btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))

        _UCStateTables.Add("9_1", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("9_2", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("10", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("11", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("12", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))

        ' Each control is parented to pnlContent once and then removed by the Clear below, so the
        ' panel starts empty. Controls.Clear does not dispose the controls, and they stay
        ' reachable through _UCTables.
        pnlContent.Controls.Add(_UCTables("1_1"))
        pnlContent.Controls.Add(_UCTables("1_2"))
        pnlContent.Controls.Add(_UCTables("2"))
        pnlContent.Controls.Add(_UCTables("3"))
        pnlContent.Controls.Add(_UCTables("4"))
        pnlContent.Controls.Add(_UCTables("5"))
        pnlContent.Controls.Add(_UCTables("6"))
        pnlContent.Controls.Add(_UCTables("7"))
        pnlContent.Controls.Add(_UCTables("8_1"))
        pnlContent.Controls.Add(_UCTables("8_2"))
        pnlContent.Controls.Add(_UCTables("9"))
        pnlContent.Controls.Add(_UCTables("9_1"))
        pnlContent.Controls.Add(_UCTables("9_2"))
        pnlContent.Controls.Add(_UCTables("10"))
        pnlContent.Controls.Add(_UCTables("11"))
        pnlContent.Controls.Add(_UCTables("12"))

        pnlContent.Controls.Clear()

        ' Selecting the first node raises AfterSelect, which shows that node's control. If the
        ' first node's Tag is empty, the panel stays blank.
        tvContent.SelectedNode = tvContent.Nodes(0)
    End Sub

    ''' <summary>
    ''' Nodes whose Tag IsEmpty leave the current section showing. For other nodes, FindMyState runs
    ''' before the control is added, so the buttons are set for the new section as it appears.
    ''' </summary>
    Private Sub tvContent_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvContent.AfterSelect
        Dim value = tvContent.SelectedNode.Tag
        If Not IsEmpty(value) Then
            pnlContent.Controls.Clear()

            _CurrentUCIndex = value
            _UCStateTables(_CurrentUCIndex).FindMyState()
            pnlContent.Controls.Add(_UCTables(_CurrentUCIndex))

            lblUCName.Text = tvContent.SelectedNode.Text

            g_lblHint.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Check changes made from code arrive with TreeViewAction.Unknown and are skipped. This covers
    ''' CheckAllChildNodes and the parent update below, and it is what keeps the handler from
    ''' recursing. A parent becomes checked only when every one of its direct children is checked,
    ''' and only one level up is updated.
    ''' </summary>
    Private Sub tvCode_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvCode.AfterCheck
        If e.Action <> TreeViewAction.Unknown Then
            CheckAllChildNodes(e.Node, e.Node.Checked)
            Dim bChecked As Boolean = True
            If e.Node.Parent IsNot Nothing Then
                For i As Integer = 0 To e.Node.Parent.Nodes.Count - 1
                    If e.Node.Parent.Nodes(i).Checked = False Then
                        bChecked = False
                    End If
                Next
                e.Node.Parent.Checked = bChecked
            End If

            ' The selection string is rebuilt from scratch on each user check. Under a root that
            ' has children, only the children count; a childless root counts itself. Each entry
            ' ends in ";", for example "01-A;02-B;".
            g_multipleChooseStr = ""
            For Each parentNode As TreeNode In tvCode.Nodes
                If parentNode.Nodes.Count > 0 Then
                    For Each childNode As TreeNode In parentNode.Nodes
                        If childNode.Checked Then
                            g_multipleChooseStr += childNode.Text & ";"
                        End If
                    Next
                ElseIf parentNode.Checked Then
                    g_multipleChooseStr += parentNode.Text & ";"
                End If
            Next

            ' Split leaves an empty last element: "01-A;02-B;" gives three entries. Indices 0 and
            ' 1 add the text before "-", which is "01" and "02", and only index 0 is below 1, so
            ' one comma goes between them, giving "01,02". Index 2 and index 3, which equals the
            ' array length, match neither test. An empty selection yields "".
            Dim codes As String = ""
            Dim entries() As String = g_multipleChooseStr.Split(";")
            For i = 0 To entries.Length
                If i < entries.Length - 1 Then
                    Dim parts() As String = entries.GetValue(i).Split("-")
                    codes += parts.GetValue(0).ToString
                End If

                If i < entries.Length - 2 Then
                    codes += ","
                End If
            Next
            ' selectedCtrl shows the full entries and selectedCtrl2 shows the comma-joined codes.
            selectedCtrl.Text = g_multipleChooseStr
            selectedCtrl2.Text = codes
        End If
    End Sub

    Private Sub tvCode_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvCode.AfterSelect
        ' Only a pick in the focused list counts. Clearing the list (on save, on focus, on query) can
        ' move the selection from code, and that must not overwrite the field.
        If Not tvCode.Focused Then Exit Sub
        ' In single-pick mode, where the tree has no checkboxes, the node's Tag goes to
        ' selectedCtrl and its Name to selectedCtrl2, and each target is checked for Nothing
        ' separately. Nodes with an empty Tag change neither field.
        If Not tvCode.CheckBoxes Then
            If tvCode.SelectedNode.Tag <> "" Then
                If selectedCtrl IsNot Nothing Then
                    selectedCtrl.Text = tvCode.SelectedNode.Tag
                End If

                If selectedCtrl2 IsNot Nothing Then
                    selectedCtrl2.Text = tvCode.SelectedNode.Name
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Every button handler first moves focus to lblUCName, taking it off the button and out of the
    ''' code tree. The button's caption doubles as a mode flag. With the edit caption it starts
    ''' editing; otherwise it cancels. Only the cancel branch replaces the state object, with the
    ''' one EditClick returns.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        lblUCName.Focus()
        If btnEdit.Text = "编辑" Then
            _UCTables(_CurrentUCIndex).Edit()
        Else
            _UCTables(_CurrentUCIndex).Cancel()
            _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).EditClick
        End If
    End Sub

    ''' <summary>
    ''' The code tree is cleared first. The document selection is then collapsed to the start of
    ''' section 3 before the document is unprotected.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        lblUCName.Focus()
        tvCode.Nodes.Clear()
        Dim rangeStart As Integer = g_doc.Sections(3).Range.Start
        g_doc.Range(rangeStart, rangeStart).Select()

        UnProtectDoc()

        ' The state advances and the document is saved only when the control's Save returns True.
        ' Saved is set to False first so that the following Save call writes.
        If _UCTables(_CurrentUCIndex).Save Then
            _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).SaveClick
            g_doc.Saved = False
            g_doc.Save()
        End If

        ' The document is reprotected whether or not the control's Save succeeded.
        ProtectDoc()
    End Sub

    ''' <summary>
    ''' The control performs the action first; then the state object's AddClick returns the state
    ''' stored for this section from then on.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        lblUCName.Focus()
        _UCTables(_CurrentUCIndex).Add()
        _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).AddClick
    End Sub

    ''' <summary>
    ''' Nothing is deleted and the state is unchanged unless the user confirms with OK.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        lblUCName.Focus()
        Dim drTmp As DialogResult = MessageBox.Show("确认删除吗？", "删除提示", MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Question)
        If DialogResult.OK = drTmp Then
            _UCTables(_CurrentUCIndex).Del()
            _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).DelClick
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        lblUCName.Focus()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The same pattern as Add applies here and in MoveDown: the control moves the row, then the
    ''' state object is swapped for the one MoveUpClick returns.
    ''' </summary>
    Private Sub btnMoveUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click
        lblUCName.Focus()
        _UCTables(_CurrentUCIndex).MoveUp()
        _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).MoveUpClick
    End Sub

    Private Sub btnMoveDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click
        lblUCName.Focus()
        _UCTables(_CurrentUCIndex).MoveDown()
        _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).MoveDownClick
    End Sub

    ''' <summary>
    ''' Searches g_tvCode for txtCodeParm's text using selectedCtrl's Tag to choose the code list.
    ''' Only the "country3" list passes False as the last argument; every other list passes True.
    ''' With no selectedCtrl the query does nothing.
    ''' </summary>
    Private Sub btnQuery_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        lblUCName.Focus()
        Dim strtemp As String = txtCodeParm.Text
        If selectedCtrl IsNot Nothing Then
            If selectedCtrl.Tag.Equals("country3") Then
                getNode(selectedCtrl.Tag, g_tvCode, strtemp, False, False)
            Else
                getNode(selectedCtrl.Tag, g_tvCode, strtemp, False, True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Refresh repaints each panel synchronously, and then the border is drawn once more through a
    ''' temporary Graphics that is disposed straight away. The hint panel uses DisplayRectangle
    ''' while the other two use ClientRectangle.
    ''' </summary>
    Private Sub PanelCtrlPaint()
        pnlHint.Refresh()
        Dim hintGraphics As System.Drawing.Graphics = pnlHint.CreateGraphics
        ControlPaint.DrawBorder(hintGraphics, pnlHint.DisplayRectangle, System.Drawing.Color.Gray, ButtonBorderStyle.Solid)
        hintGraphics.Dispose()

        pnlContent.Refresh()
        Dim contentGraphics As System.Drawing.Graphics = pnlContent.CreateGraphics
        ControlPaint.DrawBorder(contentGraphics, pnlContent.ClientRectangle, System.Drawing.Color.Gray, ButtonBorderStyle.Solid)
        contentGraphics.Dispose()

        pnlButton.Refresh()
        Dim buttonGraphics As System.Drawing.Graphics = pnlButton.CreateGraphics
        ControlPaint.DrawBorder(buttonGraphics, pnlButton.ClientRectangle, System.Drawing.Color.Gray, ButtonBorderStyle.Solid)
        buttonGraphics.Dispose()
    End Sub

    ''' <summary>
    ''' Only the left tree panel touches this splitter, so only its border is redrawn.
    ''' </summary>
    Private Sub scLeft_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles scLeft.SplitterMoved
        pnlLeftTree.Refresh()
        Dim graphics As System.Drawing.Graphics = pnlLeftTree.CreateGraphics
        ControlPaint.DrawBorder(graphics, pnlLeftTree.ClientRectangle, System.Drawing.Color.Gray, ButtonBorderStyle.Solid)
        graphics.Dispose()
    End Sub

    ''' <summary>
    ''' Moving the right splitter resizes the content panel, so its border is redrawn at the new
    ''' size.
    ''' </summary>
    Private Sub scRight_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles scRight.SplitterMoved
        pnlContent.Refresh()
        Dim graphics As System.Drawing.Graphics = pnlContent.CreateGraphics
        ControlPaint.DrawBorder(graphics, pnlContent.ClientRectangle, System.Drawing.Color.Gray, ButtonBorderStyle.Solid)
        graphics.Dispose()
    End Sub

    ''' <summary>
    ''' In WinForms a transparent background shows only the parent's drawing, so the label is moved
    ''' onto PictureBox1 to appear over the image. The same steps are used for lblUCName and
    ''' pcbLogo1.
    ''' </summary>
    Private Sub lblTitle_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblTitle.Paint
        '修改背景设置成透明
        lblTitle.BackColor = Color.Transparent '设置背景透明
        lblTitle.Parent = PictureBox1 '设置lblTitle的父控件是pic
    End Sub

    Private Sub lblUCName_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblUCName.Paint
        lblUCName.BackColor = Color.Transparent '设置背景透明
        lblUCName.Parent = PictureBox1 '设置lblUCName的父控件是pic
    End Sub

    Private Sub pcbLogo1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pcbLogo1.Paint
        pcbLogo1.BackColor = Color.Transparent '设置背景透明
        pcbLogo1.Parent = PictureBox1 '设置pcbLogo1的父控件是pic
    End Sub

    ''' <summary>
    ''' Hovering widens a flat button's border to 2 and leaving resets it to 0. Each toolbar button
    ''' has its own identical pair of handlers.
    ''' </summary>
    Private Sub btnEdit_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.MouseHover
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 2
    End Sub

    Private Sub btnEdit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.MouseLeave
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 0
    End Sub

    Private Sub btnSave_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseHover
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 2
    End Sub

    Private Sub btnSave_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseLeave
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 0
    End Sub

    Private Sub btnAdd_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.MouseHover
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 2
    End Sub

    Private Sub btnAdd_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.MouseLeave
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 0
    End Sub

    Private Sub btnDel_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.MouseHover
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 2
    End Sub

    Private Sub btnDel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.MouseLeave
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 0
    End Sub

    Private Sub btnExit_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseHover
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 2
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 0
    End Sub

    Private Sub btnMoveUp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveUp.MouseHover
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 2
    End Sub

    Private Sub btnMoveUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveUp.MouseLeave
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 0
    End Sub

    Private Sub btnMoveDown_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveDown.MouseHover
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 2
    End Sub

    Private Sub btnMoveDown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveDown.MouseLeave
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 0
    End Sub

    Private Sub btnQuery_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuery.MouseHover
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 2
    End Sub

    Private Sub btnQuery_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuery.MouseLeave
        Dim btn As Button = DirectCast(sender, Button) '类型转换
        btn.FlatAppearance.BorderSize = 0
    End Sub

    ''' <summary>
    ''' Enter typed in txtCodeParm runs the query as if btnQuery had been clicked. Focus then
    ''' returns to the text box so the user can keep typing. Keys pressed in any other control are
    ''' ignored here.
    ''' </summary>
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim keyStr As String = e.KeyChar
        If keyStr = vbCr And Me.txtCodeParm.Focused Then
            Me.btnQuery.Focus()
            Me.btnQuery.PerformClick()
            Me.txtCodeParm.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Borders are redrawn at the start of a drag-resize as well as on every Resize event.
    ''' </summary>
    Private Sub FrmIxnoVia_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        PanelCtrlPaint()
    End Sub
End Class

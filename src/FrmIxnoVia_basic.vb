' Hosts a set of data-entry user controls, one per keyed node of the tvContent tree, and routes a
' shared button bar to whichever one is showing. Load fills two dictionaries with the same string
' keys: _UCTables holds the controls and _UCStateTables holds button-state objects bound to the
' bar. Selecting a content node puts the matching control in pnlContent, stores its key in
' _CurrentUCIndex and lets its state object set up the buttons. Button handlers call the current
' control's action and then store the state object returned by the matching click method. A second
' tree, tvCode, writes chosen codes into selectedCtrl and selectedCtrl2, and Save writes the
' document g_doc between UnProtectDoc and ProtectDoc.
Imports System.Windows
Imports System.Windows.Forms
Imports System.Drawing

Public Class FrmIxnoVia_basic
    Public Sub New()
        ' KeyPreview lets the form see key presses before the focused child does, which OnKeyPress
        ' needs in order to catch Enter typed in txtCodeParm.
        Me.KeyPreview = True
        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Me.SetStyle(ControlStyles.UserPaint, True)
        ' These styles, applied by UpdateStyles, make the form paint into a back buffer and skip
        ' background erasing, which cuts flicker when the panel borders are redrawn during
        ' resizing.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.UpdateStyles()

        Me.ToolStripStatusLabel1.Text = versionInfo
        ' Expanding every node up front keeps every content section visible without the user
        ' having to open groups.
        Me.tvContent.ExpandAll()
    End Sub
    ''' <summary>
    ''' Each panel's Paint handler redraws a one-pixel gray border on its client area, so the border
    ''' comes back whenever the panel is repainted. The resize and splitter handlers draw the same
    ''' border outside Paint.
    ''' </summary>
    Private Sub pnlContent_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlContent.Paint
        ControlPaint.DrawBorder(e.Graphics, Me.pnlContent.ClientRectangle, Color.Gray, ButtonBorderStyle.Solid) '画边框
    End Sub

    Private Sub pnlButton_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlButton.Paint
        ControlPaint.DrawBorder(e.Graphics, Me.pnlButton.ClientRectangle, Color.Gray, ButtonBorderStyle.Solid) '画边框
    End Sub

    Private Sub pnlLeftTree_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlLeftTree.Paint
        ControlPaint.DrawBorder(e.Graphics, Me.pnlLeftTree.ClientRectangle, Color.Gray, ButtonBorderStyle.Solid) '画边框
    End Sub

    Private Sub pnlHint_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlHint.Paint
        ControlPaint.DrawBorder(e.Graphics, Me.pnlHint.ClientRectangle, Color.Gray, ButtonBorderStyle.Solid) '画边框
    End Sub

    '窗体控件重新绘制
    Private Sub FrmIxnoVia_basic_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        PanelCtrlPaint()
    End Sub

    ''' <summary>
    ''' Drops the shared references set up while this form was open. This keeps later code from
    ''' reaching controls or state that belong to a closed form.
    ''' </summary>
    Private Sub FrmIxnoVia_basic_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        g_form = Nothing
        g_docType = Nothing
        _UCTables = Nothing
        _UCStateTables = Nothing
        _CurrentUCIndex = Nothing
    End Sub

    Private Sub FrmIxnoVia_basic_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' CheckCloseForm gets the closing args, the content panel and the content tree, but only
        ' once at least one state object exists.
        If _UCStateTables.Count > 0 Then
            CheckCloseForm(e, Me.pnlContent, Me.tvContent)
        End If
    End Sub

#Region "窗体的各自功能初始化 保存相关类地址和类窗体控件 初始化加载子窗体 初始化节点用到的状态机"
    Private Sub FrmIxnoVia_basic_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        lblTitle.Text = Me.Text
        '定义和初始化代码标准
        g_tvCode = Me.tvCode
        ' These controls, along with tvCode just above, are published in shared fields so that
        ' code outside the form can reach them. For example, getNode receives g_tvCode in
        ' btnQuery_Click.
        g_lblHint = Me.lblHint
        g_btnQuery = Me.btnQuery
        ' Every key placed in _UCTables must also be placed in _UCStateTables. The handlers index
        ' both with _CurrentUCIndex, and a missing key throws KeyNotFoundException.
        _UCTables = New Dictionary(Of String, IUserControl)
        _UCStateTables = New Dictionary(Of String, IButtonEvent)
        Dim _uc1, _uc101, _uc2, _uc31, _uc32, _uc4, _uc41, _uc42, _uc5, _uc6, _uc7, _uc8, _uc9, _uc91, _uc92, _uc10, _uc11, _uc12 As IUserControl
        _uc1 = New UcPersonInfo("简表")
        _uc101 = New UcBaseInfo_basic("简表")
        _uc2 = New UcEnterWord("", "申请者学习节点开始")
        _uc31 = New UcFruitInfo("成果")
        _uc32 = New UcTreatiseInfo("论著")
        _uc4 = New UcEnterWord("", "研究的目的节点开始")
        _uc41 = New UcEnterWord("", "研究的目的节点开始")
        _uc42 = New UcEnterWord("", "本课题所涉及的学科领域节点开始")
        _uc5 = New UcEnterWord("", "课题研究内容、工作方案节点开始")
        _uc6 = New UcEnterWord("注：课程性质仅指：基础课、专业课。", "教学工作情况节点开始")
        _uc7 = New UcParticipant("参加人员表")
        _uc8 = New UcEnterWord("", "申请资助研究课题的经费预算节点开始")
        _uc9 = New UcRecPersonInfo()
        _uc91 = New UcEnterWord("", "推荐者及推荐意见（1）节点开始")
        _uc92 = New UcEnterWord("", "推荐者及推荐意见（2）节点开始")
        _uc10 = New UcEnterWord("", "学术委员会的审核意见节点开始")
        _uc11 = New UcEnterWord("", "校（院）长的审核意见节点开始")
        _uc12 = New UcEnterWord("", "申请者所在高等院校党委的评价意见开始")
        ' The keys must match the Tag strings on tvContent nodes, because tvContent_AfterSelect
        ' uses a node's Tag to look up both tables.
        _UCTables.Add("1_1", _uc1)
        _UCTables.Add("1_2", _uc101)
        _UCTables.Add("2", _uc2)
        _UCTables.Add("3_1", _uc31)
        _UCTables.Add("3_2", _uc32)
        _UCTables.Add("4", _uc4)
        _UCTables.Add("4_1", _uc41)
        _UCTables.Add("4_2", _uc42)
        _UCTables.Add("5", _uc5)
        _UCTables.Add("6", _uc6)
        _UCTables.Add("7", _uc7)
        _UCTables.Add("8", _uc8)
        _UCTables.Add("9", _uc9)
        _UCTables.Add("9_1", _uc91)
        _UCTables.Add("9_2", _uc92)
        _UCTables.Add("10", _uc10)
        _UCTables.Add("11", _uc11)
        _UCTables.Add("12", _uc12)

        ' Each section gets one of three state kinds, each holding the same six buttons.
        ' EditInDvEvent also takes the control's row count and a per-section number (10, 10, 11
        ' and 5 here).
        _UCStateTables.Add("1_1", New EditEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("1_2", New EditEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("2", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        ' GetRowsCount is read once, here, on the newly built control. The state object therefore
        ' starts from whatever row count the control had at construction.
        _UCStateTables.Add("3_1", New EditInDvEvent(_uc31.GetRowsCount(), 10, btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("3_2", New EditInDvEvent(_uc32.GetRowsCount(), 10, btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("4", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("4_1", New EditEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("4_2", New EditEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("5", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("6", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("7", New EditInDvEvent(_uc7.GetRowsCount(), 11, btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("8", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("9", New EditInDvEvent(_uc9.GetRowsCount(), 5, btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("9_1", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("9_2", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("10", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("11", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))
        _UCStateTables.Add("12", New NothingEvent(btnEdit, btnSave, btnAdd, btnDel, btnMoveUp, btnMoveDown))

        ' Each control is parented to the panel once and then removed. Controls.Clear detaches
        ' them without disposing them, so the instances kept in _UCTables are still usable when
        ' tvContent_AfterSelect adds them back one at a time.
        Me.pnlContent.Controls.Add(CType(_UCTables("1_1"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("1_2"), Control))

        Me.pnlContent.Controls.Add(CType(_UCTables("2"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("3_1"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("3_2"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("4_1"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("4_2"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("5"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("6"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("7"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("8"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("9"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("9_1"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("9_2"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("10"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("11"), Control))
        Me.pnlContent.Controls.Add(CType(_UCTables("12"), Control))
        Me.pnlContent.Controls.Clear()
        ' Setting SelectedNode raises tvContent_AfterSelect, which shows the first section and
        ' sets _CurrentUCIndex. The button handlers look up both tables with that key, so it has
        ' to be set before any button is used.
        Me.tvContent.SelectedNode = Me.tvContent.Nodes.Item(0).FirstNode
    End Sub
#End Region
    '左边树控件选择切换控件
    Private Sub tvContent_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvContent.AfterSelect
        Dim id As Object
        id = tvContent.SelectedNode.Tag
        ' Nodes whose Tag fails the IsEmpty check, such as nodes without a key, leave the current
        ' panel, key and button state unchanged.
        If Not IsEmpty(id) Then
            ' The notice for section "7" appears every time that node is selected, not just the
            ' first time.
            If id.Equals("7") Then
                MsgBox("该栏目只填写课题参加人员信息，课题申请人信息不必填写", MsgBoxStyle.Information, "提示")
            End If
            ' Clearing first keeps exactly one section control in the panel at a time.
            Me.pnlContent.Controls.Clear()
            _CurrentUCIndex = id
            ' The key is stored before FindMyState runs, so later button clicks act on this
            ' section. The buttons are then set up for it before its control is shown.
            _UCStateTables(_CurrentUCIndex).FindMyState()
            Me.pnlContent.Controls.Add(CType(_UCTables(_CurrentUCIndex), Control))
            Me.lblUCName.Text = Me.tvContent.SelectedNode.Text
            g_lblHint.Text = ""
        End If
    End Sub

    '代码复选节点检测 
    Private Sub tvCode_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvCode.AfterCheck
        Dim allChecked As Boolean, codes As String
        ' Checks changed by code report TreeViewAction.Unknown. This covers CheckAllChildNodes and
        ' the parent update further down. Such changes re-raise this event, and exiting on them
        ' stops the handler from re-entering itself.
        If e.Action = TreeViewAction.Unknown Then Exit Sub
        ' A user check or uncheck is pushed down to every child first.
        CheckAllChildNodes(e.Node, e.Node.Checked)
        allChecked = True
        '父节点的状态改变 如果所有子节点都选中它才选中
        If Not e.Node.Parent Is Nothing Then
            ' The parent is checked only when every one of its direct children is checked. Only
            ' the immediate parent is updated, not nodes further up.
            For num As Integer = 0 To e.Node.Parent.Nodes.Count - 1
                If e.Node.Parent.Nodes(num).Checked = False Then
                    allChecked = False
                End If
            Next num
            e.Node.Parent.Checked = allChecked
        End If
        ' The list is rebuilt from scratch across two levels. A root with children contributes its
        ' checked children, and a root with no children contributes itself when checked. Nodes
        ' deeper than two levels are never read. Each text is followed by ";".
        g_multipleChooseStr = ""
        For Each parentnode As TreeNode In Me.tvCode.Nodes
            If parentnode.Nodes.Count > 0 Then
                For Each childnode As TreeNode In parentnode.Nodes
                    If childnode.Checked Then
                        g_multipleChooseStr = g_multipleChooseStr & childnode.Text & ";"
                    End If
                Next
            Else
                If parentnode.Checked Then
                    g_multipleChooseStr = g_multipleChooseStr & parentnode.Text & ";"
                End If
            End If
        Next
        Dim parts() As String, entries() As String
        codes = ""
        entries = g_multipleChooseStr.Split(";")
        ' The loop bound is one past the end and the two guards do the trimming. Because every
        ' entry ends with ";", Split leaves an empty last element. Example: "A-x;B-y;" splits into 3
        ' entries, and codes becomes "A,B": the part before "-" of each, joined by commas.
        For i As Integer = 0 To entries.Length
            If i < entries.Length - 1 Then
                parts = entries.GetValue(i).Split("-")
                codes = codes & parts.GetValue(0).ToString
            End If
            If i < entries.Length - 2 Then
                codes = codes & ","
            End If
        Next
        ' The full text list goes to selectedCtrl, and the comma-joined code list goes to
        ' selectedCtrl2.
        selectedCtrl.Text = g_multipleChooseStr
        selectedCtrl2.Text = codes

    End Sub

    '代码单选节点检测  
    Private Sub tvCode_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvCode.AfterSelect
        ' Only a pick in the focused list counts. Clearing the list (on save, on focus, on query) can
        ' move the selection from code, and that must not overwrite the field.
        If Not tvCode.Focused Then Exit Sub
        ' Only single-choice mode is handled here. When tvCode shows checkboxes, choices arrive
        ' through tvCode_AfterCheck instead.
        If tvCode.CheckBoxes = False Then
            ' Nodes with an empty Tag are ignored. Otherwise the node's Tag goes to selectedCtrl
            ' and its Name goes to selectedCtrl2.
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

#Region "此为状态控制"
    '整个按钮栏的一些事件 如果btnEdit.text=编辑 进入编辑状态 否则为取消编辑回到按钮最初状态
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        ' Every bar button first moves focus to this label. Whatever control held focus loses it
        ' before the action runs, and tvCode is left unfocused, so tvCode_AfterSelect ignores any
        ' selection changes the action causes.
        lblUCName.Focus()
        ' The button's caption is the only edit-mode flag. When it reads 编辑 the control enters
        ' edit mode; any other caption means cancel.
        If btnEdit.Text = "编辑" Then
            ' No state transition is stored on this branch, so the state object is left as it is.
            _UCTables(_CurrentUCIndex).Edit()
        Else
            _UCTables(_CurrentUCIndex).Cancel()
            ' Each click method returns the next state, which must be written back into the table.
            ' Otherwise the transition is lost and the next click acts on the old state.
            _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).EditClick()
        End If

    End Sub

    '保存按钮事件
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        lblUCName.Focus()
        Me.tvCode.Nodes.Clear()
        '插入表格前光标回到正文节点
        Dim index As Integer
        ' A collapsed range at the start of section 3 is selected, so the cursor sits at that
        ' point before the control writes into the document.
        index = g_doc.Sections(3).Range.Start
        g_doc.Range(index, index).Select()
        ' The document is unprotected for the write and protected again afterwards, whether or not
        ' Save succeeded.
        UnProtectDoc()
        ' The state advances and the document is written only when the control's Save returns
        ' True. On False the control and buttons stay in their current mode.
        If _UCTables(_CurrentUCIndex).Save() Then
            _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).SaveClick()
            '保存数据也同时保存文档
            g_doc.Saved = False
            g_doc.Save()
        End If
        ProtectDoc()
    End Sub

    '增加按钮事件
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        lblUCName.Focus()
        ' Add runs on the control first, and then its state object moves to the state AddClick
        ' returns.
        _UCTables(_CurrentUCIndex).Add()
        _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).AddClick()
    End Sub

    '删除按钮事件
    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        lblUCName.Focus()
        Dim result As DialogResult
        result = MessageBox.Show("确认删除吗？", "删除提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        ' Any answer other than OK leaves both the control and its state untouched.
        If DialogResult.OK = result Then
            _UCTables(_CurrentUCIndex).Del()
            _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).DelClick()
        End If

    End Sub

    '退出事件
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        lblUCName.Focus()
        ' Closing raises FormClosing, where unsaved work can be checked, and then FormClosed,
        ' which clears the shared fields.
        Me.Close()
    End Sub

    '上移
    Private Sub btnMoveUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click
        lblUCName.Focus()
        _UCTables(_CurrentUCIndex).MoveUp()
        _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).MoveUpClick()
    End Sub

    '下移
    Private Sub btnMoveDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click
        lblUCName.Focus()
        _UCTables(_CurrentUCIndex).MoveDown()
        _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).MoveDownClick()
    End Sub

    '代码查询
    Private Sub btnQuery_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        lblUCName.Focus()
        Dim strData As String = txtCodeParm.Text

        ' Nothing is queried until a field has been chosen. The field's Tag names the code set to
        ' search, and strData is the text in txtCodeParm. Only the "country3" set passes False as
        ' the last argument to getNode.
        If selectedCtrl IsNot Nothing Then
            If selectedCtrl.Tag.Equals("country3") Then '国家三级代码查询
                getNode(CStr(selectedCtrl.Tag), g_tvCode, strData, False, False)
            Else
                getNode(CStr(selectedCtrl.Tag), g_tvCode, strData, False, True)
            End If
        End If
    End Sub

#End Region
#Region "窗体用到鼠标事件 鼠标移来按钮边框显示 离开变没了"
    '控件重新绘制 
    Private Sub PanelCtrlPaint()
        ' Refresh repaints the panel right away, which also runs its Paint handler. The border is
        ' then drawn again on a temporary Graphics, which is disposed at once. Anything drawn this
        ' way disappears on the next repaint, so the Paint handlers are still needed.
        Me.pnlHint.Refresh()
        Dim hintGraphics As Graphics = Me.pnlHint.CreateGraphics()
        ControlPaint.DrawBorder(hintGraphics, Me.pnlHint.DisplayRectangle, Color.Gray, ButtonBorderStyle.Solid) '画边框
        hintGraphics.Dispose()

        Me.pnlContent.Refresh()
        Dim contentGraphics As Graphics = Me.pnlContent.CreateGraphics()
        ControlPaint.DrawBorder(contentGraphics, Me.pnlContent.ClientRectangle, Color.Gray, ButtonBorderStyle.Solid) '画边框
        contentGraphics.Dispose()

        Me.pnlButton.Refresh()
        Dim buttonGraphics As Graphics = Me.pnlButton.CreateGraphics()
        ControlPaint.DrawBorder(buttonGraphics, Me.pnlButton.ClientRectangle, Color.Gray, ButtonBorderStyle.Solid) '画边框
        buttonGraphics.Dispose()

    End Sub

    '树控件宽度变化的时候 画边框
    Private Sub scLeft_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles scLeft.SplitterMoved
        ' Moving the splitter resizes the panel, so its border is redrawn at the new size.
        Me.pnlLeftTree.Refresh()
        Dim treeGraphics As Graphics = Me.pnlLeftTree.CreateGraphics()
        ControlPaint.DrawBorder(treeGraphics, Me.pnlLeftTree.ClientRectangle, Color.Gray, ButtonBorderStyle.Solid) '画边框
        treeGraphics.Dispose()
    End Sub

    '右边内容控件宽度变化的时候 画边框
    Private Sub scRight_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles scRight.SplitterMoved
        Me.pnlContent.Refresh()
        Dim contentGraphics As Graphics = Me.pnlContent.CreateGraphics()
        ControlPaint.DrawBorder(contentGraphics, Me.pnlContent.ClientRectangle, Color.Gray, ButtonBorderStyle.Solid) '画边框
        contentGraphics.Dispose()
    End Sub

    '图片上面的文字背景调节
    Private Sub lblTitle_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblTitle.Paint
        ' A Transparent background shows the parent control, so the label is moved into
        ' PictureBox1 to let the image show through. Its Location keeps the same numbers but is
        ' now measured from PictureBox1's corner. Once the parent is already PictureBox1,
        ' repeating this on later paints changes nothing.
        Me.lblTitle.BackColor = Color.Transparent
        Me.lblTitle.Parent = Me.PictureBox1
    End Sub

    '图片上面的文字背景调节
    Private Sub lblUCName_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblUCName.Paint
        Me.lblUCName.BackColor = Color.Transparent
        Me.lblUCName.Parent = Me.PictureBox1
    End Sub

    '图片上面的文字背景调节
    Private Sub pcbLogo1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pcbLogo1.Paint
        Me.pcbLogo1.BackColor = Color.Transparent
        Me.pcbLogo1.Parent = Me.PictureBox1
    End Sub

    '编辑按钮在鼠标移到他上面的时候 按钮边框显示
    Private Sub btnEdit_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.MouseHover
        ' Every bar button shares this hover pattern: a 2-pixel border while the pointer is over
        ' it and none after it leaves. FlatAppearance has a visible effect only on buttons whose
        ' FlatStyle is Flat.
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 2
    End Sub

    '编辑按钮在鼠标离开的时候 按钮边框没了
    Private Sub btnEdit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.MouseLeave
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 0
    End Sub

    '保存按钮在鼠标移到他上面的时候 按钮边框显示
    Private Sub btnSave_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseHover
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 2
    End Sub

    '保存按钮在鼠标离开的时候 按钮边框没了
    Private Sub btnSave_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseLeave
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 0
    End Sub

    '添加按钮在鼠标移到他上面的时候 按钮边框显示
    Private Sub btnAdd_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.MouseHover
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 2
    End Sub

    '添加按钮在鼠标离开的时候 按钮边框没了
    Private Sub btnAdd_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.MouseLeave
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 0
    End Sub

    '删除按钮在鼠标移到他上面的时候 按钮边框显示
    Private Sub btnDel_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.MouseHover
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 2
    End Sub

    '删除按钮在鼠标离开的时候 按钮边框没了
    Private Sub btnDel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.MouseLeave
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 0
    End Sub

    '退出按钮在鼠标移到他上面的时候 按钮边框显示
    Private Sub btnExit_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseHover
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 2
    End Sub

    '退出按钮在鼠标离开的时候 按钮边框没了
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 0
    End Sub

    '上移按钮在鼠标移到他上面的时候 按钮边框显示
    Private Sub btnMoveUp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveUp.MouseHover
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 2
    End Sub

    '上移按钮在鼠标离开的时候 按钮边框没了
    Private Sub btnMoveUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveUp.MouseLeave
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 0
    End Sub

    '下移按钮在鼠标移到他上面的时候 按钮边框显示
    Private Sub btnMoveDown_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveDown.MouseHover
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 2
    End Sub

    '下移按钮在鼠标离开的时候 按钮边框没了
    Private Sub btnMoveDown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveDown.MouseLeave
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 0
    End Sub

    '查询代码按钮在鼠标移到他上面的时候 按钮边框显示
    Private Sub btnQuery_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuery.MouseHover
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 2
    End Sub

    '查询代码按钮在鼠标离开的时候 按钮边框没了
    Private Sub btnQuery_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuery.MouseLeave
        Dim btn As Button = CType(sender, Button)
        btn.FlatAppearance.BorderSize = 0
    End Sub

#End Region

#Region "窗体用到快捷键功能键"
    Protected Overloads Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim ke As String
        ke = e.KeyChar.ToString()
        ' vbCr is the character produced by the Enter key, and only Enter typed in txtCodeParm
        ' runs a query.
        If ke = vbCr And Me.txtCodeParm.Focused Then
            Me.btnQuery.Focus()
            Me.btnQuery.PerformClick()
            ' btnQuery_Click moves focus to lblUCName, so focus is put back in the text box to let
            ' the user type and search again right away.
            Me.txtCodeParm.Focus()
        End If
    End Sub

    '窗体改变大小开始
    Private Sub FrmIxnoVia_basic_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        ' Borders are also redrawn when a resize starts, not only on each Resize event.
        PanelCtrlPaint()
    End Sub

#End Region

End Class

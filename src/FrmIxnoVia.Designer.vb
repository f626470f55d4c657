<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIxnoVia
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIxnoVia))
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("一、被推荐者简况")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("    项目信息")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("二、被推荐者学习、进修与工作简历")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("三、完成课程教学情况")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("四、完成其他教学环节情况")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("五、教学改革、教学手段应用情况及效果")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("六、外语授课情况说明")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("七、社会服务情况")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1、研究及教学工作获奖情况")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("2、研究论文、专著及教材")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("八、科研、教学工作成果情况", New System.Windows.Forms.TreeNode() {TreeNode20, TreeNode21})
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1、推荐者及推荐意见（1）")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("2、推荐者及推荐意见（2）")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("十、推荐人信息", New System.Windows.Forms.TreeNode() {TreeNode23, TreeNode24})
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("十一、学术委员会的审核意见")
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("十二、校（院）长的审核意见")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("十三、被推荐者所在高等院校党委的评价意见")
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("九、申请人（被推荐人）承诺函")
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.scLeft = New System.Windows.Forms.SplitContainer()
        Me.pnlLeftTree = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.tvContent = New System.Windows.Forms.TreeView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtCodeParm = New System.Windows.Forms.TextBox()
        Me.btnQuery = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.tvCode = New System.Windows.Forms.TreeView()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnMoveDown = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnMoveUp = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.scRight = New System.Windows.Forms.SplitContainer()
        Me.pnlContent = New System.Windows.Forms.Panel()
        Me.pnlHint = New System.Windows.Forms.Panel()
        Me.tlpHint = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblHint = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pcbLogo1 = New System.Windows.Forms.PictureBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblUCName = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.scLeft.Panel1.SuspendLayout()
        Me.scLeft.Panel2.SuspendLayout()
        Me.scLeft.SuspendLayout()
        Me.pnlLeftTree.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.pnlButton.SuspendLayout()
        Me.scRight.Panel1.SuspendLayout()
        Me.scRight.Panel2.SuspendLayout()
        Me.scRight.SuspendLayout()
        Me.pnlHint.SuspendLayout()
        Me.tlpHint.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.pcbLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Shell32 004.ico")
        '
        'scLeft
        '
        Me.scLeft.BackColor = System.Drawing.Color.Transparent
        Me.scLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scLeft.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.scLeft.Location = New System.Drawing.Point(1, 50)
        Me.scLeft.Margin = New System.Windows.Forms.Padding(1, 0, 3, 0)
        Me.scLeft.Name = "scLeft"
        '
        'scLeft.Panel1
        '
        Me.scLeft.Panel1.AutoScroll = True
        Me.scLeft.Panel1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.scLeft.Panel1.Controls.Add(Me.pnlLeftTree)
        '
        'scLeft.Panel2
        '
        Me.scLeft.Panel2.AccessibleDescription = ""
        Me.scLeft.Panel2.AutoScroll = True
        Me.scLeft.Panel2.BackColor = System.Drawing.SystemColors.Window
        Me.scLeft.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.scLeft.Size = New System.Drawing.Size(1028, 611)
        Me.scLeft.SplitterDistance = 250
        Me.scLeft.SplitterWidth = 2
        Me.scLeft.TabIndex = 7
        Me.scLeft.TabStop = False
        '
        'pnlLeftTree
        '
        Me.pnlLeftTree.Controls.Add(Me.TableLayoutPanel3)
        Me.pnlLeftTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLeftTree.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeftTree.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlLeftTree.Name = "pnlLeftTree"
        Me.pnlLeftTree.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlLeftTree.Size = New System.Drawing.Size(250, 611)
        Me.pnlLeftTree.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.tvContent, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel3, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel4, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tvCode, 0, 3)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 255.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 255.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(244, 605)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'tvContent
        '
        Me.tvContent.BackColor = System.Drawing.Color.White
        Me.tvContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvContent.ForeColor = System.Drawing.Color.Black
        Me.tvContent.ImageIndex = 0
        Me.tvContent.ImageList = Me.ImageList1
        Me.tvContent.Location = New System.Drawing.Point(3, 38)
        Me.tvContent.MinimumSize = New System.Drawing.Size(100, 242)
        Me.tvContent.Name = "tvContent"
        TreeNode12.Name = "节点0"
        TreeNode12.Tag = "1_1"
        TreeNode12.Text = "一、被推荐者简况"
        TreeNode13.Name = "节点1"
        TreeNode13.Tag = "1_2"
        TreeNode13.Text = "    项目信息"
        TreeNode14.Name = "节点4"
        TreeNode14.Tag = "2"
        TreeNode14.Text = "二、被推荐者学习、进修与工作简历"
        TreeNode15.Name = "节点5"
        TreeNode15.Tag = "3"
        TreeNode15.Text = "三、完成课程教学情况"
        TreeNode16.Name = "节点8"
        TreeNode16.Tag = "4"
        TreeNode16.Text = "四、完成其他教学环节情况"
        TreeNode17.Name = "节点11"
        TreeNode17.Tag = "5"
        TreeNode17.Text = "五、教学改革、教学手段应用情况及效果"
        TreeNode18.Name = "节点12"
        TreeNode18.Tag = "6"
        TreeNode18.Text = "六、外语授课情况说明"
        TreeNode19.Name = "节点13"
        TreeNode19.Tag = "7"
        TreeNode19.Text = "七、社会服务情况"
        TreeNode20.Name = "节点1"
        TreeNode20.Tag = "8_1"
        TreeNode20.Text = "1、研究及教学工作获奖情况"
        TreeNode21.Name = "节点2"
        TreeNode21.Tag = "8_2"
        TreeNode21.Text = "2、研究论文、专著及教材"
        TreeNode22.Name = "节点13"
        TreeNode22.Tag = ""
        TreeNode22.Text = "八、科研、教学工作成果情况"
        TreeNode23.Name = "节点15"
        TreeNode23.Tag = "9_1"
        TreeNode23.Text = "1、推荐者及推荐意见（1）"
        TreeNode24.Name = "节点16"
        TreeNode24.Tag = "9_2"
        TreeNode24.Text = "2、推荐者及推荐意见（2）"
        TreeNode25.Name = "节点14"
        TreeNode25.Tag = "9"
        TreeNode25.Text = "十、推荐人信息"
        TreeNode26.Name = "节点17"
        TreeNode26.Tag = "10"
        TreeNode26.Text = "十一、学术委员会的审核意见"
        TreeNode27.Name = "节点18"
        TreeNode27.Tag = "11"
        TreeNode27.Text = "十二、校（院）长的审核意见"
        TreeNode28.Name = "节点21"
        TreeNode28.Tag = "12"
        TreeNode28.Text = "十三、被推荐者所在高等院校党委的评价意见"
        TreeNode29.Name = "节点22"
        TreeNode29.Tag = ""
        TreeNode29.Text = "九、申请人（被推荐人）承诺函"
        Me.tvContent.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode12, TreeNode13, TreeNode14, TreeNode15, TreeNode16, TreeNode17, TreeNode18, TreeNode19, TreeNode22, TreeNode29, TreeNode25, TreeNode26, TreeNode27, TreeNode28})
        Me.tvContent.SelectedImageIndex = 0
        Me.tvContent.Size = New System.Drawing.Size(238, 249)
        Me.tvContent.TabIndex = 5
        Me.tvContent.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(238, 29)
        Me.Panel3.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Label2.Image = My.Resources.Resources._16x16_1rightarrow
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label2.Location = New System.Drawing.Point(3, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "选择内容"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.txtCodeParm)
        Me.Panel4.Controls.Add(Me.btnQuery)
        Me.Panel4.Controls.Add(Me.Label35)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 293)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(238, 29)
        Me.Panel4.TabIndex = 1
        '
        'txtCodeParm
        '
        Me.txtCodeParm.Location = New System.Drawing.Point(94, 5)
        Me.txtCodeParm.MaxLength = 20
        Me.txtCodeParm.Name = "txtCodeParm"
        Me.txtCodeParm.Size = New System.Drawing.Size(80, 21)
        Me.txtCodeParm.TabIndex = 8
        Me.txtCodeParm.TabStop = False
        '
        'btnQuery
        '
        Me.btnQuery.BackColor = System.Drawing.Color.Transparent
        Me.btnQuery.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQuery.Enabled = False
        Me.btnQuery.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnQuery.FlatAppearance.BorderSize = 0
        Me.btnQuery.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnQuery.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnQuery.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuery.ForeColor = System.Drawing.Color.Black
        Me.btnQuery.Image = My.Resources.Resources.find
        Me.btnQuery.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuery.Location = New System.Drawing.Point(180, 2)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Size = New System.Drawing.Size(55, 25)
        Me.btnQuery.TabIndex = 7
        Me.btnQuery.TabStop = False
        Me.btnQuery.Text = "查询"
        Me.btnQuery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQuery.UseVisualStyleBackColor = False
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Label35.Image = My.Resources.Resources._16x16_1rightarrow
        Me.Label35.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label35.Location = New System.Drawing.Point(3, 6)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(85, 20)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "选择代码"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tvCode
        '
        Me.tvCode.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvCode.BackColor = System.Drawing.Color.White
        Me.tvCode.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tvCode.ItemHeight = 14
        Me.tvCode.Location = New System.Drawing.Point(3, 328)
        Me.tvCode.Name = "tvCode"
        Me.tvCode.Size = New System.Drawing.Size(238, 274)
        Me.tvCode.TabIndex = 3
        Me.tvCode.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.pnlButton, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.scRight, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(776, 611)
        Me.TableLayoutPanel2.TabIndex = 14
        '
        'pnlButton
        '
        Me.pnlButton.BackColor = System.Drawing.Color.Azure
        Me.pnlButton.Controls.Add(Me.btnMoveDown)
        Me.pnlButton.Controls.Add(Me.btnAdd)
        Me.pnlButton.Controls.Add(Me.btnMoveUp)
        Me.pnlButton.Controls.Add(Me.btnExit)
        Me.pnlButton.Controls.Add(Me.btnDel)
        Me.pnlButton.Controls.Add(Me.btnSave)
        Me.pnlButton.Controls.Add(Me.btnEdit)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlButton.Location = New System.Drawing.Point(0, 0)
        Me.pnlButton.Margin = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(775, 41)
        Me.pnlButton.TabIndex = 12
        '
        'btnMoveDown
        '
        Me.btnMoveDown.BackColor = System.Drawing.Color.Transparent
        Me.btnMoveDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoveDown.Enabled = False
        Me.btnMoveDown.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnMoveDown.FlatAppearance.BorderSize = 0
        Me.btnMoveDown.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnMoveDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnMoveDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnMoveDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMoveDown.Image = My.Resources.Resources.down
        Me.btnMoveDown.Location = New System.Drawing.Point(665, 5)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(30, 31)
        Me.btnMoveDown.TabIndex = 11
        Me.btnMoveDown.TabStop = False
        Me.btnMoveDown.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.Enabled = False
        Me.btnAdd.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.Image = My.Resources.Resources._15_01_
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(172, 6)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(77, 30)
        Me.btnAdd.TabIndex = 8
        Me.btnAdd.TabStop = False
        Me.btnAdd.Text = " 增加"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'btnMoveUp
        '
        Me.btnMoveUp.BackColor = System.Drawing.Color.Transparent
        Me.btnMoveUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoveUp.Enabled = False
        Me.btnMoveUp.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnMoveUp.FlatAppearance.BorderSize = 0
        Me.btnMoveUp.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnMoveUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnMoveUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnMoveUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMoveUp.Image = My.Resources.Resources.up
        Me.btnMoveUp.Location = New System.Drawing.Point(625, 5)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(30, 31)
        Me.btnMoveUp.TabIndex = 10
        Me.btnMoveUp.TabStop = False
        Me.btnMoveUp.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Image = My.Resources.Resources._exit
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(330, 6)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(77, 30)
        Me.btnExit.TabIndex = 7
        Me.btnExit.TabStop = False
        Me.btnExit.Text = " 退出"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnDel
        '
        Me.btnDel.BackColor = System.Drawing.Color.Transparent
        Me.btnDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDel.Enabled = False
        Me.btnDel.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnDel.FlatAppearance.BorderSize = 0
        Me.btnDel.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnDel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnDel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDel.Image = My.Resources.Resources.delete
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.Location = New System.Drawing.Point(251, 6)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(77, 30)
        Me.btnDel.TabIndex = 9
        Me.btnDel.TabStop = False
        Me.btnDel.Text = " 删除"
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSave.FlatAppearance.BorderSize = 0
        Me.btnSave.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Image = My.Resources.Resources.save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(93, 6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(77, 30)
        Me.btnSave.TabIndex = 1
        Me.btnSave.TabStop = False
        Me.btnSave.Text = " 保存"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.Color.Transparent
        Me.btnEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEdit.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnEdit.FlatAppearance.BorderSize = 0
        Me.btnEdit.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnEdit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnEdit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEdit.Image = My.Resources.Resources._16x16_edit
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(14, 6)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(77, 30)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.TabStop = False
        Me.btnEdit.Text = " 编辑"
        Me.btnEdit.UseVisualStyleBackColor = False
        '
        'scRight
        '
        Me.scRight.BackColor = System.Drawing.Color.Transparent
        Me.scRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scRight.Location = New System.Drawing.Point(0, 42)
        Me.scRight.Margin = New System.Windows.Forms.Padding(0, 1, 1, 0)
        Me.scRight.Name = "scRight"
        Me.scRight.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scRight.Panel1
        '
        Me.scRight.Panel1.Controls.Add(Me.pnlContent)
        Me.scRight.Panel1.Margin = New System.Windows.Forms.Padding(0, 10, 0, 0)
        '
        'scRight.Panel2
        '
        Me.scRight.Panel2.Controls.Add(Me.pnlHint)
        Me.scRight.Size = New System.Drawing.Size(775, 569)
        Me.scRight.SplitterDistance = 484
        Me.scRight.SplitterWidth = 2
        Me.scRight.TabIndex = 13
        '
        'pnlContent
        '
        Me.pnlContent.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlContent.AutoScroll = True
        Me.pnlContent.AutoScrollMinSize = New System.Drawing.Size(700, 0)
        Me.pnlContent.BackColor = System.Drawing.Color.White
        Me.pnlContent.Location = New System.Drawing.Point(0, 0)
        Me.pnlContent.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.pnlContent.MinimumSize = New System.Drawing.Size(400, 0)
        Me.pnlContent.Name = "pnlContent"
        Me.pnlContent.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlContent.Size = New System.Drawing.Size(775, 484)
        Me.pnlContent.TabIndex = 0
        '
        'pnlHint
        '
        Me.pnlHint.BackColor = System.Drawing.Color.White
        Me.pnlHint.Controls.Add(Me.tlpHint)
        Me.pnlHint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHint.Location = New System.Drawing.Point(0, 0)
        Me.pnlHint.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlHint.Name = "pnlHint"
        Me.pnlHint.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlHint.Size = New System.Drawing.Size(775, 83)
        Me.pnlHint.TabIndex = 4
        '
        'tlpHint
        '
        Me.tlpHint.ColumnCount = 2
        Me.tlpHint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpHint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpHint.Controls.Add(Me.PictureBox2, 0, 0)
        Me.tlpHint.Controls.Add(Me.lblHint, 1, 0)
        Me.tlpHint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHint.Location = New System.Drawing.Point(3, 3)
        Me.tlpHint.Name = "tlpHint"
        Me.tlpHint.Padding = New System.Windows.Forms.Padding(3)
        Me.tlpHint.RowCount = 1
        Me.tlpHint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpHint.Size = New System.Drawing.Size(769, 77)
        Me.tlpHint.TabIndex = 1
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.提示hint
        Me.PictureBox2.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 41)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'lblHint
        '
        Me.lblHint.BackColor = System.Drawing.Color.White
        Me.lblHint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHint.ForeColor = System.Drawing.Color.Green
        Me.lblHint.Location = New System.Drawing.Point(53, 10)
        Me.lblHint.Margin = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.lblHint.Name = "lblHint"
        Me.lblHint.Size = New System.Drawing.Size(713, 64)
        Me.lblHint.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pcbLogo1)
        Me.Panel2.Controls.Add(Me.lblTitle)
        Me.Panel2.Controls.Add(Me.lblUCName)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1032, 50)
        Me.Panel2.TabIndex = 1
        '
        'pcbLogo1
        '
        Me.pcbLogo1.Image = My.Resources.Resources.中心logo
        Me.pcbLogo1.Location = New System.Drawing.Point(0, 0)
        Me.pcbLogo1.Name = "pcbLogo1"
        Me.pcbLogo1.Size = New System.Drawing.Size(60, 50)
        Me.pcbLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pcbLogo1.TabIndex = 13
        Me.pcbLogo1.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("宋体", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(60, 11)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(0, 29)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUCName
        '
        Me.lblUCName.BackColor = System.Drawing.Color.Transparent
        Me.lblUCName.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblUCName.ForeColor = System.Drawing.Color.Black
        Me.lblUCName.Location = New System.Drawing.Point(567, 21)
        Me.lblUCName.Name = "lblUCName"
        Me.lblUCName.Size = New System.Drawing.Size(374, 23)
        Me.lblUCName.TabIndex = 11
        Me.lblUCName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources._2
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1032, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.scLeft, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1031, 681)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.StatusStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 661)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1032, 20)
        Me.Panel1.TabIndex = 8
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1032, 20)
        Me.StatusStrip1.TabIndex = 0
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Microsoft YaHei UI", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.ToolStripStatusLabel1.LinkColor = System.Drawing.Color.DodgerBlue
        Me.ToolStripStatusLabel1.Margin = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 0)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmIxnoVia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1031, 681)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "FrmIxnoVia"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.scLeft.Panel1.ResumeLayout(False)
        Me.scLeft.Panel2.ResumeLayout(False)
        Me.scLeft.ResumeLayout(False)
        Me.pnlLeftTree.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.pnlButton.ResumeLayout(False)
        Me.scRight.Panel1.ResumeLayout(False)
        Me.scRight.Panel2.ResumeLayout(False)
        Me.scRight.ResumeLayout(False)
        Me.pnlHint.ResumeLayout(False)
        Me.tlpHint.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.pcbLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents scLeft As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents scRight As System.Windows.Forms.SplitContainer
    Friend WithEvents btnMoveDown As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnMoveUp As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents lblUCName As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlLeftTree As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCodeParm As System.Windows.Forms.TextBox
    Friend WithEvents btnQuery As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents pnlContent As System.Windows.Forms.Panel
    Friend WithEvents pnlHint As System.Windows.Forms.Panel
    Friend WithEvents tlpHint As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblHint As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents pcbLogo1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tvCode As System.Windows.Forms.TreeView
    Friend WithEvents tvContent As System.Windows.Forms.TreeView
End Class

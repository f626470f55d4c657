<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcBaseInfo_basic
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtEndDate = New PelsaTro.TextBoxEx()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtStartDate = New PelsaTro.TextBoxEx()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.lblElseSubsidy = New System.Windows.Forms.Label()
        Me.txtElseSubsidy = New PelsaTro.TextBoxEx()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.lblStudyType = New System.Windows.Forms.Label()
        Me.txtStudyType = New PelsaTro.TextBoxEx()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtApplyFund = New PelsaTro.TextBoxEx()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.txtUnder35 = New PelsaTro.TextBoxEx()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txtTopic = New PelsaTro.TextBoxEx()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txtRelatedDiscCode = New PelsaTro.TextBoxEx()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtRelatedDisc = New PelsaTro.TextBoxEx()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtDiscCode = New PelsaTro.TextBoxEx()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtDiscName = New PelsaTro.TextBoxEx()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtSubName = New PelsaTro.TextBoxEx()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtFilingDate = New PelsaTro.TextBoxEx()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblAbstract = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.txtSubNo = New PelsaTro.TextBoxEx()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.txtGroupPopu = New PelsaTro.TextBoxEx()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.txtAbstract = New PelsaTro.TextBoxEx()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Location = New System.Drawing.Point(20, 10)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(708, 462)
        Me.Panel1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel17, 4, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel15, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel14, 6, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel13, 6, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel11, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblAbstract, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel16, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel12, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel18, 0, 9)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(708, 462)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel17
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel17, 3)
        Me.Panel17.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(405, 253)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(302, 35)
        Me.Panel17.TabIndex = 14
        Me.Panel17.TabStop = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.16783!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.83217!))
        Me.TableLayoutPanel3.Controls.Add(Me.txtEndDate, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label18, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(302, 35)
        Me.TableLayoutPanel3.TabIndex = 0
        Me.TableLayoutPanel3.TabStop = True
        '
        'txtEndDate
        '
        Me.txtEndDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEndDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEndDate.CarriageReturn = False
        Me.txtEndDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEndDate.Enabled = False
        Me.txtEndDate.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtEndDate.Location = New System.Drawing.Point(100, 10)
        Me.txtEndDate.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.txtEndDate.MaxByteLength = CType(10UI, UInteger)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(199, 19)
        Me.txtEndDate.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(97, 35)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "结束日期:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel15
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel15, 3)
        Me.Panel15.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(112, 253)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(292, 35)
        Me.Panel15.TabIndex = 13
        Me.Panel15.TabStop = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.16783!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.83217!))
        Me.TableLayoutPanel2.Controls.Add(Me.txtStartDate, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(292, 35)
        Me.TableLayoutPanel2.TabIndex = 0
        Me.TableLayoutPanel2.TabStop = True
        '
        'txtStartDate
        '
        Me.txtStartDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtStartDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStartDate.CarriageReturn = False
        Me.txtStartDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStartDate.Enabled = False
        Me.txtStartDate.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtStartDate.Location = New System.Drawing.Point(96, 10)
        Me.txtStartDate.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.txtStartDate.MaxByteLength = CType(10UI, UInteger)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(193, 19)
        Me.txtStartDate.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Margin = New System.Windows.Forms.Padding(0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 35)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "开始日期:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.lblElseSubsidy)
        Me.Panel14.Controls.Add(Me.txtElseSubsidy)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(567, 217)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel14.Size = New System.Drawing.Size(140, 35)
        Me.Panel14.TabIndex = 12
        '
        'lblElseSubsidy
        '
        Me.lblElseSubsidy.Location = New System.Drawing.Point(87, 14)
        Me.lblElseSubsidy.Name = "lblElseSubsidy"
        Me.lblElseSubsidy.Size = New System.Drawing.Size(50, 12)
        Me.lblElseSubsidy.TabIndex = 1
        Me.lblElseSubsidy.Visible = False
        '
        'txtElseSubsidy
        '
        Me.txtElseSubsidy.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtElseSubsidy.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtElseSubsidy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtElseSubsidy.Enabled = False
        Me.txtElseSubsidy.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtElseSubsidy.Location = New System.Drawing.Point(3, 10)
        Me.txtElseSubsidy.Margin = New System.Windows.Forms.Padding(0)
        Me.txtElseSubsidy.MaxByteLength = CType(0UI, UInteger)
        Me.txtElseSubsidy.Name = "txtElseSubsidy"
        Me.txtElseSubsidy.ReadOnly = True
        Me.txtElseSubsidy.Size = New System.Drawing.Size(134, 19)
        Me.txtElseSubsidy.TabIndex = 0
        Me.txtElseSubsidy.Tag = "yesOrNo"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.lblStudyType)
        Me.Panel13.Controls.Add(Me.txtStudyType)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(567, 181)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel13.Size = New System.Drawing.Size(140, 35)
        Me.Panel13.TabIndex = 10
        '
        'lblStudyType
        '
        Me.lblStudyType.Location = New System.Drawing.Point(87, 14)
        Me.lblStudyType.Name = "lblStudyType"
        Me.lblStudyType.Size = New System.Drawing.Size(50, 12)
        Me.lblStudyType.TabIndex = 2
        Me.lblStudyType.Visible = False
        '
        'txtStudyType
        '
        Me.txtStudyType.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtStudyType.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStudyType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStudyType.Enabled = False
        Me.txtStudyType.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtStudyType.Location = New System.Drawing.Point(3, 10)
        Me.txtStudyType.Margin = New System.Windows.Forms.Padding(0)
        Me.txtStudyType.MaxByteLength = CType(0UI, UInteger)
        Me.txtStudyType.Name = "txtStudyType"
        Me.txtStudyType.ReadOnly = True
        Me.txtStudyType.Size = New System.Drawing.Size(134, 19)
        Me.txtStudyType.TabIndex = 0
        Me.txtStudyType.Tag = "studyType"
        '
        'Panel11
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel11, 3)
        Me.Panel11.Controls.Add(Me.Label19)
        Me.Panel11.Controls.Add(Me.txtApplyFund)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(112, 217)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel11.Size = New System.Drawing.Size(292, 35)
        Me.Panel11.TabIndex = 11
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label19.Location = New System.Drawing.Point(186, 0)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(103, 35)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "万元(人民币)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtApplyFund
        '
        Me.txtApplyFund.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtApplyFund.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtApplyFund.CarriageReturn = False
        Me.txtApplyFund.Enabled = False
        Me.txtApplyFund.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtApplyFund.Location = New System.Drawing.Point(5, 10)
        Me.txtApplyFund.Margin = New System.Windows.Forms.Padding(0)
        Me.txtApplyFund.MaxByteLength = CType(7UI, UInteger)
        Me.txtApplyFund.Name = "txtApplyFund"
        Me.txtApplyFund.Size = New System.Drawing.Size(173, 19)
        Me.txtApplyFund.TabIndex = 0
        Me.txtApplyFund.Tag = "number"
        Me.txtApplyFund.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel10
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel10, 2)
        Me.Panel10.Controls.Add(Me.txtUnder35)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(294, 181)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel10.Size = New System.Drawing.Size(161, 35)
        Me.Panel10.TabIndex = 9
        '
        'txtUnder35
        '
        Me.txtUnder35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtUnder35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUnder35.CarriageReturn = False
        Me.txtUnder35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUnder35.Enabled = False
        Me.txtUnder35.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtUnder35.Location = New System.Drawing.Point(3, 10)
        Me.txtUnder35.Margin = New System.Windows.Forms.Padding(0)
        Me.txtUnder35.MaxByteLength = CType(5UI, UInteger)
        Me.txtUnder35.Name = "txtUnder35"
        Me.txtUnder35.Size = New System.Drawing.Size(155, 19)
        Me.txtUnder35.TabIndex = 0
        Me.txtUnder35.Tag = "number"
        Me.txtUnder35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel9
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel9, 4)
        Me.Panel9.Controls.Add(Me.txtTopic)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(294, 145)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel9.Size = New System.Drawing.Size(413, 35)
        Me.Panel9.TabIndex = 7
        '
        'txtTopic
        '
        Me.txtTopic.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTopic.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTopic.CarriageReturn = False
        Me.txtTopic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTopic.Enabled = False
        Me.txtTopic.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtTopic.Location = New System.Drawing.Point(3, 10)
        Me.txtTopic.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTopic.MaxByteLength = CType(40UI, UInteger)
        Me.txtTopic.Name = "txtTopic"
        Me.txtTopic.Size = New System.Drawing.Size(407, 19)
        Me.txtTopic.TabIndex = 0
        '
        'Panel8
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel8, 3)
        Me.Panel8.Controls.Add(Me.txtRelatedDiscCode)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(405, 109)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel8.Size = New System.Drawing.Size(302, 35)
        Me.Panel8.TabIndex = 6
        '
        'txtRelatedDiscCode
        '
        Me.txtRelatedDiscCode.BackColor = System.Drawing.Color.White
        Me.txtRelatedDiscCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRelatedDiscCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRelatedDiscCode.Enabled = False
        Me.txtRelatedDiscCode.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtRelatedDiscCode.Location = New System.Drawing.Point(3, 10)
        Me.txtRelatedDiscCode.Margin = New System.Windows.Forms.Padding(0)
        Me.txtRelatedDiscCode.MaxByteLength = CType(0UI, UInteger)
        Me.txtRelatedDiscCode.Name = "txtRelatedDiscCode"
        Me.txtRelatedDiscCode.ReadOnly = True
        Me.txtRelatedDiscCode.Size = New System.Drawing.Size(296, 19)
        Me.txtRelatedDiscCode.TabIndex = 0
        '
        'Panel7
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel7, 2)
        Me.Panel7.Controls.Add(Me.txtRelatedDisc)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(112, 109)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel7.Size = New System.Drawing.Size(181, 35)
        Me.Panel7.TabIndex = 5
        '
        'txtRelatedDisc
        '
        Me.txtRelatedDisc.BackColor = System.Drawing.Color.White
        Me.txtRelatedDisc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRelatedDisc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRelatedDisc.Enabled = False
        Me.txtRelatedDisc.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtRelatedDisc.Location = New System.Drawing.Point(3, 10)
        Me.txtRelatedDisc.Margin = New System.Windows.Forms.Padding(0)
        Me.txtRelatedDisc.MaxByteLength = CType(0UI, UInteger)
        Me.txtRelatedDisc.Name = "txtRelatedDisc"
        Me.txtRelatedDisc.ReadOnly = True
        Me.txtRelatedDisc.Size = New System.Drawing.Size(175, 19)
        Me.txtRelatedDisc.TabIndex = 0
        Me.txtRelatedDisc.Tag = "subject"
        '
        'Panel6
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel6, 3)
        Me.Panel6.Controls.Add(Me.txtDiscCode)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(405, 73)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel6.Size = New System.Drawing.Size(302, 35)
        Me.Panel6.TabIndex = 4
        '
        'txtDiscCode
        '
        Me.txtDiscCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDiscCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDiscCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDiscCode.Enabled = False
        Me.txtDiscCode.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtDiscCode.Location = New System.Drawing.Point(3, 10)
        Me.txtDiscCode.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDiscCode.MaxByteLength = CType(0UI, UInteger)
        Me.txtDiscCode.Name = "txtDiscCode"
        Me.txtDiscCode.ReadOnly = True
        Me.txtDiscCode.Size = New System.Drawing.Size(296, 19)
        Me.txtDiscCode.TabIndex = 0
        '
        'Panel5
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel5, 2)
        Me.Panel5.Controls.Add(Me.txtDiscName)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(112, 73)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel5.Size = New System.Drawing.Size(181, 35)
        Me.Panel5.TabIndex = 3
        '
        'txtDiscName
        '
        Me.txtDiscName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDiscName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDiscName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDiscName.Enabled = False
        Me.txtDiscName.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtDiscName.Location = New System.Drawing.Point(3, 10)
        Me.txtDiscName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDiscName.MaxByteLength = CType(0UI, UInteger)
        Me.txtDiscName.Name = "txtDiscName"
        Me.txtDiscName.ReadOnly = True
        Me.txtDiscName.Size = New System.Drawing.Size(175, 19)
        Me.txtDiscName.TabIndex = 0
        Me.txtDiscName.Tag = "subject"
        '
        'Panel4
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel4, 6)
        Me.Panel4.Controls.Add(Me.txtSubName)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(112, 37)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel4.Size = New System.Drawing.Size(595, 35)
        Me.Panel4.TabIndex = 2
        '
        'txtSubName
        '
        Me.txtSubName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSubName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSubName.CarriageReturn = False
        Me.txtSubName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSubName.Enabled = False
        Me.txtSubName.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtSubName.Location = New System.Drawing.Point(3, 10)
        Me.txtSubName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtSubName.MaxByteLength = CType(200UI, UInteger)
        Me.txtSubName.Name = "txtSubName"
        Me.txtSubName.Size = New System.Drawing.Size(589, 19)
        Me.txtSubName.TabIndex = 0
        '
        'Panel3
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel3, 3)
        Me.Panel3.Controls.Add(Me.txtFilingDate)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(405, 1)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel3.Size = New System.Drawing.Size(302, 35)
        Me.Panel3.TabIndex = 1
        '
        'txtFilingDate
        '
        Me.txtFilingDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtFilingDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFilingDate.CarriageReturn = False
        Me.txtFilingDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFilingDate.Enabled = False
        Me.txtFilingDate.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtFilingDate.Location = New System.Drawing.Point(3, 10)
        Me.txtFilingDate.Margin = New System.Windows.Forms.Padding(0)
        Me.txtFilingDate.MaxByteLength = CType(10UI, UInteger)
        Me.txtFilingDate.Name = "txtFilingDate"
        Me.txtFilingDate.Size = New System.Drawing.Size(296, 19)
        Me.txtFilingDate.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(1, 217)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 35)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "申请资助金额"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(1, 181)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 35)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "课题组人数"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1, 1)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 35)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "课题编号"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(1, 37)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 35)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "课题名称"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(1, 73)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 35)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "学科名称"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(1, 109)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 35)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "相关学科"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(183, 181)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 35)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "35岁以下人数"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(456, 181)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 35)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "研究类型"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label10, 2)
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(405, 217)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(161, 35)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "是否得到其他资助"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(1, 253)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 35)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "起止日期"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(294, 1)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 35)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "申请日期"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(294, 73)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 35)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "学科代码"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(294, 109)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 35)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "学科代码"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAbstract
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblAbstract, 7)
        Me.lblAbstract.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAbstract.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblAbstract.ForeColor = System.Drawing.Color.Black
        Me.lblAbstract.Location = New System.Drawing.Point(1, 289)
        Me.lblAbstract.Margin = New System.Windows.Forms.Padding(0)
        Me.lblAbstract.Name = "lblAbstract"
        Me.lblAbstract.Size = New System.Drawing.Size(706, 25)
        Me.lblAbstract.TabIndex = 13
        Me.lblAbstract.Text = "预计成果摘要（限输入300字）"
        Me.lblAbstract.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel2, 3)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(1, 145)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(292, 35)
        Me.Panel2.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label16.Location = New System.Drawing.Point(81, 0)
        Me.Label16.Margin = New System.Windows.Forms.Padding(0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(214, 35)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "（主题词之间用逗号隔开）"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(0, 1)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 35)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "主题词"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel16, 2)
        Me.Panel16.Controls.Add(Me.txtSubNo)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(112, 1)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel16.Size = New System.Drawing.Size(181, 35)
        Me.Panel16.TabIndex = 0
        '
        'txtSubNo
        '
        Me.txtSubNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSubNo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSubNo.CarriageReturn = False
        Me.txtSubNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSubNo.Enabled = False
        Me.txtSubNo.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtSubNo.Location = New System.Drawing.Point(3, 10)
        Me.txtSubNo.Margin = New System.Windows.Forms.Padding(0)
        Me.txtSubNo.MaxByteLength = CType(14UI, UInteger)
        Me.txtSubNo.Name = "txtSubNo"
        Me.txtSubNo.Size = New System.Drawing.Size(175, 19)
        Me.txtSubNo.TabIndex = 0
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.txtGroupPopu)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(112, 181)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel12.Size = New System.Drawing.Size(70, 35)
        Me.Panel12.TabIndex = 8
        '
        'txtGroupPopu
        '
        Me.txtGroupPopu.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtGroupPopu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGroupPopu.CarriageReturn = False
        Me.txtGroupPopu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGroupPopu.Enabled = False
        Me.txtGroupPopu.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtGroupPopu.Location = New System.Drawing.Point(3, 10)
        Me.txtGroupPopu.Margin = New System.Windows.Forms.Padding(0)
        Me.txtGroupPopu.MaxByteLength = CType(5UI, UInteger)
        Me.txtGroupPopu.Name = "txtGroupPopu"
        Me.txtGroupPopu.Size = New System.Drawing.Size(64, 19)
        Me.txtGroupPopu.TabIndex = 0
        Me.txtGroupPopu.Tag = "number"
        Me.txtGroupPopu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel18
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel18, 7)
        Me.Panel18.Controls.Add(Me.txtAbstract)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(1, 315)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel18.Size = New System.Drawing.Size(706, 146)
        Me.Panel18.TabIndex = 15
        '
        'txtAbstract
        '
        Me.txtAbstract.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAbstract.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAbstract.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAbstract.Enabled = False
        Me.txtAbstract.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtAbstract.Location = New System.Drawing.Point(3, 3)
        Me.txtAbstract.Margin = New System.Windows.Forms.Padding(0)
        Me.txtAbstract.MaxByteLength = CType(600UI, UInteger)
        Me.txtAbstract.Multiline = True
        Me.txtAbstract.Name = "txtAbstract"
        Me.txtAbstract.Size = New System.Drawing.Size(700, 140)
        Me.txtAbstract.TabIndex = 0
        '
        'UcBaseInfo_basic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.Panel1)
        Me.Name = "UcBaseInfo_basic"
        Me.Size = New System.Drawing.Size(748, 500)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblAbstract As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents txtSubNo As PelsaTro.TextBoxEx
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtEndDate As PelsaTro.TextBoxEx
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtStartDate As PelsaTro.TextBoxEx
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents txtElseSubsidy As PelsaTro.TextBoxEx
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents txtStudyType As PelsaTro.TextBoxEx
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents txtApplyFund As PelsaTro.TextBoxEx
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents txtUnder35 As PelsaTro.TextBoxEx
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents txtTopic As PelsaTro.TextBoxEx
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents txtRelatedDiscCode As PelsaTro.TextBoxEx
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents txtRelatedDisc As PelsaTro.TextBoxEx
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txtDiscCode As PelsaTro.TextBoxEx
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtDiscName As PelsaTro.TextBoxEx
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtSubName As PelsaTro.TextBoxEx
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtFilingDate As PelsaTro.TextBoxEx
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents txtGroupPopu As PelsaTro.TextBoxEx
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents txtAbstract As PelsaTro.TextBoxEx
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblElseSubsidy As System.Windows.Forms.Label
    Friend WithEvents lblStudyType As System.Windows.Forms.Label

End Class

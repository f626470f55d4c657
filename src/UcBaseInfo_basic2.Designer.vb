<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcBaseInfo_basic2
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.txtRelatedDiscCode = New PelsaTro.TextBoxEx()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.txtDisciplineCode = New PelsaTro.TextBoxEx()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.txtRelatedDisc = New PelsaTro.TextBoxEx()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txtDisciplineName = New PelsaTro.TextBoxEx()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txtFilingDate = New PelsaTro.TextBoxEx()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtCandidate = New PelsaTro.TextBoxEx()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtSubjectNo = New PelsaTro.TextBoxEx()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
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
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 188.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 242.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel14, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel13, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel12, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel11, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(25, 64)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(687, 256)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label6)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(433, 205)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel14.Size = New System.Drawing.Size(70, 50)
        Me.Panel14.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(3, 12)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 21)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "代码"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label5)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(433, 154)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel13.Size = New System.Drawing.Size(70, 50)
        Me.Panel13.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(7, 15)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 32)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "代码"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.txtRelatedDiscCode)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(504, 205)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(3, 15, 3, 3)
        Me.Panel12.Size = New System.Drawing.Size(182, 50)
        Me.Panel12.TabIndex = 6
        '
        'txtRelatedDiscCode
        '
        Me.txtRelatedDiscCode.BackColor = System.Drawing.Color.White
        Me.txtRelatedDiscCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRelatedDiscCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRelatedDiscCode.Enabled = False
        Me.txtRelatedDiscCode.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtRelatedDiscCode.Location = New System.Drawing.Point(3, 15)
        Me.txtRelatedDiscCode.Margin = New System.Windows.Forms.Padding(0)
        Me.txtRelatedDiscCode.MaxByteLength = CType(0UI, UInteger)
        Me.txtRelatedDiscCode.Name = "txtRelatedDiscCode"
        Me.txtRelatedDiscCode.ReadOnly = True
        Me.txtRelatedDiscCode.Size = New System.Drawing.Size(176, 19)
        Me.txtRelatedDiscCode.TabIndex = 0
        Me.txtRelatedDiscCode.TabStop = False
        Me.txtRelatedDiscCode.Tag = "subject"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.txtDisciplineCode)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(504, 154)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(3, 15, 3, 3)
        Me.Panel11.Size = New System.Drawing.Size(182, 50)
        Me.Panel11.TabIndex = 4
        '
        'txtDisciplineCode
        '
        Me.txtDisciplineCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDisciplineCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDisciplineCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDisciplineCode.Enabled = False
        Me.txtDisciplineCode.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtDisciplineCode.Location = New System.Drawing.Point(3, 15)
        Me.txtDisciplineCode.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDisciplineCode.MaxByteLength = CType(0UI, UInteger)
        Me.txtDisciplineCode.Name = "txtDisciplineCode"
        Me.txtDisciplineCode.ReadOnly = True
        Me.txtDisciplineCode.Size = New System.Drawing.Size(176, 19)
        Me.txtDisciplineCode.TabIndex = 0
        Me.txtDisciplineCode.TabStop = False
        Me.txtDisciplineCode.Tag = "subject"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.txtRelatedDisc)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(190, 205)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(3, 15, 3, 3)
        Me.Panel10.Size = New System.Drawing.Size(242, 50)
        Me.Panel10.TabIndex = 5
        '
        'txtRelatedDisc
        '
        Me.txtRelatedDisc.BackColor = System.Drawing.Color.White
        Me.txtRelatedDisc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRelatedDisc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRelatedDisc.Enabled = False
        Me.txtRelatedDisc.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtRelatedDisc.Location = New System.Drawing.Point(3, 15)
        Me.txtRelatedDisc.Margin = New System.Windows.Forms.Padding(0)
        Me.txtRelatedDisc.MaxByteLength = CType(0UI, UInteger)
        Me.txtRelatedDisc.Name = "txtRelatedDisc"
        Me.txtRelatedDisc.ReadOnly = True
        Me.txtRelatedDisc.Size = New System.Drawing.Size(236, 19)
        Me.txtRelatedDisc.TabIndex = 0
        Me.txtRelatedDisc.TabStop = False
        Me.txtRelatedDisc.Tag = "subject"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.txtDisciplineName)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(190, 154)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(3, 15, 3, 3)
        Me.Panel9.Size = New System.Drawing.Size(242, 50)
        Me.Panel9.TabIndex = 3
        '
        'txtDisciplineName
        '
        Me.txtDisciplineName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDisciplineName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDisciplineName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDisciplineName.Enabled = False
        Me.txtDisciplineName.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtDisciplineName.Location = New System.Drawing.Point(3, 15)
        Me.txtDisciplineName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDisciplineName.MaxByteLength = CType(0UI, UInteger)
        Me.txtDisciplineName.Name = "txtDisciplineName"
        Me.txtDisciplineName.ReadOnly = True
        Me.txtDisciplineName.Size = New System.Drawing.Size(236, 19)
        Me.txtDisciplineName.TabIndex = 0
        Me.txtDisciplineName.TabStop = False
        Me.txtDisciplineName.Tag = "subject"
        '
        'Panel8
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel8, 3)
        Me.Panel8.Controls.Add(Me.txtFilingDate)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(190, 103)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(3, 15, 3, 3)
        Me.Panel8.Size = New System.Drawing.Size(496, 50)
        Me.Panel8.TabIndex = 2
        '
        'txtFilingDate
        '
        Me.txtFilingDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtFilingDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFilingDate.CarriageReturn = False
        Me.txtFilingDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFilingDate.Enabled = False
        Me.txtFilingDate.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtFilingDate.Location = New System.Drawing.Point(3, 15)
        Me.txtFilingDate.Margin = New System.Windows.Forms.Padding(0)
        Me.txtFilingDate.MaxByteLength = CType(10UI, UInteger)
        Me.txtFilingDate.Name = "txtFilingDate"
        Me.txtFilingDate.Size = New System.Drawing.Size(490, 19)
        Me.txtFilingDate.TabIndex = 0
        Me.txtFilingDate.TabStop = False
        '
        'Panel7
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel7, 3)
        Me.Panel7.Controls.Add(Me.txtCandidate)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(190, 52)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(3, 15, 3, 3)
        Me.Panel7.Size = New System.Drawing.Size(496, 50)
        Me.Panel7.TabIndex = 1
        '
        'txtCandidate
        '
        Me.txtCandidate.BackColor = System.Drawing.Color.White
        Me.txtCandidate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCandidate.CarriageReturn = False
        Me.txtCandidate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCandidate.Enabled = False
        Me.txtCandidate.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtCandidate.Location = New System.Drawing.Point(3, 15)
        Me.txtCandidate.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCandidate.MaxByteLength = CType(0UI, UInteger)
        Me.txtCandidate.Name = "txtCandidate"
        Me.txtCandidate.ReadOnly = True
        Me.txtCandidate.Size = New System.Drawing.Size(490, 19)
        Me.txtCandidate.TabIndex = 0
        Me.txtCandidate.TabStop = False
        '
        'Panel6
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel6, 3)
        Me.Panel6.Controls.Add(Me.txtSubjectNo)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(190, 1)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(3, 15, 3, 3)
        Me.Panel6.Size = New System.Drawing.Size(496, 50)
        Me.Panel6.TabIndex = 0
        '
        'txtSubjectNo
        '
        Me.txtSubjectNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSubjectNo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSubjectNo.CarriageReturn = False
        Me.txtSubjectNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSubjectNo.Enabled = False
        Me.txtSubjectNo.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtSubjectNo.Location = New System.Drawing.Point(3, 15)
        Me.txtSubjectNo.Margin = New System.Windows.Forms.Padding(0)
        Me.txtSubjectNo.MaxByteLength = CType(14UI, UInteger)
        Me.txtSubjectNo.Name = "txtSubjectNo"
        Me.txtSubjectNo.Size = New System.Drawing.Size(490, 19)
        Me.txtSubjectNo.TabIndex = 0
        Me.txtSubjectNo.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(1, 205)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel5.Size = New System.Drawing.Size(188, 50)
        Me.Panel5.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(30, 11)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 21)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "相关学科"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(1, 154)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel4.Size = New System.Drawing.Size(188, 50)
        Me.Panel4.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(30, 10)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "学科名称"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(1, 103)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel3.Size = New System.Drawing.Size(188, 50)
        Me.Panel3.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(30, 10)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "推荐日期"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(1, 52)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel2.Size = New System.Drawing.Size(188, 50)
        Me.Panel2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(30, -1)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 35)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "候选人名称"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel1.Size = New System.Drawing.Size(188, 50)
        Me.Panel1.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(9, 27)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(171, 16)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "(编号请从科研管理部门获取)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(30, 7)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 20)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "申报编号"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UcBaseInfo_basic2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "UcBaseInfo_basic2"
        Me.Size = New System.Drawing.Size(758, 630)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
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
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtDisciplineCode As TextBoxEx
    Friend WithEvents txtDisciplineName As TextBoxEx
    Friend WithEvents txtFilingDate As TextBoxEx
    Friend WithEvents txtCandidate As TextBoxEx
    Friend WithEvents txtSubjectNo As TextBoxEx
    Friend WithEvents txtRelatedDiscCode As TextBoxEx
    Friend WithEvents txtRelatedDisc As TextBoxEx
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class

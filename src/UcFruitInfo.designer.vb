<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcFruitInfo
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
        Me.txtAwardDepartment = New PelsaTro.TextBoxEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtResultName = New PelsaTro.TextBoxEx()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtAwardLevel = New PelsaTro.TextBoxEx()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtAwardDate = New PelsaTro.TextBoxEx()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtRanking = New PelsaTro.TextBoxEx()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.序号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.获奖时间 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.成果名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.授奖部门 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.授奖等级 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.本人排名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScienceAndTechnologyAwardSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ScienceAndTechnologyAwardSplitContainer.Panel1.SuspendLayout()
        Me.ScienceAndTechnologyAwardSplitContainer.Panel2.SuspendLayout()
        Me.ScienceAndTechnologyAwardSplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAwardDepartment
        '
        Me.txtAwardDepartment.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAwardDepartment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAwardDepartment.CarriageReturn = False
        Me.txtAwardDepartment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAwardDepartment.Enabled = False
        Me.txtAwardDepartment.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtAwardDepartment.Location = New System.Drawing.Point(5, 8)
        Me.txtAwardDepartment.Margin = New System.Windows.Forms.Padding(0)
        Me.txtAwardDepartment.MaxByteLength = CType(100UI, UInteger)
        Me.txtAwardDepartment.Multiline = True
        Me.txtAwardDepartment.Name = "txtAwardDepartment"
        Me.txtAwardDepartment.Size = New System.Drawing.Size(575, 22)
        Me.txtAwardDepartment.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 30)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "成果名称"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 1, 4)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(32, 39)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(708, 184)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(4, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 30)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "授奖部门"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(4, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 30)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "授奖等级"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(4, 111)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 30)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "获奖时间"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(4, 149)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(114, 30)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "本人排名"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel1, 5)
        Me.Panel1.Controls.Add(Me.txtResultName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(122, 1)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5, 8, 5, 5)
        Me.Panel1.Size = New System.Drawing.Size(585, 35)
        Me.Panel1.TabIndex = 12
        '
        'txtResultName
        '
        Me.txtResultName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtResultName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtResultName.CarriageReturn = False
        Me.txtResultName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResultName.Enabled = False
        Me.txtResultName.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtResultName.Location = New System.Drawing.Point(5, 8)
        Me.txtResultName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtResultName.MaxByteLength = CType(512UI, UInteger)
        Me.txtResultName.Multiline = True
        Me.txtResultName.Name = "txtResultName"
        Me.txtResultName.Size = New System.Drawing.Size(575, 22)
        Me.txtResultName.TabIndex = 0
        '
        'Panel2
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel2, 5)
        Me.Panel2.Controls.Add(Me.txtAwardDepartment)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(122, 37)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5, 8, 5, 5)
        Me.Panel2.Size = New System.Drawing.Size(585, 35)
        Me.Panel2.TabIndex = 13
        '
        'Panel3
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel3, 5)
        Me.Panel3.Controls.Add(Me.txtAwardLevel)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(122, 73)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5, 8, 5, 5)
        Me.Panel3.Size = New System.Drawing.Size(585, 35)
        Me.Panel3.TabIndex = 14
        '
        'txtAwardLevel
        '
        Me.txtAwardLevel.BackColor = System.Drawing.SystemColors.Window
        Me.txtAwardLevel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAwardLevel.CarriageReturn = False
        Me.txtAwardLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAwardLevel.Enabled = False
        Me.txtAwardLevel.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtAwardLevel.Location = New System.Drawing.Point(5, 8)
        Me.txtAwardLevel.Margin = New System.Windows.Forms.Padding(0)
        Me.txtAwardLevel.MaxByteLength = CType(100UI, UInteger)
        Me.txtAwardLevel.Multiline = True
        Me.txtAwardLevel.Name = "txtAwardLevel"
        Me.txtAwardLevel.Size = New System.Drawing.Size(575, 22)
        Me.txtAwardLevel.TabIndex = 0
        '
        'Panel4
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel4, 5)
        Me.Panel4.Controls.Add(Me.txtAwardDate)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(122, 109)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5, 8, 5, 5)
        Me.Panel4.Size = New System.Drawing.Size(585, 35)
        Me.Panel4.TabIndex = 15
        '
        'txtAwardDate
        '
        Me.txtAwardDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAwardDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAwardDate.CarriageReturn = False
        Me.txtAwardDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAwardDate.Enabled = False
        Me.txtAwardDate.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtAwardDate.Location = New System.Drawing.Point(5, 8)
        Me.txtAwardDate.Margin = New System.Windows.Forms.Padding(0)
        Me.txtAwardDate.MaxByteLength = CType(10UI, UInteger)
        Me.txtAwardDate.Multiline = True
        Me.txtAwardDate.Name = "txtAwardDate"
        Me.txtAwardDate.Size = New System.Drawing.Size(575, 22)
        Me.txtAwardDate.TabIndex = 0
        '
        'Panel5
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel5, 5)
        Me.Panel5.Controls.Add(Me.txtRanking)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(122, 145)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5, 8, 5, 5)
        Me.Panel5.Size = New System.Drawing.Size(585, 38)
        Me.Panel5.TabIndex = 16
        '
        'txtRanking
        '
        Me.txtRanking.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtRanking.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRanking.CarriageReturn = False
        Me.txtRanking.Enabled = False
        Me.txtRanking.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtRanking.Location = New System.Drawing.Point(5, 9)
        Me.txtRanking.Margin = New System.Windows.Forms.Padding(0)
        Me.txtRanking.MaxByteLength = CType(2UI, UInteger)
        Me.txtRanking.Multiline = True
        Me.txtRanking.Name = "txtRanking"
        Me.txtRanking.Size = New System.Drawing.Size(575, 22)
        Me.txtRanking.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllHeaders
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.序号, Me.获奖时间, Me.成果名称, Me.授奖部门, Me.授奖等级, Me.本人排名})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 24
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(775, 119)
        Me.DataGridView1.StandardTab = True
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.TabStop = False
        '
        '序号
        '
        Me.序号.HeaderText = "序号"
        Me.序号.Name = "序号"
        Me.序号.ReadOnly = True
        Me.序号.Width = 54
        '
        '获奖时间
        '
        Me.获奖时间.HeaderText = "获奖时间"
        Me.获奖时间.Name = "获奖时间"
        Me.获奖时间.ReadOnly = True
        '
        '成果名称
        '
        Me.成果名称.HeaderText = "成果名称"
        Me.成果名称.Name = "成果名称"
        Me.成果名称.ReadOnly = True
        Me.成果名称.Width = 280
        '
        '授奖部门
        '
        Me.授奖部门.HeaderText = "授奖部门"
        Me.授奖部门.Name = "授奖部门"
        Me.授奖部门.ReadOnly = True
        '
        '授奖等级
        '
        Me.授奖等级.HeaderText = "授奖等级"
        Me.授奖等级.Name = "授奖等级"
        Me.授奖等级.ReadOnly = True
        '
        '本人排名
        '
        Me.本人排名.HeaderText = "本人排名"
        Me.本人排名.Name = "本人排名"
        Me.本人排名.ReadOnly = True
        Me.本人排名.Width = 80
        '
        'ScienceAndTechnologyAwardSplitContainer
        '
        Me.ScienceAndTechnologyAwardSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ScienceAndTechnologyAwardSplitContainer.Location = New System.Drawing.Point(0, 0)
        Me.ScienceAndTechnologyAwardSplitContainer.Name = "ScienceAndTechnologyAwardSplitContainer"
        Me.ScienceAndTechnologyAwardSplitContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'ScienceAndTechnologyAwardSplitContainer.Panel1
        '
        Me.ScienceAndTechnologyAwardSplitContainer.Panel1.AutoScroll = True
        Me.ScienceAndTechnologyAwardSplitContainer.Panel1.Controls.Add(Me.DataGridView1)
        '
        'ScienceAndTechnologyAwardSplitContainer.Panel2
        '
        Me.ScienceAndTechnologyAwardSplitContainer.Panel2.AutoScroll = True
        Me.ScienceAndTechnologyAwardSplitContainer.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.ScienceAndTechnologyAwardSplitContainer.Size = New System.Drawing.Size(775, 460)
        Me.ScienceAndTechnologyAwardSplitContainer.SplitterDistance = 119
        Me.ScienceAndTechnologyAwardSplitContainer.TabIndex = 1
        Me.ScienceAndTechnologyAwardSplitContainer.TabStop = False
        '
        'UcFruitInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.ScienceAndTechnologyAwardSplitContainer)
        Me.Name = "UcFruitInfo"
        Me.Size = New System.Drawing.Size(775, 460)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ScienceAndTechnologyAwardSplitContainer.Panel1.ResumeLayout(False)
        Me.ScienceAndTechnologyAwardSplitContainer.Panel2.ResumeLayout(False)
        Me.ScienceAndTechnologyAwardSplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtAwardDepartment As PelsaTro.TextBoxEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtResultName As PelsaTro.TextBoxEx
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtAwardLevel As PelsaTro.TextBoxEx
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtAwardDate As PelsaTro.TextBoxEx
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ScienceAndTechnologyAwardSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents 序号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 获奖时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 成果名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 授奖部门 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 授奖等级 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 本人排名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtRanking As PelsaTro.TextBoxEx
End Class

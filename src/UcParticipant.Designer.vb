<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcParticipant
    Inherits UcPersonnelList

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.序号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.姓名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.出生年月 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.职称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.专业 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.工作单位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.投入工时 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.分工 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.职称code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNameSimplified = New PelsaTro.TextBoxEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBirthday = New PelsaTro.TextBoxEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTechnicalTitle = New PelsaTro.TextBoxEx()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtIndustry = New PelsaTro.TextBoxEx()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtWorkUnit = New PelsaTro.TextBoxEx()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTaskTime = New PelsaTro.TextBoxEx()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDivide = New PelsaTro.TextBoxEx()
        Me.txtTechnicalTitleCode = New PelsaTro.TextBoxEx()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtTechnicalTitleCode)
        Me.SplitContainer1.Size = New System.Drawing.Size(760, 449)
        Me.SplitContainer1.SplitterDistance = 155
        Me.SplitContainer1.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.序号, Me.姓名, Me.出生年月, Me.职称, Me.专业, Me.工作单位, Me.投入工时, Me.分工, Me.职称code})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 24
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.TabStop = False
        '
        '序号
        '
        Me.序号.HeaderText = "序号"
        Me.序号.Name = "序号"
        Me.序号.ReadOnly = True
        '
        '姓名
        '
        Me.姓名.HeaderText = "姓名"
        Me.姓名.Name = "姓名"
        Me.姓名.ReadOnly = True
        '
        '出生年月
        '
        Me.出生年月.HeaderText = "出生年月"
        Me.出生年月.Name = "出生年月"
        Me.出生年月.ReadOnly = True
        '
        '职称
        '
        Me.职称.HeaderText = "职称"
        Me.职称.Name = "职称"
        Me.职称.ReadOnly = True
        '
        '专业
        '
        Me.专业.HeaderText = "专业"
        Me.专业.Name = "专业"
        Me.专业.ReadOnly = True
        '
        '工作单位
        '
        Me.工作单位.HeaderText = "工作单位"
        Me.工作单位.Name = "工作单位"
        Me.工作单位.ReadOnly = True
        '
        '投入工时
        '
        Me.投入工时.HeaderText = "投入工时（月/年）"
        Me.投入工时.Name = "投入工时"
        Me.投入工时.ReadOnly = True
        '
        '分工
        '
        Me.分工.HeaderText = "课题中的分工"
        Me.分工.Name = "分工"
        Me.分工.ReadOnly = True
        '
        '职称code
        '
        Me.职称code.HeaderText = "职称code"
        Me.职称code.Name = "职称code"
        Me.职称code.ReadOnly = True
        Me.职称code.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNameSimplified, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBirthday, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTechnicalTitle, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtIndustry, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWorkUnit, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTaskTime, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDivide, 1, 6)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(20, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(713, 232)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "姓名"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNameSimplified
        '
        Me.txtNameSimplified.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNameSimplified.Enabled = False
        Me.txtNameSimplified.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtNameSimplified.MaxByteLength = CType(50UI, UInteger)
        Me.txtNameSimplified.Name = "txtNameSimplified"
        Me.txtNameSimplified.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "出生年月"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBirthday
        '
        Me.txtBirthday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBirthday.Enabled = False
        Me.txtBirthday.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtBirthday.MaxByteLength = CType(10UI, UInteger)
        Me.txtBirthday.Name = "txtBirthday"
        Me.txtBirthday.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "职称"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTechnicalTitle
        '
        Me.txtTechnicalTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTechnicalTitle.Enabled = False
        Me.txtTechnicalTitle.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtTechnicalTitle.MaxByteLength = CType(0UI, UInteger)
        Me.txtTechnicalTitle.Name = "txtTechnicalTitle"
        Me.txtTechnicalTitle.TabIndex = 4
        Me.txtTechnicalTitle.Tag = "technicalTitle"
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "专业"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIndustry
        '
        Me.txtIndustry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIndustry.Enabled = False
        Me.txtIndustry.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtIndustry.MaxByteLength = CType(100UI, UInteger)
        Me.txtIndustry.Name = "txtIndustry"
        Me.txtIndustry.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "工作单位"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWorkUnit
        '
        Me.txtWorkUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWorkUnit.Enabled = False
        Me.txtWorkUnit.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtWorkUnit.MaxByteLength = CType(100UI, UInteger)
        Me.txtWorkUnit.Name = "txtWorkUnit"
        Me.txtWorkUnit.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "投入工时（月/年）"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTaskTime
        '
        Me.txtTaskTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTaskTime.Enabled = False
        Me.txtTaskTime.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtTaskTime.MaxByteLength = CType(5UI, UInteger)
        Me.txtTaskTime.Name = "txtTaskTime"
        Me.txtTaskTime.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "课题中的分工"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDivide
        '
        Me.txtDivide.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDivide.Enabled = False
        Me.txtDivide.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtDivide.MaxByteLength = CType(100UI, UInteger)
        Me.txtDivide.Name = "txtDivide"
        Me.txtDivide.TabIndex = 8
        '
        'txtTechnicalTitleCode
        '
        Me.txtTechnicalTitleCode.Location = New System.Drawing.Point(736, 247)
        Me.txtTechnicalTitleCode.Name = "txtTechnicalTitleCode"
        Me.txtTechnicalTitleCode.ReadOnly = True
        Me.txtTechnicalTitleCode.Visible = False
        '
        'UcParticipant
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "UcParticipant"
        Me.Size = New System.Drawing.Size(760, 449)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents 序号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 姓名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 出生年月 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 职称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 专业 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 工作单位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 投入工时 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 分工 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 职称code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNameSimplified As PelsaTro.TextBoxEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBirthday As PelsaTro.TextBoxEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTechnicalTitle As PelsaTro.TextBoxEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIndustry As PelsaTro.TextBoxEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtWorkUnit As PelsaTro.TextBoxEx
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTaskTime As PelsaTro.TextBoxEx
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDivide As PelsaTro.TextBoxEx
    Friend WithEvents txtTechnicalTitleCode As PelsaTro.TextBoxEx

End Class

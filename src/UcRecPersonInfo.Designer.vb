<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRecPersonInfo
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
        Me.专业技术职务 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.工作单位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.专业技术职务code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNameSimplified = New PelsaTro.TextBoxEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTechnicalTitle = New PelsaTro.TextBoxEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtWorkUnit = New PelsaTro.TextBoxEx()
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.序号, Me.姓名, Me.专业技术职务, Me.工作单位, Me.专业技术职务code})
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
        '专业技术职务
        '
        Me.专业技术职务.HeaderText = "专业技术职务"
        Me.专业技术职务.Name = "专业技术职务"
        Me.专业技术职务.ReadOnly = True
        '
        '工作单位
        '
        Me.工作单位.HeaderText = "工作单位"
        Me.工作单位.Name = "工作单位"
        Me.工作单位.ReadOnly = True
        '
        '专业技术职务code
        '
        Me.专业技术职务code.HeaderText = "专业技术职务code"
        Me.专业技术职务code.Name = "专业技术职务code"
        Me.专业技术职务code.ReadOnly = True
        Me.专业技术职务code.Visible = False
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
        Me.TableLayoutPanel1.Controls.Add(Me.txtTechnicalTitle, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWorkUnit, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(20, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(713, 100)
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
        Me.Label2.Text = "专业技术职务"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTechnicalTitle
        '
        Me.txtTechnicalTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTechnicalTitle.Enabled = False
        Me.txtTechnicalTitle.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtTechnicalTitle.MaxByteLength = CType(0UI, UInteger)
        Me.txtTechnicalTitle.Name = "txtTechnicalTitle"
        Me.txtTechnicalTitle.TabIndex = 3
        Me.txtTechnicalTitle.Tag = "technicalTitle"
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "工作单位"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWorkUnit
        '
        Me.txtWorkUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWorkUnit.Enabled = False
        Me.txtWorkUnit.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtWorkUnit.MaxByteLength = CType(100UI, UInteger)
        Me.txtWorkUnit.Name = "txtWorkUnit"
        Me.txtWorkUnit.TabIndex = 4
        '
        'txtTechnicalTitleCode
        '
        Me.txtTechnicalTitleCode.Location = New System.Drawing.Point(736, 247)
        Me.txtTechnicalTitleCode.Name = "txtTechnicalTitleCode"
        Me.txtTechnicalTitleCode.ReadOnly = True
        Me.txtTechnicalTitleCode.Visible = False
        '
        'UcRecPersonInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "UcRecPersonInfo"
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
    Friend WithEvents 专业技术职务 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 工作单位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 专业技术职务code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNameSimplified As PelsaTro.TextBoxEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTechnicalTitle As PelsaTro.TextBoxEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtWorkUnit As PelsaTro.TextBoxEx
    Friend WithEvents txtTechnicalTitleCode As PelsaTro.TextBoxEx

End Class

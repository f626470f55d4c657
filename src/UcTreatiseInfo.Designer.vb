<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcTreatiseInfo
    Inherits System.Windows.Forms.UserControl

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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.txtIsAddressAuthorCode = New PelsaTro.TextBoxEx()
        Me.txtPublisher = New PelsaTro.TextBoxEx()
        Me.txtIsAddressAuthor = New PelsaTro.TextBoxEx()
        Me.txtRanking = New PelsaTro.TextBoxEx()
        Me.txtAuthor = New PelsaTro.TextBoxEx()
        Me.txtPublishDate = New PelsaTro.TextBoxEx()
        Me.txtTreatiseName = New PelsaTro.TextBoxEx()
        Me.序号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.论著名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.是否是通讯作者code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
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
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel12, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel11, 0, 5)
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(20, 26)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(713, 307)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.txtPublisher)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(263, 256)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(3, 15, 3, 3)
        Me.Panel12.Size = New System.Drawing.Size(449, 50)
        Me.Panel12.TabIndex = 7
        '
        'Panel11
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel11, 2)
        Me.Panel11.Controls.Add(Me.Label5)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(1, 256)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel11.Size = New System.Drawing.Size(261, 50)
        Me.Panel11.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(2, 16)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(255, 19)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "发表刊物（卷首页）或出版社"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel10
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel10, 2)
        Me.Panel10.Controls.Add(Me.txtIsAddressAuthor)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(152, 205)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(3, 15, 3, 3)
        Me.Panel10.Size = New System.Drawing.Size(560, 50)
        Me.Panel10.TabIndex = 1
        '
        'Panel9
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel9, 2)
        Me.Panel9.Controls.Add(Me.txtRanking)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(152, 154)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(3, 15, 3, 3)
        Me.Panel9.Size = New System.Drawing.Size(560, 50)
        Me.Panel9.TabIndex = 1
        '
        'Panel8
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel8, 2)
        Me.Panel8.Controls.Add(Me.txtAuthor)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(152, 103)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(3, 15, 3, 3)
        Me.Panel8.Size = New System.Drawing.Size(560, 50)
        Me.Panel8.TabIndex = 1
        '
        'Panel7
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel7, 2)
        Me.Panel7.Controls.Add(Me.txtPublishDate)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(152, 52)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(3, 15, 3, 3)
        Me.Panel7.Size = New System.Drawing.Size(560, 50)
        Me.Panel7.TabIndex = 1
        '
        'Panel6
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel6, 2)
        Me.Panel6.Controls.Add(Me.txtTreatiseName)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(152, 1)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(3, 15, 3, 3)
        Me.Panel6.Size = New System.Drawing.Size(560, 50)
        Me.Panel6.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(1, 205)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel5.Size = New System.Drawing.Size(150, 50)
        Me.Panel5.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 11)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 21)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "是否通讯作者"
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
        Me.Panel4.Size = New System.Drawing.Size(150, 50)
        Me.Panel4.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(12, 10)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "本人排名"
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
        Me.Panel3.Size = New System.Drawing.Size(150, 50)
        Me.Panel3.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 10)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "作者姓名"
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
        Me.Panel2.Size = New System.Drawing.Size(150, 50)
        Me.Panel2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 4)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 35)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "发表年月"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.Panel1.Size = New System.Drawing.Size(150, 50)
        Me.Panel1.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(12, 15)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 24)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "论著名称"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtIsAddressAuthorCode)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(758, 630)
        Me.SplitContainer1.SplitterDistance = 155
        Me.SplitContainer1.TabIndex = 3
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllHeaders
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.序号, Me.论著名称, Me.Column3, Me.Column4, Me.Column5, Me.Column1, Me.Column2, Me.是否是通讯作者code})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(0)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 24
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(758, 155)
        Me.DataGridView1.StandardTab = True
        Me.DataGridView1.TabIndex = 2
        Me.DataGridView1.TabStop = False
        '
        'txtIsAddressAuthorCode
        '
        Me.txtIsAddressAuthorCode.Location = New System.Drawing.Point(736, 247)
        Me.txtIsAddressAuthorCode.MaxByteLength = CType(0UI, UInteger)
        Me.txtIsAddressAuthorCode.Name = "txtIsAddressAuthorCode"
        Me.txtIsAddressAuthorCode.ReadOnly = True
        Me.txtIsAddressAuthorCode.Size = New System.Drawing.Size(13, 21)
        Me.txtIsAddressAuthorCode.TabIndex = 2
        Me.txtIsAddressAuthorCode.Visible = False
        '
        'txtPublisher
        '
        Me.txtPublisher.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPublisher.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPublisher.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPublisher.Enabled = False
        Me.txtPublisher.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtPublisher.Location = New System.Drawing.Point(3, 15)
        Me.txtPublisher.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPublisher.MaxByteLength = CType(256UI, UInteger)
        Me.txtPublisher.Name = "txtPublisher"
        Me.txtPublisher.Size = New System.Drawing.Size(443, 19)
        Me.txtPublisher.TabIndex = 5
        Me.txtPublisher.TabStop = False
        '
        'txtIsAddressAuthor
        '
        Me.txtIsAddressAuthor.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtIsAddressAuthor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIsAddressAuthor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIsAddressAuthor.Enabled = False
        Me.txtIsAddressAuthor.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtIsAddressAuthor.Location = New System.Drawing.Point(3, 15)
        Me.txtIsAddressAuthor.Margin = New System.Windows.Forms.Padding(0)
        Me.txtIsAddressAuthor.MaxByteLength = CType(0UI, UInteger)
        Me.txtIsAddressAuthor.Name = "txtIsAddressAuthor"
        Me.txtIsAddressAuthor.ReadOnly = True
        Me.txtIsAddressAuthor.Size = New System.Drawing.Size(554, 19)
        Me.txtIsAddressAuthor.TabIndex = 3
        Me.txtIsAddressAuthor.TabStop = False
        Me.txtIsAddressAuthor.Tag = "yesOrNo"
        '
        'txtRanking
        '
        Me.txtRanking.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtRanking.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRanking.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRanking.Enabled = False
        Me.txtRanking.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtRanking.Location = New System.Drawing.Point(3, 15)
        Me.txtRanking.Margin = New System.Windows.Forms.Padding(0)
        Me.txtRanking.MaxByteLength = CType(2UI, UInteger)
        Me.txtRanking.Name = "txtRanking"
        Me.txtRanking.Size = New System.Drawing.Size(554, 19)
        Me.txtRanking.TabIndex = 4
        Me.txtRanking.TabStop = False
        '
        'txtAuthor
        '
        Me.txtAuthor.BackColor = System.Drawing.Color.White
        Me.txtAuthor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAuthor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAuthor.Enabled = False
        Me.txtAuthor.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtAuthor.Location = New System.Drawing.Point(3, 15)
        Me.txtAuthor.Margin = New System.Windows.Forms.Padding(0)
        Me.txtAuthor.MaxByteLength = CType(100UI, UInteger)
        Me.txtAuthor.Name = "txtAuthor"
        Me.txtAuthor.Size = New System.Drawing.Size(554, 19)
        Me.txtAuthor.TabIndex = 3
        Me.txtAuthor.TabStop = False
        '
        'txtPublishDate
        '
        Me.txtPublishDate.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtPublishDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPublishDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPublishDate.Enabled = False
        Me.txtPublishDate.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtPublishDate.Location = New System.Drawing.Point(3, 15)
        Me.txtPublishDate.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPublishDate.MaxByteLength = CType(10UI, UInteger)
        Me.txtPublishDate.Name = "txtPublishDate"
        Me.txtPublishDate.Size = New System.Drawing.Size(554, 19)
        Me.txtPublishDate.TabIndex = 2
        Me.txtPublishDate.TabStop = False
        '
        'txtTreatiseName
        '
        Me.txtTreatiseName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTreatiseName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTreatiseName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTreatiseName.Enabled = False
        Me.txtTreatiseName.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtTreatiseName.Location = New System.Drawing.Point(3, 15)
        Me.txtTreatiseName.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTreatiseName.MaxByteLength = CType(512UI, UInteger)
        Me.txtTreatiseName.Name = "txtTreatiseName"
        Me.txtTreatiseName.Size = New System.Drawing.Size(554, 19)
        Me.txtTreatiseName.TabIndex = 1
        Me.txtTreatiseName.TabStop = False
        '
        '序号
        '
        Me.序号.HeaderText = "序号"
        Me.序号.Name = "序号"
        Me.序号.ReadOnly = True
        Me.序号.Width = 60
        '
        '论著名称
        '
        Me.论著名称.HeaderText = "论著名称"
        Me.论著名称.Name = "论著名称"
        Me.论著名称.ReadOnly = True
        Me.论著名称.Width = 200
        '
        'Column3
        '
        Me.Column3.HeaderText = "发表年月"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 91
        '
        'Column4
        '
        Me.Column4.HeaderText = "作者姓名"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "本人排名"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 80
        '
        'Column1
        '
        Me.Column1.HeaderText = "是否通讯录作者"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        '
        'Column2
        '
        Me.Column2.HeaderText = "发表刊物或出版社"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 130
        '
        '是否是通讯作者code
        '
        Me.是否是通讯作者code.HeaderText = "是否是通讯作者code"
        Me.是否是通讯作者code.Name = "是否是通讯作者code"
        Me.是否是通讯作者code.ReadOnly = True
        Me.是否是通讯作者code.Visible = False
        '
        'UcTreatiseInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "UcTreatiseInfo"
        Me.Size = New System.Drawing.Size(758, 630)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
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
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents txtIsAddressAuthor As TextBoxEx
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents txtRanking As TextBoxEx
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents txtAuthor As TextBoxEx
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents txtPublishDate As TextBoxEx
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txtTreatiseName As TextBoxEx
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents txtPublisher As TextBoxEx
    Friend WithEvents txtIsAddressAuthorCode As TextBoxEx
    Friend WithEvents 序号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 论著名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 是否是通讯作者code As System.Windows.Forms.DataGridViewTextBoxColumn

End Class

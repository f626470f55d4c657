Partial Class UcPersonInfo
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.txtMobilePhone = New PelsaTro.TextBoxEx
        Me.Label27 = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.txtFaxNumber = New PelsaTro.TextBoxEx
        Me.Label26 = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.txtOfficePhone = New PelsaTro.TextBoxEx
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.txtNameSimplified = New PelsaTro.TextBoxEx
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtNamePhoneticize = New PelsaTro.TextBoxEx
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblNation = New System.Windows.Forms.Label
        Me.txtNation = New PelsaTro.TextBoxEx
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txtCredentialsCode = New PelsaTro.TextBoxEx
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.txtBirthday = New PelsaTro.TextBoxEx
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lblCredentialsType = New System.Windows.Forms.Label
        Me.txtCredentialsType = New PelsaTro.TextBoxEx
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.txtAdministrativeDuties = New PelsaTro.TextBoxEx
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.lblTechnicalTitle = New System.Windows.Forms.Label
        Me.txtTechnicalTitle = New PelsaTro.TextBoxEx
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.txtTechnicalTitleDate = New PelsaTro.TextBoxEx
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.lblDiploma = New System.Windows.Forms.Label
        Me.txtDiploma = New PelsaTro.TextBoxEx
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.lblIsDoctoralSupervisor = New System.Windows.Forms.Label
        Me.txtIsDoctoralSupervisor = New PelsaTro.TextBoxEx
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.lblFinalDegree = New System.Windows.Forms.Label
        Me.txtFinalDegree = New PelsaTro.TextBoxEx
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.txtAwardDate = New PelsaTro.TextBoxEx
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.txtAddress = New PelsaTro.TextBoxEx
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.txtPostalCode = New PelsaTro.TextBoxEx
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel35 = New System.Windows.Forms.Panel
        Me.txtIntroduction = New PelsaTro.TextBoxEx
        Me.Panel33 = New System.Windows.Forms.Panel
        Me.txtParttimeJob = New PelsaTro.TextBoxEx
        Me.lblIntroduction = New System.Windows.Forms.Label
        Me.lblParttimeJob = New System.Windows.Forms.Label
        Me.Panel37 = New System.Windows.Forms.Panel
        Me.txtTaskTime = New PelsaTro.TextBoxEx
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.txtCode2 = New PelsaTro.TextBoxEx
        Me.Label36 = New System.Windows.Forms.Label
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.txtCode1 = New PelsaTro.TextBoxEx
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.lblDegree2 = New System.Windows.Forms.Label
        Me.txtDegree2 = New PelsaTro.TextBoxEx
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.lblDegree1 = New System.Windows.Forms.Label
        Me.txtDegree1 = New PelsaTro.TextBoxEx
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtIndustry = New PelsaTro.TextBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.txtPersonalWebPage = New PelsaTro.TextBoxEx
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.lblSex = New System.Windows.Forms.Label
        Me.txtSex = New PelsaTro.TextBoxEx
        Me.Label22 = New System.Windows.Forms.Label
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.txtAwardSchool = New PelsaTro.TextBoxEx
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.txtDepartment = New PelsaTro.TextBoxEx
        Me.Label24 = New System.Windows.Forms.Label
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.txtEmail = New PelsaTro.TextBoxEx
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.lblWorkUnit = New System.Windows.Forms.Label
        Me.txtWorkUnit = New PelsaTro.TextBoxEx
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.txtHomePhone = New PelsaTro.TextBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lblPostdoctoral = New System.Windows.Forms.Label
        Me.txtPostdoctoral = New PelsaTro.TextBoxEx
        Me.Label21 = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.lblAwardArea = New System.Windows.Forms.Label
        Me.txtAwardArea = New PelsaTro.TextBoxEx
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.txtLanguage1 = New PelsaTro.TextBoxEx
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.txtLanguage2 = New PelsaTro.TextBoxEx
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.txtCode3 = New PelsaTro.TextBoxEx
        Me.Panel38 = New System.Windows.Forms.Panel
        Me.txtDivide = New PelsaTro.TextBoxEx
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.Panel26.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(529, 1)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 30)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "性别"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel26
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel26, 4)
        Me.Panel26.Controls.Add(Me.txtMobilePhone)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel26.Location = New System.Drawing.Point(89, 218)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel26.Size = New System.Drawing.Size(175, 30)
        Me.Panel26.TabIndex = 63
        '
        'txtMobilePhone
        '
        Me.txtMobilePhone.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMobilePhone.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMobilePhone.CarriageReturn = False
        Me.txtMobilePhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMobilePhone.Enabled = False
        Me.txtMobilePhone.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtMobilePhone.Location = New System.Drawing.Point(3, 6)
        Me.txtMobilePhone.Margin = New System.Windows.Forms.Padding(0)
        Me.txtMobilePhone.MaxByteLength = CType(30, UInt32)
        Me.txtMobilePhone.Multiline = True
        Me.txtMobilePhone.Name = "txtMobilePhone"
        Me.txtMobilePhone.Size = New System.Drawing.Size(169, 21)
        Me.txtMobilePhone.TabIndex = 0
        '
        'Label27
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label27, 2)
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(1, 218)
        Me.Label27.Margin = New System.Windows.Forms.Padding(0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(87, 30)
        Me.Label27.TabIndex = 22
        Me.Label27.Text = "手机号码"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.txtFaxNumber)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel25.Location = New System.Drawing.Point(616, 63)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel25.Size = New System.Drawing.Size(87, 30)
        Me.Panel25.TabIndex = 51
        '
        'txtFaxNumber
        '
        Me.txtFaxNumber.BackColor = System.Drawing.Color.White
        Me.txtFaxNumber.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFaxNumber.CarriageReturn = False
        Me.txtFaxNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFaxNumber.Enabled = False
        Me.txtFaxNumber.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtFaxNumber.Location = New System.Drawing.Point(3, 6)
        Me.txtFaxNumber.Margin = New System.Windows.Forms.Padding(0)
        Me.txtFaxNumber.MaxByteLength = CType(30, UInt32)
        Me.txtFaxNumber.Name = "txtFaxNumber"
        Me.txtFaxNumber.Size = New System.Drawing.Size(81, 19)
        Me.txtFaxNumber.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(529, 63)
        Me.Label26.Margin = New System.Windows.Forms.Padding(0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(85, 28)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "传真号码"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel22
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel22, 4)
        Me.Panel22.Controls.Add(Me.txtOfficePhone)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(353, 218)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel22.Size = New System.Drawing.Size(175, 30)
        Me.Panel22.TabIndex = 64
        '
        'txtOfficePhone
        '
        Me.txtOfficePhone.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOfficePhone.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOfficePhone.CarriageReturn = False
        Me.txtOfficePhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOfficePhone.Enabled = False
        Me.txtOfficePhone.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtOfficePhone.Location = New System.Drawing.Point(3, 6)
        Me.txtOfficePhone.Margin = New System.Windows.Forms.Padding(0)
        Me.txtOfficePhone.MaxByteLength = CType(30, UInt32)
        Me.txtOfficePhone.Multiline = True
        Me.txtOfficePhone.Name = "txtOfficePhone"
        Me.txtOfficePhone.Size = New System.Drawing.Size(169, 21)
        Me.txtOfficePhone.TabIndex = 0
        '
        'Label23
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label23, 2)
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(265, 218)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(87, 30)
        Me.Label23.TabIndex = 23
        Me.Label23.Text = "办公电话"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(529, 249)
        Me.Label31.Margin = New System.Windows.Forms.Padding(0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(86, 30)
        Me.Label31.TabIndex = 26
        Me.Label31.Text = "邮政编码"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label30, 2)
        Me.Label30.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(1, 249)
        Me.Label30.Margin = New System.Windows.Forms.Padding(0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(85, 30)
        Me.Label30.TabIndex = 25
        Me.Label30.Text = "通讯地址"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(529, 94)
        Me.Label20.Margin = New System.Windows.Forms.Padding(0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 28)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "授予时间"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label14, 2)
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(353, 94)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(87, 30)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "最终学位"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label13, 2)
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(1, 125)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 30)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "是否博导"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label12, 2)
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(1, 94)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 30)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "文化程度"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label11, 2)
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(353, 63)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 30)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "行政职务"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label10, 2)
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(177, 63)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 30)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "定职时间"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label9, 2)
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(1, 63)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 30)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "技术职称"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label6, 2)
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(353, 32)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 30)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "证件号码"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label5, 2)
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(177, 32)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 30)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "证件类型"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(1, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 30)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "出生日期"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel16, 2)
        Me.Panel16.Controls.Add(Me.txtNameSimplified)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(89, 1)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel16.Size = New System.Drawing.Size(87, 30)
        Me.Panel16.TabIndex = 41
        '
        'txtNameSimplified
        '
        Me.txtNameSimplified.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtNameSimplified.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNameSimplified.CarriageReturn = False
        Me.txtNameSimplified.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNameSimplified.Enabled = False
        Me.txtNameSimplified.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtNameSimplified.Location = New System.Drawing.Point(3, 6)
        Me.txtNameSimplified.Margin = New System.Windows.Forms.Padding(0)
        Me.txtNameSimplified.MaxByteLength = CType(30, UInt32)
        Me.txtNameSimplified.Multiline = True
        Me.txtNameSimplified.Name = "txtNameSimplified"
        Me.txtNameSimplified.Size = New System.Drawing.Size(81, 21)
        Me.txtNameSimplified.TabIndex = 0
        '
        'Label8
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label8, 2)
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(1, 1)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 30)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "姓名(简体)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label2, 2)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(177, 1)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 30)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "姓名(拼音)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel1, 2)
        Me.Panel1.Controls.Add(Me.txtNamePhoneticize)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(265, 1)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel1.Size = New System.Drawing.Size(87, 30)
        Me.Panel1.TabIndex = 42
        '
        'txtNamePhoneticize
        '
        Me.txtNamePhoneticize.BackColor = System.Drawing.Color.White
        Me.txtNamePhoneticize.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNamePhoneticize.CarriageReturn = False
        Me.txtNamePhoneticize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNamePhoneticize.Enabled = False
        Me.txtNamePhoneticize.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtNamePhoneticize.Location = New System.Drawing.Point(3, 6)
        Me.txtNamePhoneticize.Margin = New System.Windows.Forms.Padding(0)
        Me.txtNamePhoneticize.MaxByteLength = CType(100, UInt32)
        Me.txtNamePhoneticize.Name = "txtNamePhoneticize"
        Me.txtNamePhoneticize.Size = New System.Drawing.Size(81, 19)
        Me.txtNamePhoneticize.TabIndex = 0
        '
        'Panel3
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel3, 2)
        Me.Panel3.Controls.Add(Me.lblNation)
        Me.Panel3.Controls.Add(Me.txtNation)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(441, 1)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel3.Size = New System.Drawing.Size(87, 30)
        Me.Panel3.TabIndex = 43
        '
        'lblNation
        '
        Me.lblNation.Location = New System.Drawing.Point(34, 8)
        Me.lblNation.Name = "lblNation"
        Me.lblNation.Size = New System.Drawing.Size(50, 20)
        Me.lblNation.TabIndex = 5
        Me.lblNation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNation.Visible = False
        '
        'txtNation
        '
        Me.txtNation.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtNation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNation.Enabled = False
        Me.txtNation.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtNation.Location = New System.Drawing.Point(3, 6)
        Me.txtNation.Margin = New System.Windows.Forms.Padding(0)
        Me.txtNation.MaxByteLength = CType(0, UInt32)
        Me.txtNation.Multiline = True
        Me.txtNation.Name = "txtNation"
        Me.txtNation.ReadOnly = True
        Me.txtNation.Size = New System.Drawing.Size(81, 21)
        Me.txtNation.TabIndex = 0
        Me.txtNation.Tag = "nation"
        '
        'Panel4
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel4, 4)
        Me.Panel4.Controls.Add(Me.txtCredentialsCode)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(441, 32)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel4.Size = New System.Drawing.Size(262, 30)
        Me.Panel4.TabIndex = 47
        '
        'txtCredentialsCode
        '
        Me.txtCredentialsCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCredentialsCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCredentialsCode.CarriageReturn = False
        Me.txtCredentialsCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCredentialsCode.Enabled = False
        Me.txtCredentialsCode.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtCredentialsCode.Location = New System.Drawing.Point(3, 6)
        Me.txtCredentialsCode.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCredentialsCode.MaxByteLength = CType(30, UInt32)
        Me.txtCredentialsCode.Multiline = True
        Me.txtCredentialsCode.Name = "txtCredentialsCode"
        Me.txtCredentialsCode.Size = New System.Drawing.Size(256, 21)
        Me.txtCredentialsCode.TabIndex = 0
        '
        'Panel5
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel5, 2)
        Me.Panel5.Controls.Add(Me.txtBirthday)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(89, 32)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel5.Size = New System.Drawing.Size(87, 30)
        Me.Panel5.TabIndex = 45
        '
        'txtBirthday
        '
        Me.txtBirthday.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBirthday.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBirthday.CarriageReturn = False
        Me.txtBirthday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBirthday.Enabled = False
        Me.txtBirthday.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtBirthday.Location = New System.Drawing.Point(3, 6)
        Me.txtBirthday.Margin = New System.Windows.Forms.Padding(0)
        Me.txtBirthday.MaxByteLength = CType(10, UInt32)
        Me.txtBirthday.Multiline = True
        Me.txtBirthday.Name = "txtBirthday"
        Me.txtBirthday.Size = New System.Drawing.Size(81, 21)
        Me.txtBirthday.TabIndex = 0
        '
        'Panel6
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel6, 2)
        Me.Panel6.Controls.Add(Me.lblCredentialsType)
        Me.Panel6.Controls.Add(Me.txtCredentialsType)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(265, 32)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel6.Size = New System.Drawing.Size(87, 30)
        Me.Panel6.TabIndex = 46
        '
        'lblCredentialsType
        '
        Me.lblCredentialsType.Location = New System.Drawing.Point(35, 7)
        Me.lblCredentialsType.Name = "lblCredentialsType"
        Me.lblCredentialsType.Size = New System.Drawing.Size(50, 20)
        Me.lblCredentialsType.TabIndex = 5
        Me.lblCredentialsType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCredentialsType.Visible = False
        '
        'txtCredentialsType
        '
        Me.txtCredentialsType.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCredentialsType.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCredentialsType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCredentialsType.Enabled = False
        Me.txtCredentialsType.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtCredentialsType.Location = New System.Drawing.Point(3, 6)
        Me.txtCredentialsType.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCredentialsType.MaxByteLength = CType(0, UInt32)
        Me.txtCredentialsType.Multiline = True
        Me.txtCredentialsType.Name = "txtCredentialsType"
        Me.txtCredentialsType.ReadOnly = True
        Me.txtCredentialsType.Size = New System.Drawing.Size(81, 21)
        Me.txtCredentialsType.TabIndex = 0
        Me.txtCredentialsType.Tag = "credentialsType"
        '
        'Panel8
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel8, 2)
        Me.Panel8.Controls.Add(Me.txtAdministrativeDuties)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(441, 63)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel8.Size = New System.Drawing.Size(87, 30)
        Me.Panel8.TabIndex = 50
        '
        'txtAdministrativeDuties
        '
        Me.txtAdministrativeDuties.BackColor = System.Drawing.Color.White
        Me.txtAdministrativeDuties.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAdministrativeDuties.CarriageReturn = False
        Me.txtAdministrativeDuties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAdministrativeDuties.Enabled = False
        Me.txtAdministrativeDuties.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtAdministrativeDuties.Location = New System.Drawing.Point(3, 6)
        Me.txtAdministrativeDuties.Margin = New System.Windows.Forms.Padding(0)
        Me.txtAdministrativeDuties.MaxByteLength = CType(100, UInt32)
        Me.txtAdministrativeDuties.Name = "txtAdministrativeDuties"
        Me.txtAdministrativeDuties.Size = New System.Drawing.Size(81, 19)
        Me.txtAdministrativeDuties.TabIndex = 0
        '
        'Panel9
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel9, 2)
        Me.Panel9.Controls.Add(Me.lblTechnicalTitle)
        Me.Panel9.Controls.Add(Me.txtTechnicalTitle)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(89, 63)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel9.Size = New System.Drawing.Size(87, 30)
        Me.Panel9.TabIndex = 48
        '
        'lblTechnicalTitle
        '
        Me.lblTechnicalTitle.Location = New System.Drawing.Point(33, 7)
        Me.lblTechnicalTitle.Name = "lblTechnicalTitle"
        Me.lblTechnicalTitle.Size = New System.Drawing.Size(50, 20)
        Me.lblTechnicalTitle.TabIndex = 4
        Me.lblTechnicalTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTechnicalTitle.Visible = False
        '
        'txtTechnicalTitle
        '
        Me.txtTechnicalTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTechnicalTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTechnicalTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTechnicalTitle.Enabled = False
        Me.txtTechnicalTitle.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtTechnicalTitle.Location = New System.Drawing.Point(3, 6)
        Me.txtTechnicalTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTechnicalTitle.MaxByteLength = CType(0, UInt32)
        Me.txtTechnicalTitle.Multiline = True
        Me.txtTechnicalTitle.Name = "txtTechnicalTitle"
        Me.txtTechnicalTitle.ReadOnly = True
        Me.txtTechnicalTitle.Size = New System.Drawing.Size(81, 21)
        Me.txtTechnicalTitle.TabIndex = 0
        Me.txtTechnicalTitle.Tag = "technicalTitle"
        '
        'Panel10
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel10, 2)
        Me.Panel10.Controls.Add(Me.txtTechnicalTitleDate)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(265, 63)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel10.Size = New System.Drawing.Size(87, 30)
        Me.Panel10.TabIndex = 49
        '
        'txtTechnicalTitleDate
        '
        Me.txtTechnicalTitleDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTechnicalTitleDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTechnicalTitleDate.CarriageReturn = False
        Me.txtTechnicalTitleDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTechnicalTitleDate.Enabled = False
        Me.txtTechnicalTitleDate.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtTechnicalTitleDate.Location = New System.Drawing.Point(3, 6)
        Me.txtTechnicalTitleDate.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTechnicalTitleDate.MaxByteLength = CType(10, UInt32)
        Me.txtTechnicalTitleDate.Multiline = True
        Me.txtTechnicalTitleDate.Name = "txtTechnicalTitleDate"
        Me.txtTechnicalTitleDate.Size = New System.Drawing.Size(81, 21)
        Me.txtTechnicalTitleDate.TabIndex = 0
        '
        'Panel11
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel11, 2)
        Me.Panel11.Controls.Add(Me.lblDiploma)
        Me.Panel11.Controls.Add(Me.txtDiploma)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(89, 94)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel11.Size = New System.Drawing.Size(87, 30)
        Me.Panel11.TabIndex = 52
        '
        'lblDiploma
        '
        Me.lblDiploma.Location = New System.Drawing.Point(32, 7)
        Me.lblDiploma.Name = "lblDiploma"
        Me.lblDiploma.Size = New System.Drawing.Size(50, 20)
        Me.lblDiploma.TabIndex = 5
        Me.lblDiploma.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDiploma.Visible = False
        '
        'txtDiploma
        '
        Me.txtDiploma.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDiploma.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDiploma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDiploma.Enabled = False
        Me.txtDiploma.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtDiploma.Location = New System.Drawing.Point(3, 6)
        Me.txtDiploma.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDiploma.MaxByteLength = CType(0, UInt32)
        Me.txtDiploma.Multiline = True
        Me.txtDiploma.Name = "txtDiploma"
        Me.txtDiploma.ReadOnly = True
        Me.txtDiploma.Size = New System.Drawing.Size(81, 21)
        Me.txtDiploma.TabIndex = 0
        Me.txtDiploma.Tag = "degreeOfEducation"
        '
        'Panel12
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel12, 2)
        Me.Panel12.Controls.Add(Me.lblIsDoctoralSupervisor)
        Me.Panel12.Controls.Add(Me.txtIsDoctoralSupervisor)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(89, 125)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel12.Size = New System.Drawing.Size(87, 30)
        Me.Panel12.TabIndex = 56
        '
        'lblIsDoctoralSupervisor
        '
        Me.lblIsDoctoralSupervisor.Location = New System.Drawing.Point(32, 6)
        Me.lblIsDoctoralSupervisor.Name = "lblIsDoctoralSupervisor"
        Me.lblIsDoctoralSupervisor.Size = New System.Drawing.Size(50, 20)
        Me.lblIsDoctoralSupervisor.TabIndex = 5
        Me.lblIsDoctoralSupervisor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblIsDoctoralSupervisor.Visible = False
        '
        'txtIsDoctoralSupervisor
        '
        Me.txtIsDoctoralSupervisor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtIsDoctoralSupervisor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIsDoctoralSupervisor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIsDoctoralSupervisor.Enabled = False
        Me.txtIsDoctoralSupervisor.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtIsDoctoralSupervisor.Location = New System.Drawing.Point(3, 6)
        Me.txtIsDoctoralSupervisor.Margin = New System.Windows.Forms.Padding(0)
        Me.txtIsDoctoralSupervisor.MaxByteLength = CType(0, UInt32)
        Me.txtIsDoctoralSupervisor.Multiline = True
        Me.txtIsDoctoralSupervisor.Name = "txtIsDoctoralSupervisor"
        Me.txtIsDoctoralSupervisor.ReadOnly = True
        Me.txtIsDoctoralSupervisor.Size = New System.Drawing.Size(81, 21)
        Me.txtIsDoctoralSupervisor.TabIndex = 0
        Me.txtIsDoctoralSupervisor.Tag = "yesOrNo"
        '
        'Panel13
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel13, 2)
        Me.Panel13.Controls.Add(Me.lblFinalDegree)
        Me.Panel13.Controls.Add(Me.txtFinalDegree)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(441, 94)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel13.Size = New System.Drawing.Size(87, 30)
        Me.Panel13.TabIndex = 54
        '
        'lblFinalDegree
        '
        Me.lblFinalDegree.Location = New System.Drawing.Point(35, 7)
        Me.lblFinalDegree.Name = "lblFinalDegree"
        Me.lblFinalDegree.Size = New System.Drawing.Size(50, 20)
        Me.lblFinalDegree.TabIndex = 5
        Me.lblFinalDegree.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFinalDegree.Visible = False
        '
        'txtFinalDegree
        '
        Me.txtFinalDegree.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtFinalDegree.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFinalDegree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFinalDegree.Enabled = False
        Me.txtFinalDegree.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtFinalDegree.Location = New System.Drawing.Point(3, 6)
        Me.txtFinalDegree.Margin = New System.Windows.Forms.Padding(0)
        Me.txtFinalDegree.MaxByteLength = CType(0, UInt32)
        Me.txtFinalDegree.Multiline = True
        Me.txtFinalDegree.Name = "txtFinalDegree"
        Me.txtFinalDegree.ReadOnly = True
        Me.txtFinalDegree.Size = New System.Drawing.Size(81, 21)
        Me.txtFinalDegree.TabIndex = 0
        Me.txtFinalDegree.Tag = "degree"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.txtAwardDate)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(616, 94)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel14.Size = New System.Drawing.Size(87, 30)
        Me.Panel14.TabIndex = 55
        '
        'txtAwardDate
        '
        Me.txtAwardDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAwardDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAwardDate.CarriageReturn = False
        Me.txtAwardDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAwardDate.Enabled = False
        Me.txtAwardDate.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtAwardDate.Location = New System.Drawing.Point(3, 6)
        Me.txtAwardDate.Margin = New System.Windows.Forms.Padding(0)
        Me.txtAwardDate.MaxByteLength = CType(10, UInt32)
        Me.txtAwardDate.Multiline = True
        Me.txtAwardDate.Name = "txtAwardDate"
        Me.txtAwardDate.Size = New System.Drawing.Size(81, 21)
        Me.txtAwardDate.TabIndex = 0
        '
        'Panel29
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel29, 10)
        Me.Panel29.Controls.Add(Me.txtAddress)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel29.Location = New System.Drawing.Point(89, 249)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel29.Size = New System.Drawing.Size(439, 30)
        Me.Panel29.TabIndex = 66
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAddress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAddress.CarriageReturn = False
        Me.txtAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddress.Enabled = False
        Me.txtAddress.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(3, 6)
        Me.txtAddress.Margin = New System.Windows.Forms.Padding(0)
        Me.txtAddress.MaxByteLength = CType(255, UInt32)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(433, 21)
        Me.txtAddress.TabIndex = 0
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.txtPostalCode)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel30.Location = New System.Drawing.Point(616, 249)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel30.Size = New System.Drawing.Size(87, 30)
        Me.Panel30.TabIndex = 67
        '
        'txtPostalCode
        '
        Me.txtPostalCode.BackColor = System.Drawing.Color.White
        Me.txtPostalCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPostalCode.CarriageReturn = False
        Me.txtPostalCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPostalCode.Enabled = False
        Me.txtPostalCode.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtPostalCode.Location = New System.Drawing.Point(3, 6)
        Me.txtPostalCode.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPostalCode.MaxByteLength = CType(6, UInt32)
        Me.txtPostalCode.Name = "txtPostalCode"
        Me.txtPostalCode.Size = New System.Drawing.Size(81, 19)
        Me.txtPostalCode.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 14
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel35, 0, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel33, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.lblIntroduction, 0, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.lblParttimeJob, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel37, 13, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label42, 10, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label37, 12, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel31, 10, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 8, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel34, 6, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label34, 4, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel17, 12, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 10, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel40, 12, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 10, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel27, 10, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label28, 8, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel16, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 12, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 10, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 8, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel18, 13, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 8, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 10, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel11, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label22, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel19, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 8, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel13, 10, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel14, 13, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 12, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel25, 13, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label26, 12, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label29, 8, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel28, 10, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label30, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel29, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label27, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel26, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label23, 5, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel22, 7, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label31, 12, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel30, 13, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel23, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel24, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel21, 13, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 12, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel12, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 6, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 8, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel20, 11, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 4, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 6, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 6, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel39, 8, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel15, 8, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel32, 13, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel38, 4, 12)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 17
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(704, 580)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel35
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel35, 14)
        Me.Panel35.Controls.Add(Me.txtIntroduction)
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel35.Location = New System.Drawing.Point(1, 495)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel35.Size = New System.Drawing.Size(702, 84)
        Me.Panel35.TabIndex = 79
        Me.Panel35.TabStop = True
        '
        'txtIntroduction
        '
        Me.txtIntroduction.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtIntroduction.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntroduction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIntroduction.Enabled = False
        Me.txtIntroduction.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtIntroduction.Location = New System.Drawing.Point(3, 6)
        Me.txtIntroduction.Margin = New System.Windows.Forms.Padding(0)
        Me.txtIntroduction.MaxByteLength = CType(600, UInt32)
        Me.txtIntroduction.Multiline = True
        Me.txtIntroduction.Name = "txtIntroduction"
        Me.txtIntroduction.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtIntroduction.Size = New System.Drawing.Size(696, 75)
        Me.txtIntroduction.TabIndex = 0
        '
        'Panel33
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel33, 14)
        Me.Panel33.Controls.Add(Me.txtParttimeJob)
        Me.Panel33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel33.Location = New System.Drawing.Point(1, 420)
        Me.Panel33.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel33.Size = New System.Drawing.Size(702, 47)
        Me.Panel33.TabIndex = 78
        '
        'txtParttimeJob
        '
        Me.txtParttimeJob.BackColor = System.Drawing.Color.White
        Me.txtParttimeJob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtParttimeJob.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtParttimeJob.Enabled = False
        Me.txtParttimeJob.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtParttimeJob.Location = New System.Drawing.Point(3, 6)
        Me.txtParttimeJob.Margin = New System.Windows.Forms.Padding(0)
        Me.txtParttimeJob.MaxByteLength = CType(90, UInt32)
        Me.txtParttimeJob.Multiline = True
        Me.txtParttimeJob.Name = "txtParttimeJob"
        Me.txtParttimeJob.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtParttimeJob.Size = New System.Drawing.Size(696, 38)
        Me.txtParttimeJob.TabIndex = 0
        '
        'lblIntroduction
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblIntroduction, 14)
        Me.lblIntroduction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIntroduction.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblIntroduction.ForeColor = System.Drawing.Color.Black
        Me.lblIntroduction.Location = New System.Drawing.Point(1, 468)
        Me.lblIntroduction.Margin = New System.Windows.Forms.Padding(0)
        Me.lblIntroduction.Name = "lblIntroduction"
        Me.lblIntroduction.Size = New System.Drawing.Size(702, 26)
        Me.lblIntroduction.TabIndex = 40
        Me.lblIntroduction.Text = " 申请人简介（限输入300字）"
        Me.lblIntroduction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblParttimeJob
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblParttimeJob, 14)
        Me.lblParttimeJob.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblParttimeJob.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblParttimeJob.ForeColor = System.Drawing.Color.Black
        Me.lblParttimeJob.Location = New System.Drawing.Point(1, 394)
        Me.lblParttimeJob.Margin = New System.Windows.Forms.Padding(0)
        Me.lblParttimeJob.Name = "lblParttimeJob"
        Me.lblParttimeJob.Size = New System.Drawing.Size(702, 25)
        Me.lblParttimeJob.TabIndex = 39
        Me.lblParttimeJob.Text = " 学术兼职（限输入45字）"
        Me.lblParttimeJob.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.txtTaskTime)
        Me.Panel37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel37.Location = New System.Drawing.Point(616, 363)
        Me.Panel37.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel37.Size = New System.Drawing.Size(87, 30)
        Me.Panel37.TabIndex = 77
        '
        'txtTaskTime
        '
        Me.txtTaskTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTaskTime.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTaskTime.CarriageReturn = False
        Me.txtTaskTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTaskTime.Enabled = False
        Me.txtTaskTime.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtTaskTime.Location = New System.Drawing.Point(3, 6)
        Me.txtTaskTime.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaskTime.MaxByteLength = CType(0, UInt32)
        Me.txtTaskTime.Multiline = True
        Me.txtTaskTime.Name = "txtTaskTime"
        Me.txtTaskTime.Size = New System.Drawing.Size(81, 21)
        Me.txtTaskTime.TabIndex = 0
        '
        'Label42
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label42, 3)
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(441, 363)
        Me.Label42.Margin = New System.Windows.Forms.Padding(0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(174, 30)
        Me.Label42.TabIndex = 38
        Me.Label42.Text = "投入工时（月/年）"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label38, 4)
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(1, 363)
        Me.Label38.Margin = New System.Windows.Forms.Padding(0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(175, 30)
        Me.Label38.TabIndex = 37
        Me.Label38.Text = "课题中的分工"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(529, 332)
        Me.Label37.Margin = New System.Windows.Forms.Padding(0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(86, 30)
        Me.Label37.TabIndex = 36
        Me.Label37.Text = "代码 3:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel31
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel31, 2)
        Me.Panel31.Controls.Add(Me.txtCode2)
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel31.Location = New System.Drawing.Point(441, 332)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel31.Size = New System.Drawing.Size(87, 30)
        Me.Panel31.TabIndex = 74
        '
        'txtCode2
        '
        Me.txtCode2.BackColor = System.Drawing.Color.White
        Me.txtCode2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCode2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCode2.Enabled = False
        Me.txtCode2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtCode2.Location = New System.Drawing.Point(3, 6)
        Me.txtCode2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCode2.MaxByteLength = CType(0, UInt32)
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.Size = New System.Drawing.Size(81, 19)
        Me.txtCode2.TabIndex = 0
        Me.txtCode2.Tag = "subject"
        '
        'Label36
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label36, 2)
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(353, 332)
        Me.Label36.Margin = New System.Windows.Forms.Padding(0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(87, 30)
        Me.Label36.TabIndex = 35
        Me.Label36.Text = "代码 2:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel34
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel34, 2)
        Me.Panel34.Controls.Add(Me.txtCode1)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel34.Location = New System.Drawing.Point(265, 332)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel34.Size = New System.Drawing.Size(87, 30)
        Me.Panel34.TabIndex = 73
        '
        'txtCode1
        '
        Me.txtCode1.BackColor = System.Drawing.Color.White
        Me.txtCode1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCode1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCode1.Enabled = False
        Me.txtCode1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtCode1.Location = New System.Drawing.Point(3, 6)
        Me.txtCode1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCode1.MaxByteLength = CType(0, UInt32)
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(81, 19)
        Me.txtCode1.TabIndex = 0
        Me.txtCode1.Tag = "subject"
        '
        'Label34
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label34, 2)
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(177, 332)
        Me.Label34.Margin = New System.Windows.Forms.Padding(0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(87, 30)
        Me.Label34.TabIndex = 34
        Me.Label34.Text = "代码 1:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label33, 4)
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(1, 332)
        Me.Label33.Margin = New System.Windows.Forms.Padding(0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(175, 30)
        Me.Label33.TabIndex = 33
        Me.Label33.Text = "最熟悉的申请代码"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel17
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel17, 2)
        Me.Panel17.Controls.Add(Me.lblDegree2)
        Me.Panel17.Controls.Add(Me.txtDegree2)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(529, 306)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Padding = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.Panel17.Size = New System.Drawing.Size(174, 25)
        Me.Panel17.TabIndex = 72
        '
        'lblDegree2
        '
        Me.lblDegree2.Location = New System.Drawing.Point(114, 3)
        Me.lblDegree2.Name = "lblDegree2"
        Me.lblDegree2.Size = New System.Drawing.Size(50, 20)
        Me.lblDegree2.TabIndex = 42
        Me.lblDegree2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDegree2.Visible = False
        '
        'txtDegree2
        '
        Me.txtDegree2.BackColor = System.Drawing.Color.White
        Me.txtDegree2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDegree2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDegree2.Enabled = False
        Me.txtDegree2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtDegree2.Location = New System.Drawing.Point(3, 4)
        Me.txtDegree2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDegree2.MaxByteLength = CType(0, UInt32)
        Me.txtDegree2.Name = "txtDegree2"
        Me.txtDegree2.ReadOnly = True
        Me.txtDegree2.Size = New System.Drawing.Size(168, 19)
        Me.txtDegree2.TabIndex = 0
        Me.txtDegree2.Tag = "degree1"
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(485, 306)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(43, 25)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "程度"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel40
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel40, 2)
        Me.Panel40.Controls.Add(Me.lblDegree1)
        Me.Panel40.Controls.Add(Me.txtDegree1)
        Me.Panel40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel40.Location = New System.Drawing.Point(529, 280)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Padding = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.Panel40.Size = New System.Drawing.Size(174, 25)
        Me.Panel40.TabIndex = 70
        '
        'lblDegree1
        '
        Me.lblDegree1.Location = New System.Drawing.Point(114, 3)
        Me.lblDegree1.Name = "lblDegree1"
        Me.lblDegree1.Size = New System.Drawing.Size(50, 20)
        Me.lblDegree1.TabIndex = 42
        Me.lblDegree1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDegree1.Visible = False
        '
        'txtDegree1
        '
        Me.txtDegree1.BackColor = System.Drawing.Color.White
        Me.txtDegree1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDegree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDegree1.Enabled = False
        Me.txtDegree1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtDegree1.Location = New System.Drawing.Point(3, 4)
        Me.txtDegree1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDegree1.MaxByteLength = CType(0, UInt32)
        Me.txtDegree1.Name = "txtDegree1"
        Me.txtDegree1.ReadOnly = True
        Me.txtDegree1.Size = New System.Drawing.Size(168, 19)
        Me.txtDegree1.TabIndex = 0
        Me.txtDegree1.Tag = "degree1"
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(485, 280)
        Me.Label16.Margin = New System.Windows.Forms.Padding(0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(43, 25)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "程度"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel2, 3)
        Me.Panel2.Controls.Add(Me.txtIndustry)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(89, 280)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(3, 16, 3, 14)
        Me.TableLayoutPanel1.SetRowSpan(Me.Panel2, 2)
        Me.Panel2.Size = New System.Drawing.Size(131, 51)
        Me.Panel2.TabIndex = 68
        '
        'txtIndustry
        '
        Me.txtIndustry.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtIndustry.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIndustry.CarriageReturn = False
        Me.txtIndustry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIndustry.Enabled = False
        Me.txtIndustry.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtIndustry.Location = New System.Drawing.Point(3, 16)
        Me.txtIndustry.Margin = New System.Windows.Forms.Padding(0)
        Me.txtIndustry.MaxByteLength = CType(512, UInt32)
        Me.txtIndustry.Multiline = True
        Me.txtIndustry.Name = "txtIndustry"
        Me.txtIndustry.Size = New System.Drawing.Size(125, 21)
        Me.txtIndustry.TabIndex = 0
        '
        'Label4
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label4, 2)
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(1, 280)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label4, 2)
        Me.Label4.Size = New System.Drawing.Size(87, 51)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "从事专业"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel27
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel27, 4)
        Me.Panel27.Controls.Add(Me.txtPersonalWebPage)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel27.Location = New System.Drawing.Point(441, 187)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel27.Size = New System.Drawing.Size(262, 30)
        Me.Panel27.TabIndex = 62
        '
        'txtPersonalWebPage
        '
        Me.txtPersonalWebPage.BackColor = System.Drawing.Color.White
        Me.txtPersonalWebPage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPersonalWebPage.CarriageReturn = False
        Me.txtPersonalWebPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPersonalWebPage.Enabled = False
        Me.txtPersonalWebPage.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtPersonalWebPage.Location = New System.Drawing.Point(3, 6)
        Me.txtPersonalWebPage.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPersonalWebPage.MaxByteLength = CType(255, UInt32)
        Me.txtPersonalWebPage.Name = "txtPersonalWebPage"
        Me.txtPersonalWebPage.Size = New System.Drawing.Size(256, 19)
        Me.txtPersonalWebPage.TabIndex = 0
        '
        'Label28
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label28, 2)
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(353, 187)
        Me.Label28.Margin = New System.Windows.Forms.Padding(0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(87, 30)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "个人网页"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label3, 2)
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(353, 1)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 30)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "民族"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.lblSex)
        Me.Panel18.Controls.Add(Me.txtSex)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(616, 1)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel18.Size = New System.Drawing.Size(87, 30)
        Me.Panel18.TabIndex = 44
        '
        'lblSex
        '
        Me.lblSex.Location = New System.Drawing.Point(27, 7)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(50, 20)
        Me.lblSex.TabIndex = 5
        Me.lblSex.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSex.Visible = False
        '
        'txtSex
        '
        Me.txtSex.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSex.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSex.Enabled = False
        Me.txtSex.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtSex.Location = New System.Drawing.Point(3, 6)
        Me.txtSex.Margin = New System.Windows.Forms.Padding(0)
        Me.txtSex.MaxByteLength = CType(0, UInt32)
        Me.txtSex.Multiline = True
        Me.txtSex.Name = "txtSex"
        Me.txtSex.ReadOnly = True
        Me.txtSex.Size = New System.Drawing.Size(81, 21)
        Me.txtSex.TabIndex = 0
        Me.txtSex.Tag = "sex"
        '
        'Label22
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label22, 2)
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(177, 94)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(87, 30)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "毕业学校"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel19
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel19, 2)
        Me.Panel19.Controls.Add(Me.txtAwardSchool)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(265, 94)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel19.Size = New System.Drawing.Size(87, 30)
        Me.Panel19.TabIndex = 53
        '
        'txtAwardSchool
        '
        Me.txtAwardSchool.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAwardSchool.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAwardSchool.CarriageReturn = False
        Me.txtAwardSchool.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAwardSchool.Enabled = False
        Me.txtAwardSchool.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtAwardSchool.Location = New System.Drawing.Point(3, 6)
        Me.txtAwardSchool.Margin = New System.Windows.Forms.Padding(0)
        Me.txtAwardSchool.MaxByteLength = CType(100, UInt32)
        Me.txtAwardSchool.Multiline = True
        Me.txtAwardSchool.Name = "txtAwardSchool"
        Me.txtAwardSchool.Size = New System.Drawing.Size(81, 21)
        Me.txtAwardSchool.TabIndex = 0
        '
        'Label25
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label25, 2)
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(1, 156)
        Me.Label25.Margin = New System.Windows.Forms.Padding(0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(87, 30)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "工作单位"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label29, 2)
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(353, 156)
        Me.Label29.Margin = New System.Windows.Forms.Padding(0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(87, 30)
        Me.Label29.TabIndex = 19
        Me.Label29.Text = "所在院系"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel28
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel28, 4)
        Me.Panel28.Controls.Add(Me.txtDepartment)
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel28.Location = New System.Drawing.Point(441, 156)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel28.Size = New System.Drawing.Size(262, 30)
        Me.Panel28.TabIndex = 60
        '
        'txtDepartment
        '
        Me.txtDepartment.BackColor = System.Drawing.Color.White
        Me.txtDepartment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDepartment.CarriageReturn = False
        Me.txtDepartment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDepartment.Enabled = False
        Me.txtDepartment.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtDepartment.Location = New System.Drawing.Point(3, 6)
        Me.txtDepartment.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDepartment.MaxByteLength = CType(255, UInt32)
        Me.txtDepartment.Name = "txtDepartment"
        Me.txtDepartment.Size = New System.Drawing.Size(256, 19)
        Me.txtDepartment.TabIndex = 0
        '
        'Label24
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label24, 2)
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(1, 187)
        Me.Label24.Margin = New System.Windows.Forms.Padding(0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(87, 30)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "电子邮箱"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel23
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel23, 6)
        Me.Panel23.Controls.Add(Me.txtEmail)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Location = New System.Drawing.Point(89, 187)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel23.Size = New System.Drawing.Size(263, 30)
        Me.Panel23.TabIndex = 61
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEmail.CarriageReturn = False
        Me.txtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmail.Enabled = False
        Me.txtEmail.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(3, 6)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.txtEmail.MaxByteLength = CType(255, UInt32)
        Me.txtEmail.Multiline = True
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(257, 21)
        Me.txtEmail.TabIndex = 0
        '
        'Panel24
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel24, 6)
        Me.Panel24.Controls.Add(Me.lblWorkUnit)
        Me.Panel24.Controls.Add(Me.txtWorkUnit)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel24.Location = New System.Drawing.Point(89, 156)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel24.Size = New System.Drawing.Size(263, 30)
        Me.Panel24.TabIndex = 59
        '
        'lblWorkUnit
        '
        Me.lblWorkUnit.Location = New System.Drawing.Point(209, 7)
        Me.lblWorkUnit.Name = "lblWorkUnit"
        Me.lblWorkUnit.Size = New System.Drawing.Size(50, 20)
        Me.lblWorkUnit.TabIndex = 5
        Me.lblWorkUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblWorkUnit.Visible = False
        '
        'txtWorkUnit
        '
        Me.txtWorkUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtWorkUnit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWorkUnit.CarriageReturn = False
        Me.txtWorkUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWorkUnit.Enabled = False
        Me.txtWorkUnit.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtWorkUnit.Location = New System.Drawing.Point(3, 6)
        Me.txtWorkUnit.Margin = New System.Windows.Forms.Padding(0)
        Me.txtWorkUnit.MaxByteLength = CType(0, UInt32)
        Me.txtWorkUnit.Multiline = True
        Me.txtWorkUnit.Name = "txtWorkUnit"
        Me.txtWorkUnit.ReadOnly = True
        Me.txtWorkUnit.Size = New System.Drawing.Size(257, 21)
        Me.txtWorkUnit.TabIndex = 0
        Me.txtWorkUnit.Tag = "recUnit2"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.txtHomePhone)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel21.Location = New System.Drawing.Point(616, 218)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel21.Size = New System.Drawing.Size(87, 30)
        Me.Panel21.TabIndex = 65
        '
        'txtHomePhone
        '
        Me.txtHomePhone.BackColor = System.Drawing.Color.White
        Me.txtHomePhone.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHomePhone.CarriageReturn = False
        Me.txtHomePhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHomePhone.Enabled = False
        Me.txtHomePhone.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtHomePhone.Location = New System.Drawing.Point(3, 6)
        Me.txtHomePhone.Margin = New System.Windows.Forms.Padding(0)
        Me.txtHomePhone.MaxByteLength = CType(30, UInt32)
        Me.txtHomePhone.Name = "txtHomePhone"
        Me.txtHomePhone.Size = New System.Drawing.Size(81, 19)
        Me.txtHomePhone.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(529, 218)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 28)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "家庭电话"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label17, 2)
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(177, 125)
        Me.Label17.Margin = New System.Windows.Forms.Padding(0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(87, 30)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "博士后"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel7, 2)
        Me.Panel7.Controls.Add(Me.lblPostdoctoral)
        Me.Panel7.Controls.Add(Me.txtPostdoctoral)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(265, 125)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel7.Size = New System.Drawing.Size(87, 30)
        Me.Panel7.TabIndex = 57
        '
        'lblPostdoctoral
        '
        Me.lblPostdoctoral.Location = New System.Drawing.Point(33, 7)
        Me.lblPostdoctoral.Name = "lblPostdoctoral"
        Me.lblPostdoctoral.Size = New System.Drawing.Size(50, 20)
        Me.lblPostdoctoral.TabIndex = 5
        Me.lblPostdoctoral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPostdoctoral.Visible = False
        '
        'txtPostdoctoral
        '
        Me.txtPostdoctoral.BackColor = System.Drawing.Color.White
        Me.txtPostdoctoral.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPostdoctoral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPostdoctoral.Enabled = False
        Me.txtPostdoctoral.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtPostdoctoral.Location = New System.Drawing.Point(3, 6)
        Me.txtPostdoctoral.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPostdoctoral.MaxByteLength = CType(0, UInt32)
        Me.txtPostdoctoral.Multiline = True
        Me.txtPostdoctoral.Name = "txtPostdoctoral"
        Me.txtPostdoctoral.ReadOnly = True
        Me.txtPostdoctoral.Size = New System.Drawing.Size(81, 21)
        Me.txtPostdoctoral.TabIndex = 0
        Me.txtPostdoctoral.Tag = "postdoctor"
        '
        'Label21
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label21, 3)
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(353, 125)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(131, 30)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = "授予国家及地区"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel20
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel20, 3)
        Me.Panel20.Controls.Add(Me.lblAwardArea)
        Me.Panel20.Controls.Add(Me.txtAwardArea)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(485, 125)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel20.Size = New System.Drawing.Size(218, 30)
        Me.Panel20.TabIndex = 58
        '
        'lblAwardArea
        '
        Me.lblAwardArea.Location = New System.Drawing.Point(158, 8)
        Me.lblAwardArea.Name = "lblAwardArea"
        Me.lblAwardArea.Size = New System.Drawing.Size(50, 20)
        Me.lblAwardArea.TabIndex = 5
        Me.lblAwardArea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAwardArea.Visible = False
        '
        'txtAwardArea
        '
        Me.txtAwardArea.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAwardArea.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAwardArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAwardArea.Enabled = False
        Me.txtAwardArea.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtAwardArea.Location = New System.Drawing.Point(3, 6)
        Me.txtAwardArea.Margin = New System.Windows.Forms.Padding(0)
        Me.txtAwardArea.MaxByteLength = CType(0, UInt32)
        Me.txtAwardArea.Multiline = True
        Me.txtAwardArea.Name = "txtAwardArea"
        Me.txtAwardArea.ReadOnly = True
        Me.txtAwardArea.Size = New System.Drawing.Size(212, 21)
        Me.txtAwardArea.TabIndex = 0
        Me.txtAwardArea.Tag = "country3"
        '
        'Label32
        '
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(221, 280)
        Me.Label32.Margin = New System.Windows.Forms.Padding(0)
        Me.Label32.Name = "Label32"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label32, 2)
        Me.Label32.Size = New System.Drawing.Size(43, 51)
        Me.Label32.TabIndex = 28
        Me.Label32.Text = "外语"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label35, 2)
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(265, 280)
        Me.Label35.Margin = New System.Windows.Forms.Padding(0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(87, 25)
        Me.Label35.TabIndex = 29
        Me.Label35.Text = "语种 1:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label15, 2)
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(265, 306)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 25)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "语种 2:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel39
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel39, 3)
        Me.Panel39.Controls.Add(Me.txtLanguage1)
        Me.Panel39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel39.Location = New System.Drawing.Point(353, 280)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Padding = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.Panel39.Size = New System.Drawing.Size(131, 25)
        Me.Panel39.TabIndex = 69
        '
        'txtLanguage1
        '
        Me.txtLanguage1.BackColor = System.Drawing.Color.White
        Me.txtLanguage1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLanguage1.CarriageReturn = False
        Me.txtLanguage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLanguage1.Enabled = False
        Me.txtLanguage1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtLanguage1.Location = New System.Drawing.Point(3, 4)
        Me.txtLanguage1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtLanguage1.MaxByteLength = CType(30, UInt32)
        Me.txtLanguage1.Name = "txtLanguage1"
        Me.txtLanguage1.Size = New System.Drawing.Size(125, 19)
        Me.txtLanguage1.TabIndex = 0
        '
        'Panel15
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel15, 3)
        Me.Panel15.Controls.Add(Me.txtLanguage2)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(353, 306)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Padding = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.Panel15.Size = New System.Drawing.Size(131, 25)
        Me.Panel15.TabIndex = 71
        '
        'txtLanguage2
        '
        Me.txtLanguage2.BackColor = System.Drawing.Color.White
        Me.txtLanguage2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLanguage2.CarriageReturn = False
        Me.txtLanguage2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLanguage2.Enabled = False
        Me.txtLanguage2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtLanguage2.Location = New System.Drawing.Point(3, 4)
        Me.txtLanguage2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtLanguage2.MaxByteLength = CType(30, UInt32)
        Me.txtLanguage2.Name = "txtLanguage2"
        Me.txtLanguage2.Size = New System.Drawing.Size(125, 19)
        Me.txtLanguage2.TabIndex = 0
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.txtCode3)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel32.Location = New System.Drawing.Point(616, 332)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel32.Size = New System.Drawing.Size(87, 30)
        Me.Panel32.TabIndex = 75
        '
        'txtCode3
        '
        Me.txtCode3.BackColor = System.Drawing.Color.White
        Me.txtCode3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCode3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCode3.Enabled = False
        Me.txtCode3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtCode3.Location = New System.Drawing.Point(3, 6)
        Me.txtCode3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCode3.MaxByteLength = CType(0, UInt32)
        Me.txtCode3.Name = "txtCode3"
        Me.txtCode3.Size = New System.Drawing.Size(81, 19)
        Me.txtCode3.TabIndex = 0
        Me.txtCode3.Tag = "subject"
        '
        'Panel38
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel38, 6)
        Me.Panel38.Controls.Add(Me.txtDivide)
        Me.Panel38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel38.Location = New System.Drawing.Point(177, 363)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Padding = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Panel38.Size = New System.Drawing.Size(263, 30)
        Me.Panel38.TabIndex = 76
        '
        'txtDivide
        '
        Me.txtDivide.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDivide.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDivide.CarriageReturn = False
        Me.txtDivide.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDivide.Enabled = False
        Me.txtDivide.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtDivide.Location = New System.Drawing.Point(3, 6)
        Me.txtDivide.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDivide.MaxByteLength = CType(100, UInt32)
        Me.txtDivide.Multiline = True
        Me.txtDivide.Name = "txtDivide"
        Me.txtDivide.Size = New System.Drawing.Size(257, 21)
        Me.txtDivide.TabIndex = 0
        '
        'Panel36
        '
        Me.Panel36.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel36.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel36.Location = New System.Drawing.Point(-17, 15)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(704, 580)
        Me.Panel36.TabIndex = 1
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.Transparent
        Me.Panel41.Location = New System.Drawing.Point(260, 616)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(200, 10)
        Me.Panel41.TabIndex = 2
        '
        'UcPersonInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.Panel41)
        Me.Controls.Add(Me.Panel36)
        Me.Name = "UcPersonInfo"
        Me.Size = New System.Drawing.Size(666, 500)
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

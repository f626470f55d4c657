' Loads one person's record (personnel_type "1" under the current g_docType) from SQLite into the
' form, checks the required fields, and on save writes the record back to the database and into
' the Word document's bookmarks and table. Each coded field has a pair of controls: a text box
' with the display name, looked up through code_info, and a label with the raw code. The database
' gets the codes, while the screen and Word get the display names. Edit unlocks the form, Cancel
' locks it and reloads through init, and Save runs Check, then InsertToWord, then Cancel. The
' GotFocus handlers set the hint text and, for coded fields, point SetSelectedCtrl and getNode at
' g_tvCode.
Imports System.Data.SQLite

Partial Public Class UcBeRecPersonInfo
  Inherits System.Windows.Forms.UserControl
  Implements IUserControl

  ''' <summary>
  ''' 初始化时，从数据库里获取Word中对应的人员信息，并填充到页面上
  ''' </summary>
  Private Sub init()
    Try
      '打开数据库
      If (DBHelper.OpenConn()) Then
        ' Each subquery turns a stored code into its display name by matching code_info on both
        ' code and tag, so the same code can mean different things under different tags. A code
        ' with no match comes back as NULL, and DBNull's ToString gives an empty string. degree2
        ' is resolved with the 'degree1' tag, like degree1. work_unit_name is not looked up here;
        ' it is a column stored in the row itself.
        Dim sqlStr As String = "SELECT *, ( SELECT c.name FROM code_info c WHERE c.code = nation AND c.tag = 'nation' ) AS nation_name, ( SELECT c.name FROM code_info c WHERE c.code = sex AND c.tag = 'sex' ) AS sex_name, ( SELECT c.name FROM code_info c WHERE c.code = credentials_type AND c.tag = 'credentialsType' ) AS credentials_type_name, ( SELECT c.name FROM code_info c WHERE c.code = technical_title AND c.tag = 'technicalTitle' ) AS technical_title_name, ( SELECT c.name FROM code_info c WHERE c.code = diploma AND c.tag = 'degreeOfEducation' ) AS diploma_name, ( SELECT c.name FROM code_info c WHERE c.code = is_doctoral_supervisor AND c.tag = 'yesOrNo' ) AS is_doctoral_supervisor_name, ( SELECT c.name FROM code_info c WHERE c.code = postdoctoral AND c.tag = 'postdoctor' ) AS postdoctoral_name, ( SELECT c.name FROM code_info c WHERE c.code = final_degree AND c.tag = 'degree' ) AS final_degree_name, ( SELECT c.name FROM code_info c WHERE c.code = award_area AND c.tag = 'country3' ) AS award_area_name, ( SELECT c.name FROM code_info c WHERE c.code = degree1 AND c.tag = 'degree1' ) AS degree1_name, ( SELECT c.name FROM code_info c WHERE c.code = degree2 AND c.tag = 'degree1' ) AS degree2_name FROM pesonnel_info where doc_type=@docType and personnel_type=@personnelType"
        Dim paramDoctype As New SQLiteParameter("@docType", g_docType)
        ' The literal "1" must match the personnel_type that InsertToWord deletes and inserts, or
        ' the saved row would never be read back here.
        Dim paramPersonType As New SQLiteParameter("@personnelType", "1")
        Dim command As New SQLiteCommand(sqlStr, DBHelper.GetConn())
        command.Parameters.Add(paramDoctype)
        command.Parameters.Add(paramPersonType)
        Dim sqlreader As SQLiteDataReader = command.ExecuteReader()
        ' If no row matches, the loop body never runs and every control keeps its current text. If
        ' several rows match, each one overwrites the controls in turn and the last row read wins.
        ' InsertToWord's delete-then-insert keeps it to one row when saving goes through this
        ' control.
        While (sqlreader.Read())
          '将数据设置到输入框
          txtNameSimplified.Text = sqlreader("name_simplified").ToString()
          ' g_candidate mirrors the simplified name. InsertToWord sets it again after a save, so
          ' both stay in step with the database.
          g_candidate.Text = txtNameSimplified.Text
          txtNamePhoneticize.Text = sqlreader("name_phoneticize").ToString()
          txtNation.Text = sqlreader("nation_name").ToString()
          ' The label keeps the raw code, and InsertToWord sends it as @nation. The text box above
          ' it only displays the name. The same split holds for sex, credentials type, technical
          ' title, diploma, doctoral supervisor, postdoctoral, final degree, award area, work unit
          ' and both degrees.
          lblNation.Text = sqlreader("nation").ToString()
          txtSex.Text = sqlreader("sex_name").ToString()
          lblSex.Text = sqlreader("sex").ToString()
          txtBirthday.Text = sqlreader("birthday").ToString()
          txtCredentialsType.Text = sqlreader("credentials_type_name").ToString()
          lblCredentialsType.Text = sqlreader("credentials_type").ToString()
          txtCredentialsCode.Text = sqlreader("credentials_code").ToString()
          txtIndustry.Text = sqlreader("industry").ToString()
          txtTechnicalTitle.Text = sqlreader("technical_title_name").ToString()
          lblTechnicalTitle.Text = sqlreader("technical_title").ToString()
          txtTechnicalTitleDate.Text = sqlreader("technical_title_date").ToString()
          txtAdministrativeDuties.Text = sqlreader("administrative_duties").ToString()
          txtDiploma.Text = sqlreader("diploma_name").ToString()
          lblDiploma.Text = sqlreader("diploma").ToString()
          txtIsDoctoralSupervisor.Text = sqlreader("is_doctoral_supervisor_name").ToString()
          lblIsDoctoralSupervisor.Text = sqlreader("is_doctoral_supervisor").ToString()
          txtPostdoctoral.Text = sqlreader("postdoctoral_name").ToString()
          lblPostdoctoral.Text = sqlreader("postdoctoral").ToString()
          txtFaxNumber.Text = sqlreader("fax_number").ToString()
          txtFinalDegree.Text = sqlreader("final_degree_name").ToString()
          lblFinalDegree.Text = sqlreader("final_degree").ToString()
          txtAwardDate.Text = sqlreader("award_date").ToString()
          txtAwardArea.Text = sqlreader("award_area_name").ToString()
          lblAwardArea.Text = sqlreader("award_area").ToString()
          txtAwardSchool.Text = sqlreader("award_school").ToString()
          txtOfficePhone.Text = sqlreader("office_phone").ToString()
          txtHomePhone.Text = sqlreader("home_phone").ToString()
          txtMobilePhone.Text = sqlreader("mobile_phone").ToString()
          txtEmail.Text = sqlreader("email").ToString()
          txtPersonalWebPage.Text = sqlreader("personal_webpage").ToString()
          ' Work unit is read from two stored columns, work_unit_name for the text box and
          ' work_unit for the label, rather than through a code_info lookup.
          txtWorkUnit.Text = sqlreader("work_unit_name").ToString()
          lblWorkUnit.Text = sqlreader("work_unit").ToString()
          txtDepartment.Text = sqlreader("department").ToString()
          txtAddress.Text = sqlreader("address").ToString()
          txtPostalCode.Text = sqlreader("postal_code").ToString()
          txtLanguage1.Text = sqlreader("language1").ToString()
          txtLanguage2.Text = sqlreader("language2").ToString()
          txtDegree1.Text = sqlreader("degree1_name").ToString()
          lblDegree1.Text = sqlreader("degree1").ToString()
          txtDegree2.Text = sqlreader("degree2_name").ToString()
          lblDegree2.Text = sqlreader("degree2").ToString()
          txtCode1.Text = sqlreader("code1").ToString()
          txtCode2.Text = sqlreader("code2").ToString()
          txtCode3.Text = sqlreader("code3").ToString()
          txtParttimeJob.Text = sqlreader("parttime_job").ToString()
          txtIntroduction.Text = sqlreader("introduction").ToString()
        End While
        ' The reader is closed here, before the Finally block closes the shared connection.
        sqlreader.Close()
      End If
    Catch ex As Exception
      alertMsg(ex.Message, "提示")
    Finally
      ' Runs on every path, including when OpenConn returned False. A load error is shown and
      ' leaves the fields as they were.
      DBHelper.CloseConn()
    End Try
  End Sub

  ''' <summary>
  ''' 执行编辑
  ''' </summary>
  Public Sub Edit() Implements IUserControl.Edit
    ' Controls are enabled first, then this control's slot in _UCStateTables is replaced with
    ' whatever EditClick returns for the current state.
    SetEnable(True)
    _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).EditClick()
  End Sub

  ''' <summary>
  ''' 执行取消
  ''' </summary>
  Public Sub Cancel() Implements IUserControl.Cancel
    ' Cancel throws away unsaved edits by reloading from the database. Save also calls it after a
    ' successful write, so the form goes back to read-only and shows the stored values, with
    ' display names looked up again through code_info.
    SetEnable(False)
    init()
  End Sub

  ''' <summary>
  ''' 验证必填项
  ''' </summary>
  Private Function Check()
    ' Declared without a return type, so the function returns Object holding a Boolean, which
    ' Save's AndAlso converts. Fields are checked in screen order, and the first failure shows its
    ' message, moves focus to that box and stops. Fields not listed here, such as pinyin name,
    ' fax, home phone, web page, department, postal code, languages, degrees, code1 to code3 and
    ' part-time job, are optional.
    Dim nameSimplified, nation, sex, birthday, credentialsType, credentialsCode, technicalTitle, technicalTitleDate, diploma, awardSchool, finalDegree, awardDate, isDoctoralSupervisor, awardArea, workUnit, email, mobilePhone, officePhone, address, industry, introduction As String
    nameSimplified = txtNameSimplified.Text
    ' For coded fields, only the display text box is checked, not the label holding the code.
    If IsEmpty(nameSimplified) Then
      alertMsg("姓名(简体) 不能为空", "提示")
      txtNameSimplified.Focus()
      Return False
    End If
    nation = txtNation.Text
    If IsEmpty(nation) Then
      alertMsg("民族 不能为空", "提示")
      txtNation.Focus()
      Return False
    End If
    sex = txtSex.Text
    If IsEmpty(sex) Then
      alertMsg("性别 不能为空", "提示")
      txtSex.Focus()
      Return False
    End If
    birthday = txtBirthday.Text
    If IsEmpty(birthday) Then
      alertMsg("出生日期 不能为空", "提示")
      txtBirthday.Focus()
      Return False
    ElseIf Not IsDate(birthday) Then
      alertMsg("出生日期 格式不正确 如：2015-01-01", "提示")
      txtBirthday.Focus()
      Return False
    End If
    credentialsType = txtCredentialsType.Text
    If IsEmpty(credentialsType) Then
      alertMsg("证件类型 不能为空", "提示")
      txtCredentialsType.Focus()
      Return False
    End If
    credentialsCode = txtCredentialsCode.Text
    If IsEmpty(credentialsCode) Then
      alertMsg("证件号码 不能为空", "提示")
      txtCredentialsCode.Focus()
      Return False
    ElseIf lblCredentialsType.Text.Equals("1") Then
      Dim msg As String = IDCardValidate(credentialsCode)
      If Not IsEmpty(msg) Then
        alertMsg(msg, "提示")
        txtCredentialsCode.Focus()
        Return False
      End If
    End If
    technicalTitle = txtTechnicalTitle.Text
    If IsEmpty(technicalTitle) Then
      alertMsg("技术职称 不能为空", "提示")
      txtTechnicalTitle.Focus()
      Return False
    End If
    technicalTitleDate = txtTechnicalTitleDate.Text
    If IsEmpty(technicalTitleDate) Then
      alertMsg("定职时间 不能为空", "提示")
      txtTechnicalTitleDate.Focus()
      Return False
    ElseIf Not IsDate(technicalTitleDate) Then
      alertMsg("定职时间 格式不正确 如：2015-01-01", "提示")
      txtTechnicalTitleDate.Focus()
      Return False
    End If
    diploma = txtDiploma.Text
    If IsEmpty(diploma) Then
      alertMsg("文化程度 不能为空", "提示")
      txtDiploma.Focus()
      Return False
    End If
    awardSchool = txtAwardSchool.Text
    If IsEmpty(awardSchool) Then
      alertMsg("毕业学校 不能为空", "提示")
      txtAwardSchool.Focus()
      Return False
    End If
    finalDegree = txtFinalDegree.Text
    If IsEmpty(finalDegree) Then
      alertMsg("最终学位 不能为空", "提示")
      txtFinalDegree.Focus()
      Return False
    End If
    awardDate = txtAwardDate.Text
    If IsEmpty(awardDate) Then
      alertMsg("授予时间 不能为空", "提示")
      txtAwardDate.Focus()
      Return False
    ElseIf Not IsDate(awardDate) Then
      alertMsg("授予时间 格式不正确 如：2015-01-01", "提示")
      txtAwardDate.Focus()
      Return False
    End If
    isDoctoralSupervisor = txtIsDoctoralSupervisor.Text
    If IsEmpty(isDoctoralSupervisor) Then
      alertMsg("是否博导 不能为空", "提示")
      txtIsDoctoralSupervisor.Focus()
      Return False
    End If
    awardArea = txtAwardArea.Text
    If IsEmpty(awardArea) Then
      alertMsg("授予国家及地区 不能为空", "提示")
      txtAwardArea.Focus()
      Return False
    End If
    workUnit = txtWorkUnit.Text
    If IsEmpty(workUnit) Then
      alertMsg("工作单位 不能为空", "提示")
      txtWorkUnit.Focus()
      Return False
    End If
    email = txtEmail.Text
    If IsEmpty(email) Then
      alertMsg("电子邮箱 不能为空", "提示")
      txtEmail.Focus()
      Return False
    ElseIf Not IsEmail(email) Then
      alertMsg("电子邮箱 格式不正确", "提示")
      txtEmail.Focus()
      Return False
    End If
    mobilePhone = txtMobilePhone.Text
    If IsEmpty(mobilePhone) Then
      alertMsg("手机号码 不能为空", "提示")
      txtMobilePhone.Focus()
      Return False
    End If
    officePhone = txtOfficePhone.Text
    If IsEmpty(officePhone) Then
      alertMsg("办公电话 不能为空", "提示")
      txtOfficePhone.Focus()
      Return False
    End If
    address = txtAddress.Text
    If IsEmpty(address) Then
      alertMsg("通讯地址 不能为空", "提示")
      txtAddress.Focus()
      Return False
    End If
    industry = txtIndustry.Text
    If IsEmpty(industry) Then
      alertMsg("从事专业 不能为空", "提示")
      txtIndustry.Focus()
      Return False
    End If
    introduction = txtIntroduction.Text
    If IsEmpty(introduction) Then
      alertMsg("申请人简介 不能为空", "提示")
      txtIntroduction.Focus()
      Return False
    End If
    ' Reached only when every required field passed.
    Return True
  End Function

  ''' <summary>
  ''' 保存数据
  ''' </summary>
  Public Function Save() As Boolean Implements IUserControl.Save
    ' InsertToWord reports its own errors and returns False on one, and the edits stay.
    If Check() AndAlso InsertToWord() Then
      ' Cancel runs only after both Check and InsertToWord return True. It reloads the saved row
      ' and locks the form again.
      Cancel()
      Return True
    Else
      Return False
    End If
  End Function

  ''' <summary>
  ''' 把页面数据设置到数据库及Word的书签和表格中
  ''' </summary>
  Private Function InsertToWord() As Boolean
    Try
      If (DBHelper.OpenConn()) Then
        '页面点击保存时，先将目前数据库中的此记录删除，再重新插入
        Dim delStr As String = "delete from pesonnel_info where doc_type=@docType and personnel_type=@personnelType"
        Dim delParamDoctype As New SQLiteParameter("@docType", g_docType)
        Dim delParamPersonType As New SQLiteParameter("@personnelType", "1")
        Dim delCommand As New SQLiteCommand(delStr, DBHelper.GetConn())
        delCommand.Parameters.Add(delParamDoctype)
        delCommand.Parameters.Add(delParamPersonType)
        ' The delete and the insert run as separate commands on the same open connection.
        delCommand.ExecuteNonQuery()
        '将页面数据插入到数据库中，同时要将数据设置到Word的书签中
        Dim sqlStr As String = "insert into pesonnel_info(ranking,name_simplified,name_phoneticize,nation,sex,birthday,credentials_type,credentials_code,industry,technical_title,technical_title_date,administrative_duties,diploma,is_doctoral_supervisor,postdoctoral,fax_number,final_degree,award_date,award_area,award_school,office_phone,home_phone,mobile_phone,email,personal_webpage,work_unit,work_unit_name,department,address,postal_code,language1,language2,degree1,degree2,code1,code2,code3,parttime_job,introduction,personnel_type,doc_type) VALUES (@ranking,@name_simplified,@name_phoneticize,@nation,@sex,@birthday,@credentials_type,@credentials_code,@industry,@technical_title,@technical_title_date,@administrative_duties,@diploma,@is_doctoral_supervisor,@postdoctoral,@fax_number,@final_degree,@award_date,@award_area,@award_school,@office_phone,@home_phone,@mobile_phone,@email,@personal_webpage,@work_unit,@work_unit_name,@department,@address,@postal_code,@language1,@language2,@degree1,@degree2,@code1,@code2,@code3,@parttime_job,@introduction,@personnel_type,@doc_type)"

        Dim command As New SQLiteCommand(sqlStr, DBHelper.GetConn())
        ' Parameter names match the placeholders in sqlStr one for one. Renaming a column means
        ' changing both the column list and the matching parameter.
        command.Parameters.Add(New SQLiteParameter("@ranking", 1))
        command.Parameters.Add(New SQLiteParameter("@name_simplified", txtNameSimplified.Text))
        command.Parameters.Add(New SQLiteParameter("@name_phoneticize", txtNamePhoneticize.Text))
        ' Coded fields take their value from the label, not the text box. For example, if the
        ' nation box shows a name and its label holds that name's code, only the code is stored,
        ' and init turns it back into the name on reload.
        command.Parameters.Add(New SQLiteParameter("@nation", lblNation.Text))
        command.Parameters.Add(New SQLiteParameter("@sex", lblSex.Text))
        command.Parameters.Add(New SQLiteParameter("@birthday", txtBirthday.Text))
        command.Parameters.Add(New SQLiteParameter("@credentials_type", lblCredentialsType.Text))
        command.Parameters.Add(New SQLiteParameter("@credentials_code", txtCredentialsCode.Text))
        command.Parameters.Add(New SQLiteParameter("@industry", txtIndustry.Text))
        command.Parameters.Add(New SQLiteParameter("@technical_title", lblTechnicalTitle.Text))
        command.Parameters.Add(New SQLiteParameter("@technical_title_date", txtTechnicalTitleDate.Text))
        command.Parameters.Add(New SQLiteParameter("@administrative_duties", txtAdministrativeDuties.Text))
        command.Parameters.Add(New SQLiteParameter("@diploma", lblDiploma.Text))
        command.Parameters.Add(New SQLiteParameter("@is_doctoral_supervisor", lblIsDoctoralSupervisor.Text))
        command.Parameters.Add(New SQLiteParameter("@postdoctoral", lblPostdoctoral.Text))
        command.Parameters.Add(New SQLiteParameter("@fax_number", txtFaxNumber.Text))
        command.Parameters.Add(New SQLiteParameter("@final_degree", lblFinalDegree.Text))
        command.Parameters.Add(New SQLiteParameter("@award_date", txtAwardDate.Text))
        command.Parameters.Add(New SQLiteParameter("@award_area", lblAwardArea.Text))
        command.Parameters.Add(New SQLiteParameter("@award_school", txtAwardSchool.Text))
        command.Parameters.Add(New SQLiteParameter("@office_phone", txtOfficePhone.Text))
        command.Parameters.Add(New SQLiteParameter("@home_phone", txtHomePhone.Text))
        command.Parameters.Add(New SQLiteParameter("@mobile_phone", txtMobilePhone.Text))
        command.Parameters.Add(New SQLiteParameter("@email", txtEmail.Text))
        command.Parameters.Add(New SQLiteParameter("@personal_webpage", txtPersonalWebPage.Text))
        command.Parameters.Add(New SQLiteParameter("@work_unit", lblWorkUnit.Text))
        ' Work unit is stored as both the label's code and the text box's name, which is why init
        ' can read it back without a code_info lookup.
        command.Parameters.Add(New SQLiteParameter("@work_unit_name", txtWorkUnit.Text))
        command.Parameters.Add(New SQLiteParameter("@department", txtDepartment.Text))
        command.Parameters.Add(New SQLiteParameter("@address", txtAddress.Text))
        command.Parameters.Add(New SQLiteParameter("@postal_code", txtPostalCode.Text))
        command.Parameters.Add(New SQLiteParameter("@language1", txtLanguage1.Text))
        command.Parameters.Add(New SQLiteParameter("@language2", txtLanguage2.Text))
        command.Parameters.Add(New SQLiteParameter("@degree1", lblDegree1.Text))
        command.Parameters.Add(New SQLiteParameter("@degree2", lblDegree2.Text))
        command.Parameters.Add(New SQLiteParameter("@code1", txtCode1.Text))
        command.Parameters.Add(New SQLiteParameter("@code2", txtCode2.Text))
        command.Parameters.Add(New SQLiteParameter("@code3", txtCode3.Text))
        command.Parameters.Add(New SQLiteParameter("@parttime_job", txtParttimeJob.Text))
        command.Parameters.Add(New SQLiteParameter("@introduction", txtIntroduction.Text))
        command.Parameters.Add(New SQLiteParameter("@personnel_type", "1"))
        ' personnel_type and doc_type must match the delete and select filters so this row is the
        ' one init loads.
        command.Parameters.Add(New SQLiteParameter("@doc_type", g_docType))
        ' The database row is written before anything goes to Word. If a Word call below throws,
        ' the new row is already stored, and the Catch block returns False.
        command.ExecuteNonQuery()

        '将页面数据设置到Word中的书签里
        InputDocByBookmark("被推荐者", txtNameSimplified.Text)
        g_candidate.Text = txtNameSimplified.Text
        InputDocByBookmark("所在单位", txtWorkUnit.Text)
        InputDocByBookmark("所在院系", txtDepartment.Text)
        '将页面数据设置到Word中的表格中
        table.Cell(2, 2).Range.Text = txtNameSimplified.Text '姓名（简）
        table.Cell(2, 4).Range.Text = txtSex.Text '性别
        table.Cell(2, 6).Range.Text = txtNation.Text '民族
        table.Cell(2, 8).Range.Text = txtBirthday.Text '出生年月
        table.Cell(3, 2).Range.Text = txtCredentialsType.Text '身份证件
        table.Cell(3, 4).Range.Text = txtCredentialsCode.Text '证件号码
        table.Cell(5, 1).Range.Text = txtTechnicalTitle.Text '专业技术职务
        table.Cell(5, 2).Range.Text = txtTechnicalTitleDate.Text '获得时间
        table.Cell(5, 3).Range.Text = txtAdministrativeDuties.Text '行政职务
        table.Cell(5, 4).Range.Text = txtOfficePhone.Text '单位电话
        table.Cell(6, 2).Range.Text = txtDiploma.Text '文化程度
        table.Cell(6, 4).Range.Text = txtAwardSchool.Text '毕业学校
        table.Cell(7, 2).Range.Text = txtFinalDegree.Text '最终学位
        table.Cell(7, 4).Range.Text = txtAwardArea.Text '授予国家及地区
        table.Cell(7, 6).Range.Text = txtAwardDate.Text '授予时间
        table.Cell(8, 2).Range.Text = txtIndustry.Text '从事专业
        ' Rows 8 and 9 hold the two foreign languages, each with its language in column 5 and its
        ' level in column 7.
        table.Cell(8, 5).Range.Text = txtLanguage1.Text '外语语种
        table.Cell(8, 7).Range.Text = txtDegree1.Text '外语水平
        table.Cell(9, 5).Range.Text = txtLanguage2.Text '外语语种
        table.Cell(9, 7).Range.Text = txtDegree2.Text '外语水平
        table.Cell(10, 2).Range.Text = txtEmail.Text '电子邮箱
        table.Cell(11, 2).Range.Text = txtParttimeJob.Text '在研项目
        table.Cell(15, 1).Range.Text = txtIntroduction.Text '申请人简介
      End If
    Catch ex As Exception
      alertMsg(ex.Message, "提示")
      ' Any exception during the delete, insert or Word writes ends up here. Save then skips
      ' Cancel, so the user's edits stay on screen.
      Return False
    Finally
      DBHelper.CloseConn()
    End Try
    ' Also reached when OpenConn returns False. In that case nothing was written, but True is
    ' still returned and Save goes on to Cancel.
    Return True
  End Function

  ''' <summary>
  ''' 把页面上所有控件设置是否可编辑
  ''' </summary>
  Private Sub SetEnable(ByVal enbale As Boolean)
    ' Enabling or disabling is passed down through TableLayoutPanel1, the container the form's
    ' input controls are enabled through.
    SetCtrlEnabled(TableLayoutPanel1, enbale)
  End Sub

  ''' <summary>
  ''' 无行数据，返回0
  ''' </summary>
  Public Function GetRowsCount() As Integer Implements IUserControl.GetRowsCount
    ' The caller always gets 0 from this control.
    Return 0
  End Function

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtNameSimplified_GotFocus(sender As Object, e As EventArgs) Handles txtNameSimplified.GotFocus
    ' Free-text fields pass Nothing to SetSelectedCtrl, so there is no text box or label target.
    ' Coded fields pass their box and label instead.
    SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
    g_lblHint.Text = "人员姓名，必填。"
  End Sub

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtNamePhoneticize_GotFocus(sender As Object, e As EventArgs) Handles txtNamePhoneticize.GotFocus
    SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
    g_lblHint.Text = "人员拼音姓名。"
  End Sub

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtNation_GotFocus(sender As Object, e As EventArgs) Handles txtNation.GotFocus
    ' SetSelectedCtrl is handed the nation text box with the label holding its code, the same pair
    ' that init fills and InsertToWord reads.
    SetSelectedCtrl(sender, lblNation, False, g_tvCode)
    g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
    ' sender is converted to TextBoxEx without a check, so this handler assumes it is attached
    ' only to a TextBoxEx.
    Dim txtBox As TextBoxEx = sender
    Dim tag As String = txtBox.Tag
    ' The box's Tag string is the first argument to getNode, together with the shared g_tvCode
    ' tree.
    getNode(tag, g_tvCode, Nothing, False, True)
  End Sub

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtSex_GotFocus(sender As Object, e As EventArgs) Handles txtSex.GotFocus
    ' Same pattern as nation: the sex box and its code label are passed together, then the box's
    ' Tag goes to getNode.
    SetSelectedCtrl(sender, lblSex, False, g_tvCode)
    g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
    Dim txtBox As TextBoxEx = sender
    Dim tag As String = txtBox.Tag
    getNode(tag, g_tvCode, Nothing, False, True)
  End Sub

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtBirthday_GotFocus(sender As Object, e As EventArgs) Handles txtBirthday.GotFocus
    SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
    ' This hint matches the date format that Check's message for birthday asks for.
    g_lblHint.Text = "按""年月日（YYYY-MM-DD）""格式填写，如果不清楚具体日期，请将""日（DD）""填写为""01""。"
  End Sub

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtCredentialsType_GotFocus(sender As Object, e As EventArgs) Handles txtCredentialsType.GotFocus
    ' The code stored in lblCredentialsType decides in Check whether the number is run through
    ' IDCardValidate.
    SetSelectedCtrl(sender, lblCredentialsType, False, g_tvCode)
    g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
    Dim txtBox As TextBoxEx = sender
    Dim tag As String = txtBox.Tag
    getNode(tag, g_tvCode, Nothing, False, True)
  End Sub

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtCredentialsCode_GotFocus(sender As Object, e As EventArgs) Handles txtCredentialsCode.GotFocus
    SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
    ' The hint is "证件号码，" followed by the string returned by GetByteX(30).
    g_lblHint.Text = "证件号码，" + GetByteX(30)
  End Sub

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtIndustry_GotFocus(sender As Object, e As EventArgs) Handles txtIndustry.GotFocus
    SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
    g_lblHint.Text = "从事专业。"
  End Sub

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtTechnicalTitle_GotFocus(sender As Object, e As EventArgs) Handles txtTechnicalTitle.GotFocus
    ' Technical title follows the coded-field pattern: its text box and lblTechnicalTitle are
    ' passed together, and the box's Tag goes to getNode.
    SetSelectedCtrl(sender, lblTechnicalTitle, False, g_tvCode)
    g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
    Dim txtBox As TextBoxEx = sender
    Dim tag As String = txtBox.Tag
    getNode(tag, g_tvCode, Nothing, False, True)
  End Sub

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtTechnicalTitleDate_GotFocus(sender As Object, e As EventArgs) Handles txtTechnicalTitleDate.GotFocus
    SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
    ' Technical title date has no code list, so the selection target is cleared before the
    ' date-format hint is shown.
    g_lblHint.Text = "按""年月日（YYYY-MM-DD）""格式填写，如果不清楚具体日期，请将""日（DD）""填写为""01""。"
  End Sub

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtAdministrativeDuties_GotFocus(sender As Object, e As EventArgs) Handles txtAdministrativeDuties.GotFocus
    SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
    ' Administrative duties is optional in Check. The whole hint comes from GetCharX(50).
    g_lblHint.Text = GetCharX(50)
  End Sub

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtDiploma_GotFocus(sender As Object, e As EventArgs) Handles txtDiploma.GotFocus
    ' Diploma is coded, and its lblDiploma value is what InsertToWord stores as @diploma.
    SetSelectedCtrl(sender, lblDiploma, False, g_tvCode)
    g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
    Dim txtBox As TextBoxEx = sender
    Dim tag As String = txtBox.Tag
    getNode(tag, g_tvCode, Nothing, False, True)
  End Sub

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtIsDoctoralSupervisor_GotFocus(sender As Object, e As EventArgs) Handles txtIsDoctoralSupervisor.GotFocus
    ' The doctoral supervisor code in lblIsDoctoralSupervisor is stored, and its display name is
    ' looked up under the 'yesOrNo' tag when loaded.
    SetSelectedCtrl(sender, lblIsDoctoralSupervisor, False, g_tvCode)
    g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
    Dim txtBox As TextBoxEx = sender
    Dim tag As String = txtBox.Tag
    getNode(tag, g_tvCode, Nothing, False, True)
  End Sub

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtPostdoctoral_GotFocus(sender As Object, e As EventArgs) Handles txtPostdoctoral.GotFocus
    ' Postdoctoral is coded but optional. Its code goes to @postdoctoral, and init looks up its
    ' name under the 'postdoctor' tag.
    SetSelectedCtrl(sender, lblPostdoctoral, False, g_tvCode)
    g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
    Dim txtBox As TextBoxEx = sender
    Dim tag As String = txtBox.Tag
    getNode(tag, g_tvCode, Nothing, False, True)
  End Sub

  ''' <summary>
  ''' 文本框获取焦点时显示提示信息
  ''' </summary>
  Private Sub txtFaxNumber_GotFocus(sender As Object, e As EventArgs) Handles txtFaxNumber.GotFocus
    SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
    ' Fax has no code list, so like the other free-text fields it clears the selection target. The
    ' whole hint comes from GetByteX(30).
    g_lblHint.Text = GetByteX(30)
  End Sub

End Class

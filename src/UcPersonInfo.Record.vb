' A form that shows and edits one personnel record: the row in pesonnel_info with personnel_type
' "1" for the current g_docType. The bookmark constructor binds two document tables and calls
' init, which loads the row. Coded fields come in pairs: a txt box holds the readable name and a
' lbl holds the raw code. Edit unlocks the controls. Save runs Check and then InsertToWord, which
' replaces the database row and writes the values and participant counts into the tables and
' bookmarks. Cancel, also used after a successful save, locks the controls and reloads the row.
Partial Public Class UcPersonInfo
    Inherits System.Windows.Forms.UserControl
    Implements IUserControl

    ''' <summary>
    ''' Runs only the designer setup. It leaves table and table2 unset and loads no data, so only
    ''' the bookmark overload connects the control to the document and fills it.
    ''' </summary>
    Public Sub New()

        ' 该调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
    End Sub

    ''' <summary>
    ''' bookMark picks which document table receives the per-person cells in InsertToWord. The order
    ''' matters: the tables must be bound and the controls created before init writes into them.
    ''' </summary>
    Public Sub New(ByRef bookMark As String)

        ' 该调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        table = (New BookMarksRange(bookMark, Nothing)).Table
        ' table2 always comes from the fixed bookmark, whatever bookMark is. It receives the
        ' participant-count row, this person's summary row and the introduction.
        table2 = (New BookMarksRange("参加人员表", Nothing)).Table
        ' init has to run after InitializeComponent because it assigns Text on the
        ' designer-created boxes and labels.
        Call init()
        Me.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Loads the record by selecting every pesonnel_info row that matches g_docType and
    ''' personnel_type "1", then copying its columns into the controls. If several rows match, the
    ''' last one read wins. If none match, the controls keep the text they already had, which
    ''' matters when Cancel calls this after an edit.
    ''' </summary>
    Private Sub init()
        ' Every exception is caught and dropped, so a failed load shows no message and can leave
        ' the fields partly filled. Finally closes the connection whether or not OpenConn
        ' succeeded.
        Try
            If DBHelper.OpenConn Then
                ' Each coded column is joined to code_info through a correlated subquery on code
                ' plus a tag, which produces a *_name column. When no code_info row matches, the
                ' subquery yields NULL, and ToString on that DBNull gives an empty box. degree1
                ' and degree2 both look up the tag 'degree1'. work_unit_name is a stored column,
                ' not a lookup.
                Dim sql = "SELECT *, ( SELECT c.name FROM code_info c WHERE c.code = nation AND c.tag = 'nation' ) AS nation_name, ( SELECT c.name FROM code_info c WHERE c.code = sex AND c.tag = 'sex' ) AS sex_name, ( SELECT c.name FROM code_info c WHERE c.code = credentials_type AND c.tag = 'credentialsType' ) AS credentials_type_name, ( SELECT c.name FROM code_info c WHERE c.code = technical_title AND c.tag = 'technicalTitle' ) AS technical_title_name, ( SELECT c.name FROM code_info c WHERE c.code = diploma AND c.tag = 'degreeOfEducation' ) AS diploma_name, ( SELECT c.name FROM code_info c WHERE c.code = is_doctoral_supervisor AND c.tag = 'yesOrNo' ) AS is_doctoral_supervisor_name, ( SELECT c.name FROM code_info c WHERE c.code = postdoctoral AND c.tag = 'postdoctor' ) AS postdoctoral_name, ( SELECT c.name FROM code_info c WHERE c.code = final_degree AND c.tag = 'degree' ) AS final_degree_name, ( SELECT c.name FROM code_info c WHERE c.code = award_area AND c.tag = 'country3' ) AS award_area_name, ( SELECT c.name FROM code_info c WHERE c.code = degree1 AND c.tag = 'degree1' ) AS degree1_name, ( SELECT c.name FROM code_info c WHERE c.code = degree2 AND c.tag = 'degree1' ) AS degree2_name FROM pesonnel_info where doc_type=@docType and personnel_type=@personnelType"
                Dim paramDocType = New SQLite.SQLiteParameter("@docType", g_docType)
                ' The personnel type is passed as the string "1". The delete and insert in
                ' InsertToWord use the same literal, so this load reads back exactly the row that
                ' Save writes.
                Dim paramPersonType = New SQLite.SQLiteParameter("@personnelType", "1")
                Dim cmd As New SQLite.SQLiteCommand(sql, DBHelper.GetConn)
                cmd.Parameters.Add(paramDocType)
                cmd.Parameters.Add(paramPersonType)
                Dim reader As SQLite.SQLiteDataReader = cmd.ExecuteReader()
                Do While reader.Read
                    txtNameSimplified.Text = reader("name_simplified").ToString
                    txtNamePhoneticize.Text = reader("name_phoneticize").ToString
                    ' Pattern for each coded field: the txt box gets the looked-up name for
                    ' display and the Word tables, and the matching lbl keeps the raw code that
                    ' InsertToWord stores back. For example, nation code 01 with a code_info name
                    ' puts the name in txtNation and "01" in lblNation.
                    txtNation.Text = reader("nation_name").ToString
                    lblNation.Text = reader("nation").ToString
                    txtSex.Text = reader("sex_name").ToString
                    lblSex.Text = reader("sex").ToString
                    txtBirthday.Text = reader("birthday").ToString
                    txtCredentialsType.Text = reader("credentials_type_name").ToString
                    lblCredentialsType.Text = reader("credentials_type").ToString
                    txtCredentialsCode.Text = reader("credentials_code").ToString
                    txtIndustry.Text = reader("industry").ToString
                    txtTechnicalTitle.Text = reader("technical_title_name").ToString
                    lblTechnicalTitle.Text = reader("technical_title").ToString
                    txtTechnicalTitleDate.Text = reader("technical_title_date").ToString
                    txtAdministrativeDuties.Text = reader("administrative_duties").ToString
                    txtDiploma.Text = reader("diploma_name").ToString
                    lblDiploma.Text = reader("diploma").ToString
                    txtIsDoctoralSupervisor.Text = reader("is_doctoral_supervisor_name").ToString
                    lblIsDoctoralSupervisor.Text = reader("is_doctoral_supervisor").ToString
                    txtPostdoctoral.Text = reader("postdoctoral_name").ToString
                    lblPostdoctoral.Text = reader("postdoctoral").ToString
                    txtFaxNumber.Text = reader("fax_number").ToString
                    txtFinalDegree.Text = reader("final_degree_name").ToString
                    lblFinalDegree.Text = reader("final_degree").ToString
                    txtAwardDate.Text = reader("award_date").ToString
                    txtAwardArea.Text = reader("award_area_name").ToString
                    lblAwardArea.Text = reader("award_area").ToString
                    txtAwardSchool.Text = reader("award_school").ToString
                    txtOfficePhone.Text = reader("office_phone").ToString
                    txtHomePhone.Text = reader("home_phone").ToString
                    txtMobilePhone.Text = reader("mobile_phone").ToString
                    txtEmail.Text = reader("email").ToString
                    txtPersonalWebPage.Text = reader("personal_webpage").ToString
                    ' Work unit is the only pair loaded from two stored columns, work_unit_name
                    ' and work_unit, and InsertToWord saves both.
                    txtWorkUnit.Text = reader("work_unit_name").ToString
                    lblWorkUnit.Text = reader("work_unit").ToString
                    txtDepartment.Text = reader("department").ToString
                    txtAddress.Text = reader("address").ToString
                    txtPostalCode.Text = reader("postal_code").ToString
                    txtLanguage1.Text = reader("language1").ToString
                    txtLanguage2.Text = reader("language2").ToString
                    txtDegree1.Text = reader("degree1_name").ToString
                    lblDegree1.Text = reader("degree1").ToString
                    txtDegree2.Text = reader("degree2_name").ToString
                    lblDegree2.Text = reader("degree2").ToString
                    txtCode1.Text = reader("code1").ToString
                    txtCode2.Text = reader("code2").ToString
                    txtCode3.Text = reader("code3").ToString
                    txtDivide.Text = reader("divide").ToString
                    txtTaskTime.Text = reader("task_time").ToString
                    txtParttimeJob.Text = reader("parttime_job").ToString
                    txtIntroduction.Text = reader("introduction").ToString
                Loop
                ' The reader is closed here, before Finally closes the connection. An exception
                ' thrown inside the loop skips this line.
                reader.Close()
            End If
        Catch ex As Exception
        Finally
            DBHelper.CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Unlocks the input controls, then moves this control's entry in _UCStateTables, at
    ''' _CurrentUCIndex, to the state that its EditClick returns.
    ''' </summary>
    Public Sub Edit() Implements IUserControl.Edit
        SetEnable(True)
        _UCStateTables(_CurrentUCIndex) = _UCStateTables(_CurrentUCIndex).EditClick
    End Sub

    ''' <summary>
    ''' Locks the controls and reloads from the database, which drops any unsaved typing. Save calls
    ''' this after a successful write, so the boxes then show the values as stored, with names
    ''' re-resolved through code_info.
    ''' </summary>
    Public Sub Cancel() Implements IUserControl.Cancel
        SetEnable(False)
        Call init()
    End Sub

    ''' <summary>
    ''' Checks the required fields in a fixed order and stops at the first failure: it shows a
    ''' message, focuses that box and returns False. For example, with a name but an empty nation it
    ''' reports nation and never looks at sex. Fields such as the phonetic name, fax, home phone and
    ''' languages are not checked. No return type is declared, so the result is an Object holding a
    ''' Boolean.
    ''' </summary>
    Private Function Check()
        Dim nameSimplified = txtNameSimplified.Text
        If IsEmpty(nameSimplified) Then
            alertMsg("姓名(简体) 不能为空", "提示")
            txtNameSimplified.Focus()
            Return False
        End If
        Dim nation = txtNation.Text
        If IsEmpty(nation) Then
            alertMsg("民族 不能为空", "提示")
            txtNation.Focus()
            Return False
        End If
        Dim sex = txtSex.Text
        If IsEmpty(sex) Then
            alertMsg("性别 不能为空", "提示")
            txtSex.Focus()
            Return False
        End If
        Dim birthday = txtBirthday.Text
        If IsEmpty(birthday) Then
            alertMsg("出生日期 不能为空", "提示")
            txtBirthday.Focus()
            Return False
        End If
        ' VB's IsDate accepts any string it can parse as a date, so forms other than the
        ' 2017-01-01 pattern in the message also pass.
        If Not IsDate(birthday) Then
            alertMsg("出生日期 格式不正确 如：2017-01-01", "提示")
            txtBirthday.Focus()
            Return False
        End If
        Dim credentialsType = txtCredentialsType.Text
        If IsEmpty(credentialsType) Then
            alertMsg("证件类型 不能为空", "提示")
            txtCredentialsType.Focus()
            Return False
        End If
        Dim credentialsCode = txtCredentialsCode.Text
        If IsEmpty(credentialsCode) Then
            alertMsg("证件号码 不能为空", "提示")
            txtCredentialsCode.Focus()
            Return False
        End If

        ' The identity-number check depends on the credentials-type code in lblCredentialsType,
        ' not the displayed name. It runs only when that code is "1". IDCardValidate returns an
        ' error text, and a non-empty text counts as a failure and is shown as it is.
        If lblCredentialsType.Text.Equals("1") Then
            Dim v = IDCardValidate(credentialsCode)
            If Not IsEmpty(v) Then
                alertMsg(v, "提示")
                txtCredentialsCode.Focus()
                Return False
            End If
        End If
        Dim technicalTitle = txtTechnicalTitle.Text
        If IsEmpty(technicalTitle) Then
            alertMsg("技术职称 不能为空", "提示")
            txtTechnicalTitle.Focus()
            Return False
        End If
        Dim technicalTitleDate = txtTechnicalTitleDate.Text
        If IsEmpty(technicalTitleDate) Then
            alertMsg("定职时间 不能为空", "提示")
            txtTechnicalTitleDate.Focus()
            Return False
        End If
        If Not IsDate(technicalTitleDate) Then
            alertMsg("定职时间 格式不正确 如：2017-01-01", "提示")
            txtTechnicalTitleDate.Focus()
            Return False
        End If

        Dim diploma = txtDiploma.Text
        If IsEmpty(diploma) Then
            alertMsg("文化程度 不能为空", "提示")
            txtDiploma.Focus()
            Return False
        End If
        Dim awardSchool = txtAwardSchool.Text
        If IsEmpty(awardSchool) Then
            alertMsg("毕业学校 不能为空", "提示")
            txtAwardSchool.Focus()
            Return False
        End If
        Dim finalDegree = txtFinalDegree.Text
        If IsEmpty(finalDegree) Then
            alertMsg("最终学位 不能为空", "提示")
            txtFinalDegree.Focus()
            Return False
        End If
        Dim awardDate = txtAwardDate.Text
        If IsEmpty(awardDate) Then
            alertMsg("授予时间 不能为空", "提示")
            txtAwardDate.Focus()
            Return False
        End If
        If Not IsDate(awardDate) Then
            alertMsg("授予时间 格式不正确 如：2017-01-01", "提示")
            txtAwardDate.Focus()
            Return False
        End If
        Dim isDoctoralSupervisor = txtIsDoctoralSupervisor.Text
        If IsEmpty(isDoctoralSupervisor) Then
            alertMsg("是否博导 不能为空", "提示")
            txtIsDoctoralSupervisor.Focus()
            Return False
        End If
        Dim awardArea = txtAwardArea.Text
        If IsEmpty(awardArea) Then
            alertMsg("授予国家及地区 不能为空", "提示")
            txtAwardArea.Focus()
            Return False
        End If
        Dim workUnit = txtWorkUnit.Text
        If IsEmpty(workUnit) Then
            alertMsg("工作单位 不能为空", "提示")
            txtWorkUnit.Focus()
            Return False
        End If
        Dim email = txtEmail.Text
        If IsEmpty(email) Then
            alertMsg("电子邮箱 不能为空", "提示")
            txtEmail.Focus()
            Return False
        End If
        ' The address goes to IsEmail only after the empty check, so an empty address gets the
        ' "cannot be empty" message instead of the format message.
        If Not IsEmail(email) Then
            alertMsg("电子邮箱 格式不正确", "提示")
            txtEmail.Focus()
            Return False
        End If
        Dim mobilePhone = txtMobilePhone.Text
        If IsEmpty(mobilePhone) Then
            alertMsg("手机号码 不能为空", "提示")
            txtMobilePhone.Focus()
            Return False
        End If
        Dim officePhone = txtOfficePhone.Text
        If IsEmpty(officePhone) Then
            alertMsg("办公电话 不能为空", "提示")
            txtOfficePhone.Focus()
            Return False
        End If
        Dim address = txtAddress.Text
        If IsEmpty(address) Then
            alertMsg("通讯地址 不能为空", "提示")
            txtAddress.Focus()
            Return False
        End If
        Dim industry = txtIndustry.Text
        If IsEmpty(industry) Then
            alertMsg("从事专业 不能为空", "提示")
            txtIndustry.Focus()
            Return False
        End If
        Dim divide = txtDivide.Text
        If IsEmpty(divide) Then
            alertMsg("课题中的分工 不能为空", "提示")
            txtDivide.Focus()
            Return False
        End If
        Dim taskTime = txtTaskTime.Text
        If IsEmpty(taskTime) Then
            alertMsg("投入工时（月/年） 不能为空", "提示")
            txtTaskTime.Focus()
            Return False
        End If
        Dim introduction = txtIntroduction.Text
        If IsEmpty(introduction) Then
            alertMsg("申请人简介 不能为空", "提示")
            txtIntroduction.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns True when Check passes and InsertToWord succeeds. InsertToWord shows its own errors
    ''' and returns False on one, and the edits stay.
    ''' </summary>
    Public Function Save() As Boolean Implements IUserControl.Save
        If Check() AndAlso InsertToWord() Then
            ' AndAlso short-circuits, so InsertToWord runs only after Check returns True. Cancel
            ' then locks the form and reloads the row just written.
            Cancel()
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes this doc type's personnel_type "1" row, inserts a new row from the controls, then
    ''' writes the counts and the form values into the bookmarks and the two tables. Any exception
    ''' ends the whole sequence at the Catch, so the tables may be only partly written when it
    ''' returns False.
    ''' </summary>
    Private Function InsertToWord() As Boolean
        Try
            If DBHelper.OpenConn Then
                Dim sql = "delete from pesonnel_info where doc_type=@docType and personnel_type=@personnelType"
                Dim paramDocType = New SQLite.SQLiteParameter("@docType", g_docType)
                Dim paramPersonType = New SQLite.SQLiteParameter("@personnelType", "1")
                Dim cmd As New SQLite.SQLiteCommand(sql, DBHelper.GetConn)
                cmd.Parameters.Add(paramDocType)
                cmd.Parameters.Add(paramPersonType)
                cmd.ExecuteNonQuery()
                ' Coded columns get lbl codes and readable columns get txt text. Ranking is always
                ' 1, and personnel_type and doc_type use the same values as the delete, so init
                ' finds this row.
                sql = "insert into pesonnel_info(ranking,name_simplified,name_phoneticize,nation,sex,birthday,credentials_type,credentials_code,industry,technical_title,technical_title_date,administrative_duties,diploma,is_doctoral_supervisor,postdoctoral,fax_number,final_degree,award_date,award_area,award_school,office_phone,home_phone,mobile_phone,email,personal_webpage,work_unit,work_unit_name,department,address,postal_code,language1,language2,degree1,degree2,code1,code2,code3,divide,task_time,parttime_job,introduction,personnel_type,doc_type) VALUES (@ranking,@name_simplified,@name_phoneticize,@nation,@sex,@birthday,@credentials_type,@credentials_code,@industry,@technical_title,@technical_title_date,@administrative_duties,@diploma,@is_doctoral_supervisor,@postdoctoral,@fax_number,@final_degree,@award_date,@award_area,@award_school,@office_phone,@home_phone,@mobile_phone,@email,@personal_webpage,@work_unit,@work_unit_name,@department,@address,@postal_code,@language1,@language2,@degree1,@degree2,@code1,@code2,@code3,@divide,@task_time,@parttime_job,@introduction,@personnel_type,@doc_type)"
                cmd = New SQLite.SQLiteCommand(sql, DBHelper.GetConn)
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@ranking", 1))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@name_simplified", txtNameSimplified.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@name_phoneticize", txtNamePhoneticize.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@nation", lblNation.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@sex", lblSex.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@birthday", txtBirthday.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@credentials_type", lblCredentialsType.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@credentials_code", txtCredentialsCode.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@industry", txtIndustry.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@technical_title", lblTechnicalTitle.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@technical_title_date", txtTechnicalTitleDate.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@administrative_duties", txtAdministrativeDuties.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@diploma", lblDiploma.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@is_doctoral_supervisor", lblIsDoctoralSupervisor.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@postdoctoral", lblPostdoctoral.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@fax_number", txtFaxNumber.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@final_degree", lblFinalDegree.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@award_date", txtAwardDate.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@award_area", lblAwardArea.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@award_school", txtAwardSchool.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@office_phone", txtOfficePhone.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@home_phone", txtHomePhone.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@mobile_phone", txtMobilePhone.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@email", txtEmail.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@personal_webpage", txtPersonalWebPage.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@work_unit", lblWorkUnit.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@work_unit_name", txtWorkUnit.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@department", txtDepartment.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@address", txtAddress.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@postal_code", txtPostalCode.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@language1", txtLanguage1.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@language2", txtLanguage2.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@degree1", lblDegree1.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@degree2", lblDegree2.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@code1", txtCode1.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@code2", txtCode2.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@code3", txtCode3.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@divide", txtDivide.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@task_time", txtTaskTime.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@parttime_job", txtParttimeJob.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@introduction", txtIntroduction.Text))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@personnel_type", "1"))
                cmd.Parameters.Add(New SQLite.SQLiteParameter("@doc_type", g_docType))
                cmd.ExecuteNonQuery()

                ' Returns a single row of seven counts over this doc type's rows whose
                ' personnel_type is not "3", which includes the type "1" row just inserted. cnt1
                ' is the total, cnt2 to cnt6 count the five listed technical_title codes, and cnt7
                ' counts the rest. A NULL technical_title fails NOT IN, so it counts in cnt1 only.
                ' Example: rows with titles 011, 011 and 999 give cnt1=3, cnt2=2 and cnt7=1.
                sql = "SELECT ( SELECT COUNT(*) FROM pesonnel_info WHERE personnel_type != @personnelType AND doc_type = @docType ) AS cnt1 , ( SELECT COUNT(*) FROM pesonnel_info WHERE technical_title = '011' AND personnel_type != @personnelType AND doc_type = @docType ) AS cnt2, ( SELECT COUNT(*) FROM pesonnel_info WHERE technical_title = '012' AND personnel_type != @personnelType AND doc_type = @docType ) AS cnt3, ( SELECT COUNT(*) FROM pesonnel_info WHERE technical_title = '013' AND personnel_type != @personnelType AND doc_type = @docType ) AS cnt4, ( SELECT COUNT(*) FROM pesonnel_info WHERE technical_title = '274' AND personnel_type != @personnelType AND doc_type = @docType ) AS cnt5, ( SELECT COUNT(*) FROM pesonnel_info WHERE technical_title = '275' AND personnel_type != @personnelType AND doc_type = @docType ) AS cnt6, ( SELECT COUNT(*) FROM pesonnel_info WHERE technical_title NOT IN ( '011', '012', '013', '274', '275' ) AND personnel_type != @personnelType AND doc_type = @docType ) AS cnt7"
                paramDocType = New SQLite.SQLiteParameter("@docType", g_docType)
                paramPersonType = New SQLite.SQLiteParameter("@personnelType", "3")
                cmd = New SQLite.SQLiteCommand(sql, DBHelper.GetConn)
                cmd.Parameters.Add(paramDocType)
                cmd.Parameters.Add(paramPersonType)
                Dim reader As SQLite.SQLiteDataReader = cmd.ExecuteReader()
                Do While reader.Read
                    ' The aggregate always returns exactly one row, so this loop body runs once
                    ' and fills columns 1 to 7 of row 16.
                    table2.Cell(16, 1).Range.Text = reader("cnt1").ToString
                    table2.Cell(16, 2).Range.Text = reader("cnt2").ToString
                    table2.Cell(16, 3).Range.Text = reader("cnt3").ToString
                    table2.Cell(16, 4).Range.Text = reader("cnt4").ToString
                    table2.Cell(16, 5).Range.Text = reader("cnt5").ToString
                    table2.Cell(16, 6).Range.Text = reader("cnt6").ToString
                    table2.Cell(16, 7).Range.Text = reader("cnt7").ToString
                Loop
                reader.Close()

                ' These three bookmarks get the displayed name, work unit name and department
                ' text.
                DocUtilsModule.InputDocByBookmark("申请者", txtNameSimplified.Text)
                DocUtilsModule.InputDocByBookmark("所在单位", txtWorkUnit.Text)
                DocUtilsModule.InputDocByBookmark("所在院系", txtDepartment.Text)
                ' The cell coordinates are fixed and must match the layout of the bound table.
                ' Coded fields are written with their display names from the txt boxes, not the
                ' lbl codes.
                table.Cell(2, 3).Range.Text = txtNameSimplified.Text
                table.Cell(2, 5).Range.Text = txtSex.Text
                table.Cell(2, 7).Range.Text = txtNation.Text
                table.Cell(2, 9).Range.Text = txtBirthday.Text
                table.Cell(3, 3).Range.Text = txtCredentialsType.Text
                table.Cell(3, 5).Range.Text = txtCredentialsCode.Text
                table.Cell(5, 2).Range.Text = txtTechnicalTitle.Text
                table.Cell(5, 3).Range.Text = txtTechnicalTitleDate.Text
                table.Cell(5, 4).Range.Text = txtAdministrativeDuties.Text
                table.Cell(5, 5).Range.Text = txtOfficePhone.Text
                table.Cell(6, 3).Range.Text = txtAwardSchool.Text
                table.Cell(6, 5).Range.Text = txtDiploma.Text
                table.Cell(7, 3).Range.Text = txtFinalDegree.Text
                table.Cell(7, 5).Range.Text = txtAwardArea.Text
                table.Cell(7, 7).Range.Text = txtAwardDate.Text
                table.Cell(8, 3).Range.Text = txtIndustry.Text
                table.Cell(8, 6).Range.Text = txtLanguage1.Text
                table.Cell(8, 8).Range.Text = txtDegree1.Text
                table.Cell(9, 6).Range.Text = txtLanguage2.Text
                table.Cell(9, 8).Range.Text = txtDegree2.Text
                table.Cell(10, 3).Range.Text = txtEmail.Text
                table.Cell(11, 3).Range.Text = txtParttimeJob.Text
                ' Row 3 of table2 is this person's line in the participant table, always with
                ' sequence number "1". The introduction goes to row 18, column 1.
                table2.Cell(3, 1).Range.Text = "1"
                table2.Cell(3, 2).Range.Text = txtNameSimplified.Text
                table2.Cell(3, 3).Range.Text = txtBirthday.Text
                table2.Cell(3, 4).Range.Text = txtTechnicalTitle.Text
                table2.Cell(3, 5).Range.Text = txtIndustry.Text
                table2.Cell(3, 6).Range.Text = txtWorkUnit.Text
                table2.Cell(3, 7).Range.Text = txtTaskTime.Text
                table2.Cell(3, 8).Range.Text = txtDivide.Text
                table2.Cell(18, 1).Range.Text = txtIntroduction.Text
            End If
        Catch ex As Exception
            ' The exception text is shown, and False keeps Save from calling Cancel, so the user's
            ' edits stay in the boxes. Finally still closes the connection.
            alertMsg(ex.Message, "提示")
            Return False
        Finally
            DBHelper.CloseConn()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Locks or unlocks every input at once by passing TableLayoutPanel1 to SetCtrlEnabled.
    ''' </summary>
    Private Sub SetEnable(ByVal enbale As Boolean)
        SetCtrlEnabled(TableLayoutPanel1, enbale)
    End Sub

    ''' <summary>
    ''' Always returns 0, because this control edits one record and has no rows to count.
    ''' </summary>
    Public Function GetRowsCount() As Integer Implements IUserControl.GetRowsCount
        Return 0
    End Function


    ''' <summary>
    ''' Free-text fields pass Nothing to SetSelectedCtrl so no box or label is the target for
    ''' g_tvCode, then show the hint for this field.
    ''' </summary>
    Private Sub txtNameSimplified_GotFocus(sender As Object, e As EventArgs) Handles txtNameSimplified.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "人员姓名，必填。"
    End Sub

    Private Sub txtNamePhoneticize_GotFocus(sender As Object, e As EventArgs) Handles txtNamePhoneticize.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "人员拼音姓名。"
    End Sub

    ''' <summary>
    ''' Coded fields pass both the box and its code label to SetSelectedCtrl, so a choice from
    ''' g_tvCode can fill the name and the code together. The box's Tag string is then passed to
    ''' getNode with g_tvCode.
    ''' </summary>
    Private Sub txtNation_GotFocus(sender As Object, e As EventArgs) Handles txtNation.GotFocus
        SetSelectedCtrl(sender, lblNation, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        ' Assigning sender to TextBoxEx is an implicit narrowing conversion. It works only because
        ' this handler is wired to a TextBoxEx box.
        Dim ctrl As TextBoxEx = sender
        Dim codeTag As String = ctrl.Tag
        getNode(codeTag, g_tvCode, Nothing, False, True)
    End Sub

    ''' <summary>
    ''' Same flow as the nation box, with lblSex as the label that receives the code and the sex
    ''' box's Tag passed to getNode.
    ''' </summary>
    Private Sub txtSex_GotFocus(sender As Object, e As EventArgs) Handles txtSex.GotFocus
        SetSelectedCtrl(sender, lblSex, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim ctrl As TextBoxEx = sender
        Dim codeTag As String = ctrl.Tag
        getNode(codeTag, g_tvCode, Nothing, False, True)
    End Sub

    ''' <summary>
    ''' The hint asks for YYYY-MM-DD, while Check only requires IsDate to pass, so other parseable
    ''' date forms are also saved as typed.
    ''' </summary>
    Private Sub txtBirthday_GotFocus(sender As Object, e As EventArgs) Handles txtBirthday.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "按""年月日（YYYY-MM-DD）""格式填写，如果不清楚具体日期，请将""日（DD）""填写为""01""。"
    End Sub
End Class

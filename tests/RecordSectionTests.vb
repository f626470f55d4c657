Imports Microsoft.Office.Interop

''' <summary>
''' 单条记录的栏目：申请者信息、项目信息、被推荐者简况及其项目信息
''' </summary>
Public Class RecordSectionTests

    ''' <summary>
    ''' These are name and value pairs for FillAll, and values starting with # are codes picked from
    ''' the tree. The last pair, the introduction, is dropped by the candidate test with Take(Length
    ''' - 2).
    ''' </summary>
    Private Shared ReadOnly applicant As String() = {
        "txtNameSimplified", "张三", "txtNamePhoneticize", "ZHANG San", "txtNation", "#01", "txtSex", "#1",
        "txtBirthday", "1979-06-01", "txtCredentialsType", "#1", "txtCredentialsCode", "11010519491231002X",
        "txtIndustry", "数学", "txtTechnicalTitle", "#274", "txtTechnicalTitleDate", "2010-01-01",
        "txtAdministrativeDuties", "院长", "txtDiploma", "#11", "txtIsDoctoralSupervisor", "#1", "txtPostdoctoral", "#3",
        "txtFinalDegree", "#2", "txtAwardDate", "2005-07-01", "txtAwardArea", "#156", "txtAwardSchool", "北京大学",
        "txtOfficePhone", "010-12345678", "txtMobilePhone", "13800000000", "txtEmail", "zhang@example.edu.cn",
        "txtWorkUnit", "#10001", "txtDepartment", "数学科学学院", "txtAddress", "北京市海淀区", "txtPostalCode", "100871",
        "txtLanguage1", "英语", "txtDegree1", "#1", "txtCode1", "#11014", "txtParttimeJob", "学会理事",
        "txtIntroduction", "从事代数学研究。"}

    <Fact>
    Public Sub ApplicantIsCheckedAndSavedIntoDatabaseTablesAndBookmarks()
        ClearData()
        OnUi(Sub()
                 Dim app = OpenCopy("申请书.xml")
                 RunDialog(app, Sub(form)
                                    Dim uc = CType(ShowSection(form, "1_1"), UcPersonInfo)
                                    Press(form, "btnEdit")
                                    FillAll(form, uc, applicant)
                                    ' The next assertion expects the task-time field to end up
                                    ' empty after ., so a non-number is not kept there.
                                    FillAll(form, uc, "txtTaskTime", ".", "txtDivide", "负责人")
                                    Assert.Equal("", uc.txtTaskTime.Text)
                                    ' Blanking the name makes the first save fail with the
                                    ' empty-name message.
                                    FillAll(form, uc, "txtDivide", "负责人", "txtTaskTime", "10", "txtNameSimplified", "")
                                    Press(form, "btnSave")
                                    ' The ID number with its last character changed gives the
                                    ' weight-error message. The third save, with the original
                                    ' number, succeeds, so only two messages are expected.
                                    FillAll(form, uc, "txtNameSimplified", "张三", "txtCredentialsCode", "110105194912310021")
                                    Press(form, "btnSave")
                                    FillAll(form, uc, "txtCredentialsCode", "11010519491231002X")
                                    Press(form, "btnSave")
                                    Assert.Equal({"姓名(简体) 不能为空", "身份证号无效(110105194912310021,权值错误(第18位)：1)"}, Messages)
                                End Sub)
                 ' Codes picked from the tree are stored as codes, and picking work unit 10001
                 ' also stores the unit name.
                 Assert.Equal({"张三|01|1|274|11014|10001|北京大学|负责人|10"},
                              Query("SELECT name_simplified, nation, sex, technical_title, code1, work_unit, work_unit_name, divide, task_time FROM pesonnel_info WHERE personnel_type='1' AND doc_type='21'").Select(Function(r) String.Join("|", r)))
                 Dim doc As Word.Document = Reopen()
                 Dim brief As Word.Table = doc.Bookmarks("简表").Range.Tables(1)
                 ' The brief table shows codes as text in row 2, columns 3, 5, 7 and 9: sex code 1
                 ' as 男 and nation code 01 as 汉族.
                 Assert.Equal({"张三", "男", "汉族", "1979-06-01"}, {3, 5, 7, 9}.Select(Function(c) CellText(brief, 2, c)))
                 Assert.Equal("教授", CellText(brief, 5, 2))
                 Assert.Equal("学会理事", CellText(brief, 11, 3))
                 Dim team As Word.Table = doc.Bookmarks("参加人员表").Range.Tables(1)
                 ' Row 3 of the team table is the applicant, numbered 1, ending with the task time
                 ' and divide entered last.
                 Assert.Equal({"1", "张三", "1979-06-01", "教授", "数学", "北京大学", "10", "负责人"}, Enumerable.Range(1, 8).Select(Function(c) CellText(team, 3, c)))
                 ' With no participant saved, row 16 starts with 1. The next test expects 2 and 1
                 ' once one participant exists.
                 Assert.Equal({"1", "0", "0", "0", "1", "0", "0"}, Enumerable.Range(1, 7).Select(Function(c) CellText(team, 16, c)))
                 Assert.Equal("从事代数学研究。", CellText(team, 18, 1))
                 ' The three bookmarks receive the name, the unit name and the department as plain
                 ' range text.
                 Assert.Equal({"张三", "北京大学", "数学科学学院"}, {"申请者", "所在单位", "所在院系"}.Select(Function(b) doc.Bookmarks(b).Range.Text))

                 ' Reloading shows the nation as its text, while code1 shows the code itself.
                 RunDialog(app, Sub(form)
                                    Dim uc = CType(ShowSection(form, "1_1"), UcPersonInfo)
                                    Assert.Equal("汉族", uc.txtNation.Text)
                                    Assert.Equal("11014", uc.txtCode1.Text)
                                End Sub)
             End Sub)
    End Sub

    ''' <summary>
    ''' A participant saved before the applicant must still be counted, so row 16 starts 2, 1
    ''' instead of 1, 0, and the participant follows the applicant in row 4.
    ''' </summary>
    <Fact>
    Public Sub ApplicantCountsIncludeTheSavedParticipants()
        ClearData()
        OnUi(Sub()
                 Dim app = OpenCopy("申请书.xml")
                 RunDialog(app, Sub(form)
                                    Dim participants = ShowSection(form, "7")
                                    Press(form, "btnEdit")
                                    FillAll(form, participants, "txtNameSimplified", "赵六", "txtBirthday", "1980-05-01", "txtTechnicalTitle", "#011", "txtTaskTime", "6", "txtDivide", "理论")
                                    Press(form, "btnSave")
                                    Dim uc = ShowSection(form, "1_1")
                                    Press(form, "btnEdit")
                                    FillAll(form, uc, applicant)
                                    FillAll(form, uc, "txtDivide", "负责人", "txtTaskTime", "10")
                                    Press(form, "btnSave")
                                End Sub)
                 Dim team As Word.Table = Reopen().Bookmarks("参加人员表").Range.Tables(1)
                 Assert.Equal({"2", "1", "0", "0", "1", "0", "0"}, Enumerable.Range(1, 7).Select(Function(c) CellText(team, 16, c)))
                 Assert.Equal("赵六", CellText(team, 4, 2))
             End Sub)
    End Sub

    ''' <summary>
    ''' The first save uses a subject number that differs from the accepted one in a single digit,
    ''' and it must be refused with the fund-type message. Only the second save stores a row.
    ''' </summary>
    <Fact>
    Public Sub ProjectInfoTakesOnlyNumbersOfItsOwnFundTypeAndFillsTheBriefTable()
        ClearData()
        OnUi(Sub()
                 Dim app = OpenCopy("申请书.xml")
                 RunDialog(app, Sub(form)
                                    Dim uc = ShowSection(form, "1_2")
                                    Press(form, "btnEdit")
                                    FillAll(form, uc, "txtSubNo", "20190001230005", "txtFilingDate", "2019-03-01", "txtSubName", "代数结构研究",
                                            "txtDiscName", "#11014", "txtRelatedDisc", "#14020", "txtTopic", "代数", "txtGroupPopu", "5", "txtUnder35", "2",
                                            "txtStudyType", "#1", "txtApplyFund", "12.5", "txtElseSubsidy", "#2", "txtStartDate", "2019-04-01",
                                            "txtEndDate", "2021-03-31", "txtAbstract", "预计发表论文三篇。")
                                    Press(form, "btnSave")
                                    FillAll(form, uc, "txtSubNo", "20190001210005")
                                    Press(form, "btnSave")
                                    Assert.Equal({"课题编号中 基金类型不正确！"}, Messages)
                                    ' An amount that is no number fails the insert: the stored row stays and so does editing.
                                    Press(form, "btnEdit")
                                    FillAll(form, uc, "txtApplyFund", ".")
                                    Press(form, "btnSave")
                                    ' The failed insert shows a second message box, whose text is
                                    ' not checked.
                                    Assert.Equal(2, Messages.Count)
                                    ' Editing stays on after the failure and is cancelled so the
                                    ' dialog can close.
                                    Assert.Equal("取消", Button(form, "btnEdit").Text)
                                    Press(form, "btnEdit")
                                End Sub)
                 ' The stored row comes from the accepted save, with the picked codes 11014 and
                 ' 14020 kept beside their names.
                 Assert.Equal({"20190001210005|代数学|11014|声学|14020|1|12.5|2"},
                              Query("SELECT subject_no, disc_name, disc_code, related_disc, related_disc_code, study_type, apply_fund, else_subsidy FROM proj_basicinfo WHERE doc_type='21'").Select(Function(r) String.Join("|", r)))
                 Dim doc As Word.Document = Reopen()
                 Dim brief As Word.Table = doc.Bookmarks("简表").Range.Tables(1)
                 ' The brief table gets the amount with a unit suffix, so 12.5 becomes 12.5万元(人民币)
                 ' and group size 5 becomes 5人.
                 Assert.Equal({"代数结构研究", "代数学", "12.5万元(人民币)", "5人", "否", "预计发表论文三篇。"},
                              {CellText(brief, 12, 3), CellText(brief, 13, 3), CellText(brief, 15, 3), CellText(brief, 16, 3), CellText(brief, 17, 3), CellText(brief, 20, 1)})
                 ' The version bookmark must hold versionNo, whatever its value.
                 Assert.Equal({"20190001210005", "11014", "14020", "代数结构研究", "2019-03-01", versionNo},
                              {"课题编号", "学科代码1", "学科代码2", "课题名称", "申请日期", "版本号"}.Select(Function(b) doc.Bookmarks(b).Range.Text))
             End Sub)
    End Sub

    ''' <summary>
    ''' Saving the candidate twice and the project twice must each leave a single stored row, and
    ''' the project section shows the candidate saved last.
    ''' </summary>
    <Fact>
    Public Sub CandidateIsSavedOnceAndFollowedByTheProjectInfo()
        ClearData()
        OnUi(Sub()
                 Dim app = OpenCopy("推荐书.xml")
                 RunDialog(app, Sub(form)
                                    Dim uc = ShowSection(form, "1_1")
                                    For Each name As String In {"王芳", "王芳芳"}
                                        Press(form, "btnEdit")
                                        ' All pairs but the introduction are used here, because
                                        ' the next line sets it together with the name.
                                        FillAll(form, uc, applicant.Take(applicant.Length - 2).ToArray())
                                        FillAll(form, uc, "txtNameSimplified", name, "txtIntroduction", "青年教师。")
                                        Press(form, "btnSave")
                                    Next
                                    Dim project = CType(ShowSection(form, "1_2"), UcBaseInfo_basic2)
                                    Assert.Equal("王芳芳", project.txtCandidate.Text)
                                    For Each no As String In {"20190001230005", "20190001230006"}
                                        Press(form, "btnEdit")
                                        FillAll(form, project, "txtSubjectNo", no, "txtFilingDate", "2019-03-01", "txtDisciplineName", "#11014", "txtRelatedDisc", "#14040")
                                        Press(form, "btnSave")
                                    Next
                                End Sub)
                 ' Two saves under different names leave one person row, with the later name,
                 ' under doc_type 23.
                 Assert.Equal({"王芳芳|北京大学"}, Query("SELECT name_simplified, work_unit_name FROM pesonnel_info WHERE personnel_type='1' AND doc_type='23'").Select(Function(r) String.Join("|", r)))
                 ' Likewise, two project saves leave one row with the later number and the later
                 ' candidate name.
                 Assert.Equal({"20190001230006|王芳芳|11014|14040"}, Query("SELECT subject_no, candidate, disc_code, related_disc_code FROM proj_basicinfo WHERE doc_type='23'").Select(Function(r) String.Join("|", r)))
                 Dim doc As Word.Document = Reopen()
                 ' In this document's brief table the same fields sit in columns 2, 4, 6 and 8 of
                 ' row 2.
                 Dim brief As Word.Table = doc.Bookmarks("一、被推荐者简况").Range.Tables(1)
                 Assert.Equal({"王芳芳", "男", "汉族", "1979-06-01"}, {2, 4, 6, 8}.Select(Function(c) CellText(brief, 2, c)))
                 Assert.Equal("青年教师。", CellText(brief, 15, 1))
                 Assert.Equal({"代数学", "11014", "光学", "14040"}, {CellText(brief, 12, 2), CellText(brief, 12, 4), CellText(brief, 13, 2), CellText(brief, 13, 4)})
                 ' 推荐日期 receives the date entered in txtFilingDate.
                 Assert.Equal({"王芳芳", "北京大学", "20190001230006", "2019-03-01", versionNo}, {"被推荐者", "所在单位", "课题编号", "推荐日期", "版本号"}.Select(Function(b) doc.Bookmarks(b).Range.Text))
             End Sub)
    End Sub
End Class

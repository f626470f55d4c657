Imports Microsoft.Office.Interop

''' <summary>
''' 列表栏目：推荐人、参加人员、成果、论著
''' </summary>
Public Class ListSectionTests

    <Fact>
    Public Sub RecommendersAreCheckedSavedAndReadBack()
        ClearData()
        OnUi(Sub()
                 Dim app = OpenCopy("申请书.xml")
                 RunDialog(app, Sub(form)
                                    Dim uc = CType(ShowSection(form, "9"), UcRecPersonInfo)
                                    Press(form, "btnEdit")
                                    Fill(uc.txtNameSimplified, "李四")
                                    PickCode(form, uc.txtTechnicalTitle, "274")
                                    Fill(uc.txtWorkUnit, "北京大学")
                                    Press(form, "btnAdd")
                                    Press(form, "btnSave")
                                    Assert.Contains("序号2的姓名 不能为空", Messages)
                                    Fill(uc.txtNameSimplified, "王五")
                                    Fill(uc.txtWorkUnit, "清华大学")
                                    Press(form, "btnSave")
                                End Sub)
                 Assert.Equal({"1|李四|274|北京大学", "2|王五||清华大学"},
                              Query("SELECT ranking, name_simplified, technical_title, work_unit_name FROM pesonnel_info WHERE personnel_type='3' AND doc_type='21' ORDER BY ranking").Select(Function(r) String.Join("|", r)))
                 Dim table As Word.Table = Reopen().Bookmarks("推荐人信息").Range.Tables(1)
                 Assert.Equal({"1", "李四", "教授", "北京大学"}, Enumerable.Range(1, 4).Select(Function(c) CellText(table, 3, c)))
                 Assert.Equal("王五", CellText(table, 4, 2))

                 RunDialog(app, Sub(form)
                                    Dim uc = CType(ShowSection(form, "9"), UcRecPersonInfo)
                                    Assert.Equal(2, uc.DataGridView1.Rows.Count)
                                    Assert.Equal("教授", uc.txtTechnicalTitle.Text)
                                End Sub)
             End Sub)
    End Sub

    <Fact>
    Public Sub ParticipantsAreCheckedSavedAfterTheApplicantAndReadBack()
        ClearData()
        OnUi(Sub()
                 Dim app = OpenCopy("申请书.xml")
                 RunDialog(app, Sub(form)
                                    Dim uc = CType(ShowSection(form, "7"), UcParticipant)
                                    Press(form, "btnEdit")
                                    For Each person In {New String() {"赵六", "1980-05-01", "011", "数学", "北京大学", "6", "理论"}, New String() {"钱七", "1985-13-01", "276", "物理", "复旦大学", "3", "实验"}}
                                        If uc.DataGridView1.Rows.Count > 0 AndAlso uc.txtNameSimplified.Text <> "" Then Press(form, "btnAdd")
                                        Fill(uc.txtNameSimplified, person(0))
                                        Fill(uc.txtBirthday, person(1))
                                        PickCode(form, uc.txtTechnicalTitle, person(2))
                                        Fill(uc.txtIndustry, person(3))
                                        Fill(uc.txtWorkUnit, person(4))
                                        Fill(uc.txtTaskTime, person(5))
                                        Fill(uc.txtDivide, person(6))
                                    Next
                                    Press(form, "btnSave")
                                    Assert.Contains("序号2的出生日期 格式不正确 如：2017-01-01", Messages)
                                    Fill(uc.txtBirthday, "1985-12-01")
                                    Press(form, "btnSave")
                                End Sub)
                 Assert.Equal({"1|赵六|1980-05-01|011|数学|北京大学|6|理论", "2|钱七|1985-12-01|276|物理|复旦大学|3|实验"},
                              Query("SELECT ranking, name_simplified, birthday, technical_title, industry, work_unit_name, task_time, divide FROM pesonnel_info WHERE personnel_type='2' AND doc_type='21' ORDER BY ranking").Select(Function(r) String.Join("|", r)))
                 Dim table As Word.Table = Reopen().Bookmarks("参加人员表").Range.Tables(1)
                 Assert.Equal({"2", "赵六", "1980-05-01", "研究员", "数学", "北京大学", "6", "理论"}, Enumerable.Range(1, 8).Select(Function(c) CellText(table, 4, c)))
                 Assert.Equal("3", CellText(table, 5, 1))
                 Assert.Equal("", CellText(table, 6, 2))

                 RunDialog(app, Sub(form)
                                    Dim uc = CType(ShowSection(form, "7"), UcParticipant)
                                    Assert.Equal(2, uc.DataGridView1.Rows.Count)
                                    Assert.Equal("研究员", uc.txtTechnicalTitle.Text)
                                End Sub)
             End Sub)
    End Sub
End Class

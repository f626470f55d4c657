Imports Microsoft.Office.Interop

''' <summary>
''' 列表栏目：推荐人、参加人员、成果、论著
''' </summary>
Public Class ListSectionTests

    ''' <summary>
    ''' The first save is refused because the added second row has no name. Once the name is filled,
    ''' both rows are stored with rankings 1 and 2, and the first row's picked code is stored as 274
    ''' while the document and the reloaded form show its title text.
    ''' </summary>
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
                                    ' btnAdd starts a second row, and saving it without a name
                                    ' gives the row-2 message checked below.
                                    Press(form, "btnAdd")
                                    Press(form, "btnSave")
                                    Assert.Contains("序号2的姓名 不能为空", Messages)
                                    Fill(uc.txtNameSimplified, "王五")
                                    Fill(uc.txtWorkUnit, "清华大学")
                                    Press(form, "btnSave")
                                End Sub)
                 ' The second row's technical_title is NULL, because no code was picked, and Query
                 ' turns that into the empty field between bars.
                 Assert.Equal({"1|李四|274|北京大学", "2|王五||清华大学"},
                              Query("SELECT ranking, name_simplified, technical_title, work_unit_name FROM pesonnel_info WHERE personnel_type='3' AND doc_type='21' ORDER BY ranking").Select(Function(r) String.Join("|", r)))
                 Dim table As Word.Table = Reopen().Bookmarks("推荐人信息").Range.Tables(1)
                 ' Row 3 of the document table holds the first recommender, with code 274 written
                 ' as the title 教授.
                 Assert.Equal({"1", "李四", "教授", "北京大学"}, Enumerable.Range(1, 4).Select(Function(c) CellText(table, 3, c)))
                 Assert.Equal("王五", CellText(table, 4, 2))

                 ' A second dialog on the same Word application reads the saved rows back: two
                 ' grid rows, and the title text in the field of the current row.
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
                                    ' The second person's birthday has month 13, which the first
                                    ' save must reject.
                                    For Each person In {New String() {"赵六", "1980-05-01", "011", "数学", "北京大学", "6", "理论"}, New String() {"钱七", "1985-13-01", "276", "物理", "复旦大学", "3", "实验"}}
                                        ' The first person fills the row the grid already shows. A
                                        ' new row is added only when that row already holds a
                                        ' name.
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
                 ' Document row 4 is numbered 2 because row 3 holds the applicant, whom the added
                 ' people follow. Code 011 appears as 研究员.
                 Assert.Equal({"2", "赵六", "1980-05-01", "研究员", "数学", "北京大学", "6", "理论"}, Enumerable.Range(1, 8).Select(Function(c) CellText(table, 4, c)))
                 ' Row 5 carries number 3 for the second person, and a blank row 6 shows no third
                 ' row was written.
                 Assert.Equal("3", CellText(table, 5, 1))
                 Assert.Equal("", CellText(table, 6, 2))

                 RunDialog(app, Sub(form)
                                    Dim uc = CType(ShowSection(form, "7"), UcParticipant)
                                    Assert.Equal(2, uc.DataGridView1.Rows.Count)
                                    Assert.Equal("研究员", uc.txtTechnicalTitle.Text)
                                End Sub)
             End Sub)
    End Sub

    <Fact>
    Public Sub FruitsLoadFromTheDocumentAndAreSavedInGridOrder()
        ' There is no ClearData here, because the grid is loaded from the document, whose 成果 table
        ' gets one row written into row 3 before the dialog opens.
        OnUi(Sub()
                 Dim app = OpenCopy("申请书.xml")
                 Dim table As Word.Table = app.ActiveDocument.Bookmarks("成果").Range.Tables(1)
                 ' Select with an index pairs each text with its position, so text c goes into
                 ' column c + 1.
                 For Each cell In {"1", "2018-01-01", "成果甲", "教育部", "一等", "1"}.Select(Function(t, c) New With {t, c})
                     table.Cell(3, cell.c + 1).Range.Text = cell.t
                 Next
                 RunDialog(app, Sub(form)
                                    Dim uc = CType(ShowSection(form, "3_1"), UcFruitInfo)
                                    Assert.Equal(1, uc.DataGridView1.Rows.Count)
                                    Press(form, "btnEdit")
                                    ' Each pass adds a row and saves it without a name, which is
                                    ' refused with a message for that row, then fills the name.
                                    ' The grid becomes 甲, 乙, 丙.
                                    For Each name As String In {"成果乙", "成果丙"}
                                        Press(form, "btnAdd")
                                        FillAll(form, uc, "txtAwardDate", "2019-01-01", "txtAwardDepartment", "教委", "txtRanking", "2")
                                        Press(form, "btnSave")
                                        FillAll(form, uc, "txtResultName", name)
                                    Next
                                    ' Moving the current last row up gives 甲, 丙, 乙. Deleting row 0
                                    ' after confirmation leaves 丙, 乙, which the save writes as
                                    ' numbers 1 and 2.
                                    Press(form, "btnMoveUp")
                                    ClickRow(uc.DataGridView1, 0)
                                    Press(form, "btnDel")
                                    Press(form, "btnSave")
                                    ' The three messages come in order: the two nameless saves,
                                    ' then the delete confirmation.
                                    Assert.Equal({"序号2的成果名称 不能为空", "序号3的成果名称 不能为空", "确认删除吗？"}, Messages)
                                End Sub)
                 Dim saved As Word.Table = Reopen().Bookmarks("成果").Range.Tables(1)
                 ' An empty row 5 shows the deleted row left no trailing data.
                 Assert.Equal({"1|成果丙", "2|成果乙", "|"}, {3, 4, 5}.Select(Function(r) CellText(saved, r, 1) & "|" & CellText(saved, r, 3)))
             End Sub)
    End Sub

    <Fact>
    Public Sub TreatisesAreSavedAndReadBackInOrder()
        ClearData()
        OnUi(Sub()
                 Dim app = OpenCopy("申请书.xml")
                 RunDialog(app, Sub(form)
                                    Dim uc = ShowSection(form, "3_2")
                                    Press(form, "btnEdit")
                                    For Each name As String In {"论文一", "论文二", "论文三"}
                                        ' The first treatise goes into the grid's existing row,
                                        ' and each later one gets a new row.
                                        If name <> "论文一" Then Press(form, "btnAdd")
                                        ' #1 and #2 pick address-author codes from the tree, and
                                        ' only the second treatise takes code 2.
                                        FillAll(form, uc, "txtTreatiseName", name, "txtPublishDate", "2018-06-01", "txtAuthor", "张三",
                                                "txtRanking", "1", "txtIsAddressAuthor", If(name = "论文二", "#2", "#1"), "txtPublisher", "数学学报")
                                    Next
                                    Press(form, "btnSave")
                                End Sub)
                 ' Sorting by cast(no as int) orders numbers numerically, so 10 would not sort
                 ' before 2.
                 Assert.Equal({"1|论文一|1", "2|论文二|2", "3|论文三|1"},
                              Query("SELECT no, treatise_name, is_address_author FROM treatise_info WHERE doc_type='21' ORDER BY cast(no as int)").Select(Function(r) String.Join("|", r)))
                 Dim table As Word.Table = Reopen().Bookmarks("论著").Range.Tables(1)
                 ' Row 4 is the second treatise, with its ranking 1 in column 5 and its
                 ' address-author code 2 written as 否 in column 6.
                 Assert.Equal({"2", "2018-06-01", "论文二", "数学学报", "1", "否"}, Enumerable.Range(1, 6).Select(Function(c) CellText(table, 4, c)))

                 RunDialog(app, Sub(form)
                                    Dim uc = CType(ShowSection(form, "3_2"), UcTreatiseInfo)
                                    ' The reloaded rows keep the saved order in grid column 1.
                                    Assert.Equal({"论文一", "论文二", "论文三"}, uc.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(1).Value))
                                End Sub)
             End Sub)
    End Sub

    <Fact>
    Public Sub ListsLongerThanTheirDocumentTableAreNotSaved()
        ClearData()
        OnUi(Sub()
                 Dim app = OpenCopy("申请书.xml")
                 ' A document whose 成果 and 论著 tables hold one data row each.
                 Dim xml = System.Xml.Linq.XDocument.Load(CopyPath)
                 ' Row elements after the first three are removed from both tables in the copy's
                 ' XML, and the rewritten copy is opened into the same Word application.
                 For Each table In xml...<table>.Where(Function(t) t.@bookmark = "成果" OrElse t.@bookmark = "论著")
                     table.Elements("row").Skip(3).Remove()
                 Next
                 xml.Save(CopyPath)
                 app.Documents.Open(CopyPath)
                 RunDialog(app, Sub(form)
                                    For Each section In {
                                            ({"3_1", "txtAwardDate", "2019-01-01", "txtResultName", "成果", "txtAwardDepartment", "教委", "txtRanking", "1"}),
                                            ({"3_2", "txtTreatiseName", "论文", "txtPublishDate", "2018-06-01", "txtIsAddressAuthor", "#1", "txtPublisher", "数学学报", "txtRanking", "1"})}
                                        Dim uc = ShowSection(form, section(0))
                                        Press(form, "btnEdit")
                                        ' Each section gets two rows, one more than its shrunk
                                        ' table holds, so each save is refused with a maximum-of-1
                                        ' message.
                                        For i As Integer = 1 To 2
                                            If i > 1 Then Press(form, "btnAdd")
                                            FillAll(form, uc, section.Skip(1).ToArray())
                                        Next
                                        Press(form, "btnSave")
                                        ' A refused save leaves the section in editing with the
                                        ' edit button reading 取消, and pressing it cancels before
                                        ' the next section.
                                        Assert.Equal("取消", Button(form, "btnEdit").Text)
                                        Press(form, "btnEdit")
                                    Next
                                    Assert.Equal({"已经达到最大1行！", "已经达到最大1行！"}, Messages)
                                End Sub)
                 ' Neither refused save stored anything: the treatise table is empty, and the
                 ' first data cell of both document tables stays blank.
                 Assert.Empty(Query("SELECT no FROM treatise_info"))
                 Dim doc As Word.Document = Reopen()
                 Assert.Equal({"", ""}, {"成果", "论著"}.Select(Function(b) CellText(doc.Bookmarks(b).Range.Tables(1), 3, 3)))
             End Sub)
    End Sub

    <Fact>
    Public Sub RecommendationListsStopAtTheirMaximum()
        ClearData()
        OnUi(Sub()
                 Dim app = OpenCopy("推荐书.xml")
                 RunDialog(app, Sub(form)
                                    Dim fruits = ShowSection(form, "8_1")
                                    Press(form, "btnEdit")
                                    ' Twelve fruits reach this document's maximum, after which
                                    ' btnAdd must be disabled, and the save then writes all 12.
                                    For i As Integer = 1 To 12
                                        If i > 1 Then Press(form, "btnAdd")
                                        FillAll(form, fruits, "txtAwardDate", "2019-01-01", "txtResultName", "成果" & i, "txtAwardDepartment", "教委", "txtRanking", "1")
                                    Next
                                    Assert.False(Button(form, "btnAdd").Enabled)
                                    Press(form, "btnSave")
                                    ShowSection(form, "8_2")
                                    Press(form, "btnEdit")
                                    ' Nine adds after the existing row make 10 rows, the maximum
                                    ' for section 8_2, which is then cancelled rather than saved.
                                    For i As Integer = 2 To 10
                                        Press(form, "btnAdd")
                                    Next
                                    Assert.False(Button(form, "btnAdd").Enabled)
                                    Press(form, "btnEdit")
                                    ' There is one maximum message per section, each with its own
                                    ' limit.
                                    Assert.Equal({"已经达到最大12行！", "已经达到最大10行！"}, Messages)
                                End Sub)
                 Dim table As Word.Table = Reopen().Bookmarks("成果").Range.Tables(1)
                 ' Data rows start at row 3, so the 12th fruit lands in row 3 + 11 = 14.
                 Assert.Equal("12|成果12", CellText(table, 14, 1) & "|" & CellText(table, 14, 3))
             End Sub)
    End Sub
End Class

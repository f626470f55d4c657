''' <summary>
''' 各栏目依赖的公共规则：代码树、书签与表格、格式校验
''' </summary>
Public Class RuleTests

    ''' <summary>
    ''' The tag name picks the code list to load; each node shows "code-name", keeps the bare code
    ''' in Name and the bare name in Tag, so callers can read either part without splitting the
    ''' text.
    ''' </summary>
    <Fact>
    Public Sub GetNodeListsEnabledCodesOfATagWithTheirNames()
        OnUi(Sub()
                 Dim tv As New TreeView()
                 getNode("sex", tv)
                 Assert.Equal({"1-男", "2-女"}, tv.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
                 Assert.Equal("男", tv.Nodes(0).Tag)
                 Assert.Equal("1", tv.Nodes(0).Name)
             End Sub)
    End Sub

    <Fact>
    Public Sub GetNodeBuildsTheSubjectTreeWithNamesOnLeavesOnly()
        OnUi(Sub()
                 Dim tv As New TreeView()
                 ' The fourth argument builds a tree in which child codes extend the parent's code
                 ' (110 to 11014), and only leaf nodes carry a name in Tag.
                 getNode("subject", tv, Nothing, True)
                 Assert.Equal({"110-数学", "140-物理学"}, tv.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
                 Assert.Equal({"11014-代数学", "11017-几何学"}, tv.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
                 Assert.Null(tv.Nodes(0).Tag)
                 Assert.Equal("代数学", tv.Nodes(0).Nodes(0).Tag)
             End Sub)
    End Sub

    <Fact>
    Public Sub GetNodeFiltersByNameOrCode()
        OnUi(Sub()
                 Dim tv As New TreeView()
                 ' The filter matches part of a name as well as whole names, which is why the
                 ' associate title appears alongside the plain one.
                 getNode("technicalTitle", tv, "教授")
                 Assert.Equal({"274-教授", "275-副教授"}, tv.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
                 getNode("technicalTitle", tv, "01")
                 Assert.Equal(3, tv.Nodes.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub InputDocByBookmarkAndTableReachTheDocumentAtTheirBookmarks()
        ' InputDocByBookmark and BookMarksRange both work on the global g_doc, so it must point at
        ' the opened document before either is called.
        g_doc = OpenCopy("申请书.xml").ActiveDocument
        InputDocByBookmark("申请者", "张三")
        Assert.Equal("张三", g_doc.Bookmarks("申请者").Range.Text)

        Dim table As Microsoft.Office.Interop.Word.Table = New BookMarksRange("参加人员表").Table()
        ' Word interop indexes rows and cells from 1, so row 2, cell 2 is the first heading after
        ' the leading column.
        Assert.Equal(18, table.Rows.Count)
        Assert.Equal(8, table.Rows(2).Cells.Count)
        Assert.Equal("姓名", CellText(table, 2, 2))
    End Sub

    <Fact>
    Public Sub IDCardValidateChecksAreaDateAndCheckDigit()
        ' An empty string is the passing result, and each failing input returns a message naming
        ' the check it failed.
        Assert.Equal("", IDCardValidate("11010519491231002X"))
        Assert.Contains("权值错误", IDCardValidate("110105194912310021"))
        Assert.Contains("年月日错误", IDCardValidate("110105194902300020"))
        Assert.Contains("地区编码错误", IDCardValidate("99010519491231002X"))
    End Sub

    <Fact>
    Public Sub IsDateTakesLeapDaysOnlyInLeapYears()
        ' 2000 is divisible by 400 and so is a leap year, while 1900 is divisible by 100 but not
        ' 400 and is not.
        Assert.True(IsDate("2000-02-29"))
        Assert.False(IsDate("1900-02-29"))
        Assert.False(IsDate("2017-04-31"))
        ' Only the hyphen-separated shape is accepted, even when the date itself is real.
        Assert.False(IsDate("2017.01.01"))
    End Sub

    <Fact>
    Public Sub Des3DecodesWhatItEncodedToTheSameBytes()
        Dim data As Byte() = Text.Encoding.UTF8.GetBytes("申请书")
        Assert.Equal(data, Des3DecodeCBC(Des3EncodeCBC(data)))
    End Sub

    <Fact>
    Public Sub IsEmailAndIsPhoneCheckTheirShapes()
        Assert.True(IsEmail("zhang.san@example.edu.cn"))
        Assert.False(IsEmail("zhang@localhost"))
        Assert.True(IsPhone("010-12345678-123"))
        Assert.False(IsPhone("(010)12345678"))
    End Sub
End Class

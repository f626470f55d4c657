Imports System.Reflection
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop

''' <summary>
''' 两个窗体共有的操作：进入Word、代码树、关闭检查、文档保护
''' </summary>
Public Class DialogTests

    ''' <summary>
    ''' For each document the test reads the non-public bookMarkStart field of every UcEnterWord
    ''' held in _UCTables and asserts that the open document has a bookmark of that name. The name
    ''' is also the assertion message, so a failure shows which bookmark is absent.
    ''' </summary>
    <Theory>
    <InlineData("申请书.xml")>
    <InlineData("推荐书.xml")>
    Public Sub EveryEnterWordSectionNamesABookmarkOfItsDocument(ByVal document As String)
        ClearData()
        OnUi(Sub()
                 RunDialog(OpenCopy(document), Sub(form)
                                                   ' GetField needs NonPublic Or Instance to reach a
                                                   ' private instance field. If the field is renamed it
                                                   ' returns Nothing, and GetValue then fails with a
                                                   ' NullReferenceException rather than a clear
                                                   ' assertion.
                                                   Dim field As FieldInfo = GetType(UcEnterWord).GetField("bookMarkStart", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                   Dim sections = _UCTables.Values.OfType(Of UcEnterWord)().ToList()
                                                   ' Without this check Assert.All would pass on an
                                                   ' empty list and prove nothing.
                                                   Assert.NotEmpty(sections)
                                                   Assert.All(sections, Sub(uc) Assert.True(g_doc.Bookmarks.Exists(CStr(field.GetValue(uc))), CStr(field.GetValue(uc))))
                                               End Sub)
             End Sub)
    End Sub

    <Fact>
    Public Sub EnterWordLinkMovesTheSelectionToItsBookmarkAndClosesTheDialog()
        ClearData()
        OnUi(Sub()
                 Dim app = OpenCopy("申请书.xml")
                 RunDialog(app, Sub(form)
                                    Dim uc = CType(ShowSection(form, "2"), UcEnterWord)
                                    ' OnClick is protected, so it is invoked through reflection on
                                    ' the label to raise its Click handlers as a real click would.
                                    GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(uc.lblEenterWord, {EventArgs.Empty})
                                    ' g_form being Nothing is how the harness and the tests see
                                    ' that the dialog has closed.
                                    Assert.Null(g_form)
                                End Sub)
                 ' This is checked after RunDialog returns, once the dialog's loop has ended. The
                 ' link of section tag 2 must leave the selection ending in document section 3.
                 Assert.Equal(3, app.Selection.Information(Word.WdInformation.wdActiveEndSectionNumber))
             End Sub)
    End Sub

    <Fact>
    Public Sub CodeTreeListsCodesOfTheFocusedFieldAndSearchNarrowsThem()
        ClearData()
        OnUi(Sub()
                 RunDialog(OpenCopy("申请书.xml"), Sub(form)
                                                   Dim f = CType(form, FrmIxnoVia_basic)
                                                   Dim uc = CType(ShowSection(form, "1_2"), UcBaseInfo_basic)
                                                   ' Editing starts before the name field gets focus.
                                                   ' The tree is then expected to list two code groups,
                                                   ' the second holding two codes.
                                                   Press(form, "btnEdit")
                                                   uc.txtDiscName.Focus()
                                                   Assert.Equal({"110-数学", "140-物理学"}, f.tvCode.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                                                   Assert.Equal(2, f.tvCode.Nodes(1).Nodes.Count)
                                                   ' Picking node 14040 fills both the name box and the
                                                   ' code box. Joining them with a bar checks both in
                                                   ' one assertion.
                                                   PickCode(form, uc.txtDiscName, "14040")
                                                   Assert.Equal("光学|14040", uc.txtDiscName.Text & "|" & uc.txtDiscCode.Text)

                                                   f.txtCodeParm.Text = "代数"
                                                   Press(form, "btnQuery")
                                                   Assert.Equal({"11014-代数学"}, f.tvCode.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                                                   ' Focusing the study-type field switches the tree to
                                                   ' that field's codes before focus returns to the
                                                   ' search box, so the search below runs over study
                                                   ' types.
                                                   uc.txtStudyType.Focus()
                                                   f.txtCodeParm.Focus()
                                                   f.txtCodeParm.Text = "研究"
                                                   ' ChrW(13) is Enter. Raising the form's protected
                                                   ' OnKeyPress with it is expected to search just as
                                                   ' btnQuery does.
                                                   GetType(Form).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {New KeyPressEventArgs(ChrW(13))})
                                                   Assert.Equal({"1-基础研究", "2-应用研究"}, f.tvCode.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                                                   ' Leaving editing lets RunDialog close the dialog,
                                                   ' because a refused close is reported as a failure.
                                                   Press(form, "btnEdit")
                                               End Sub)
             End Sub)
    End Sub

    ''' <summary>
    ''' After editing starts in a list section, moving to section 2 and trying to leave both ways
    ''' must be refused. The dialog stays, returns to the edited section and keeps the edit button
    ''' reading 取消 until editing is cancelled.
    ''' </summary>
    <Theory>
    <InlineData("推荐书.xml", "8_1", GetType(UcFruitInfo), "1、研究及教学工作获奖情况")>
    <InlineData("申请书.xml", "9", GetType(UcRecPersonInfo), "十、推荐人信息")>
    Public Sub ClosingWhileEditingIsRefusedUntilCancelled(ByVal document As String, ByVal tag As String, ByVal section As Type, ByVal title As String)
        ClearData()
        OnUi(Sub()
                 RunDialog(OpenCopy(document), Sub(form)
                                                   ShowSection(form, tag)
                                                   Press(form, "btnEdit")
                                                   ShowSection(form, "2")
                                                   ' Two refused attempts, the exit button and
                                                   ' Form.Close, each raise one message box, which is
                                                   ' why two messages are expected at the end.
                                                   Press(form, "btnExit")
                                                   form.Close()
                                                   Assert.Same(form, g_form)
                                                   ' pnlContent's first child is the shown section, so
                                                   ' its type proves the dialog went back to the
                                                   ' section being edited.
                                                   Assert.IsType(section, form.Controls.Find("pnlContent", True)(0).Controls(0))
                                                   Assert.Equal("取消", Button(form, "btnEdit").Text)
                                                   Press(form, "btnEdit")
                                                   Press(form, "btnExit")
                                                   Assert.Null(g_form)
                                               End Sub)
                 Assert.Equal(2, Messages.Count)
                 Assert.All(Messages, Sub(m) Assert.StartsWith("《" & title & "》正在编辑中，请保存后再进行窗体关闭。", m))
             End Sub)
    End Sub

    <Fact>
    Public Sub SavingUnprotectsWithThePasswordAndProtectsAgain()
        ClearData()
        OnUi(Sub()
                 RunDialog(OpenCopy("申请书.xml"), Sub(form)
                                                   ShowSection(form, "9")
                                                   For Each name As String In {"李四", "王五"}
                                                       Press(form, "btnEdit")
                                                       Fill(CType(form.Controls.Find("txtNameSimplified", True)(0), Control), name)
                                                       Press(form, "btnSave")
                                                       ' This is checked after each of the two saves, so
                                                       ' the second save must have lifted and restored the
                                                       ' protection the first one set.
                                                       Assert.Equal(Word.WdProtectionType.wdAllowOnlyFormFields, g_doc.ProtectionType)
                                                   Next
                                                   ' A wrong password failing shows the document is
                                                   ' protected with a password rather than without one.
                                                   Assert.Throws(Of COMException)(Sub() g_doc.Unprotect("wrong"))
                                               End Sub)
                 Assert.Empty(Messages)
                 ' Reopen reads the file at CopyPath, so the second name in row 3, column 2 proves
                 ' the save reached the disk.
                 Assert.Equal("王五", CellText(Reopen().Bookmarks("推荐人信息").Range.Tables(1), 3, 2))
             End Sub)
    End Sub
End Class

''' <summary>
''' 插件入口：按文档打开对应的窗体
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub ApplicationOpensFrmIxnoViaBasicOnSectionOne()
        ' Stored data is cleared first so the dialog's initial state does not depend on earlier
        ' tests.
        ClearData()
        OnUi(Sub()
                 Dim app = OpenCopy("申请书.xml")
                 RunDialog(app, Sub(form)
                                    Dim f = Assert.IsType(Of FrmIxnoVia_basic)(form)
                                    ' Opening the application document sets the global document
                                    ' type before the dialog is shown.
                                    Assert.Equal("21", g_docType)
                                    Assert.IsType(Of UcPersonInfo)(f.pnlContent.Controls(0))
                                    ' The form opens in view mode, with editing enabled and saving
                                    ' disabled until an edit begins.
                                    Assert.True(f.btnEdit.Enabled)
                                    Assert.False(f.btnSave.Enabled)
                                End Sub)
             End Sub)
    End Sub

    <Fact>
    Public Sub RecommendationOpensFrmIxnoViaOnSectionOne()
        ClearData()
        OnUi(Sub()
                 RunDialog(OpenCopy("推荐书.xml"), Sub(form)
                                                   Dim f = Assert.IsType(Of FrmIxnoVia)(form)
                                                   Assert.IsType(Of UcBeRecPersonInfo)(f.pnlContent.Controls(0))
                                                   Assert.True(f.btnEdit.Enabled)
                                               End Sub)
             End Sub)
    End Sub

    <Fact>
    Public Sub UnknownDocumentGetsAMessageAndNoDialog()
        OnUi(Sub()
                 Dim opened As Boolean = False
                 ' The copy has the same content but a different file name, so the document is
                 ' recognised by its name, and an unrecognised name shows a message and opens no
                 ' form.
                 RunDialog(OpenCopy("申请书.xml", "别的文档.xml"), Sub(form) opened = True)
                 Assert.False(opened)
                 Assert.Null(g_form)
                 Assert.Contains(Messages, Function(m) m.Contains("别的文档.xml"))
             End Sub)
    End Sub
End Class

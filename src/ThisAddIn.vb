Imports System.Data.SQLite
Imports Microsoft.Office.Interop

''' <summary>
''' 插件入口：Word加载插件时传入其Application；功能区按钮的动作ShowForm按当前文档打开对应的窗体
''' </summary>
Public Class ThisAddIn
    Public ReadOnly Property Application As Word.Application

    Public Sub New(ByVal application As Word.Application)
        Me.Application = application
    End Sub

    ''' <summary>
    ''' 按钮的动作：以文档文件名在word_info中查出文档类型，申请书(21)打开FrmIxnoVia_basic，推荐书(23)打开FrmIxnoVia
    ''' </summary>
    Public Sub ShowForm()
        ' g_doc is set first because the lookup keys on its Name, which is the file name without
        ' its folder.
        g_doc = Application.ActiveDocument
        Try
            If DBHelper.OpenConn() Then
                Dim com As New SQLiteCommand("SELECT type FROM word_info WHERE filename=@fileName", DBHelper.GetConn())
                com.Parameters.Add(New SQLiteParameter("@fileName", g_doc.Name))
                ' If no row matches, ExecuteScalar gives Nothing and the Select reaches Case Else.
                ' If OpenConn returns False, g_docType keeps its previous value.
                g_docType = CStr(com.ExecuteScalar())
            End If
        Finally
            ' Runs on every path; with no Catch, a query error still propagates after the
            ' connection is closed.
            DBHelper.CloseConn()
        End Try

        ' For example, "21" opens FrmIxnoVia_basic modally, and any other type returns without
        ' showing a form.
        Select Case g_docType
            Case "21"
                g_form = New FrmIxnoVia_basic()
            Case "23"
                g_form = New FrmIxnoVia()
            Case Else
                alertMsg("文档《" & g_doc.Name & "》不是本插件的申请书或推荐书")
                Return
        End Select
        g_form.ShowDialog()
    End Sub
End Class

''' <summary>
''' A fill-docked control that shows a section's text and, when its picture or label is clicked,
''' moves the Word selection to that section's start bookmark in the shared document g_doc and then
''' closes the shared form g_form. The two-argument constructor sets the shown text and the bookmark
''' name, while the parameterless one leaves the bookmark unset. If the bookmark does not exist, the
''' selection stays where it is, but the form is still closed.
''' </summary>
Public Class UcEnterWord
    Implements IUserControl

    '该栏目在word中开始处的书签
    Dim bookMarkStart As String


    Public Sub New()
        InitializeComponent()
        Me.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub

    Public Sub New(content As String, bookMarkStart As String)

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtContent.Text = content
        Me.bookMarkStart = bookMarkStart
    End Sub

    '点击跳转word
    Private Sub pbEnterWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbEnterWord.Click
        EnterEvent()
    End Sub

    '点击跳转word
    Private Sub lblEenterWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEenterWord.Click
        EnterEvent()
    End Sub

    ''' <summary>
    ''' 进入word
    ''' </summary>
    ''' <remarks></remarks>
    Sub EnterEvent()
        If g_doc.Bookmarks.Exists(bookMarkStart) Then
            g_doc.Application.Selection.GoTo(Microsoft.Office.Interop.Word.WdGoToItem.wdGoToBookmark, , , bookMarkStart)          '将点定在上个word的结尾处
        End If
        g_form.Close()
    End Sub


    Public Function Add() As Boolean Implements IUserControl.Add

    End Function

    Public Sub Cancel() Implements IUserControl.Cancel

    End Sub

    Public Sub Del() Implements IUserControl.Del

    End Sub

    Public Sub Edit() Implements IUserControl.Edit

    End Sub

    Public Function GetRowsCount() As Integer Implements IUserControl.GetRowsCount

    End Function

    Public Sub MoveDown() Implements IUserControl.MoveDown

    End Sub

    Public Sub MoveUp() Implements IUserControl.MoveUp

    End Sub

    Public Function Save() As Boolean Implements IUserControl.Save

    End Function
End Class

''' <summary>
''' 推荐人信息：pesonnel_info中personnel_type为3的人员（最多5人），写入Word中“推荐人信息”书签处表格的第3行起
''' </summary>
Public Class UcRecPersonInfo

    Public Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Setup("推荐人信息", "3", 3, 1, 5, {"ranking", "name_simplified", "technical_title_name", "work_unit_name", "technical_title"})
    End Sub

    Protected Overrides ReadOnly Property Grid As DataGridView
        Get
            Return DataGridView1
        End Get
    End Property

    Protected Overrides Function Boxes() As TextBoxEx()
        ' The entries line up, position by position, with the five column names passed to Setup in
        ' New, so the leading Nothing leaves ranking with no text box.
        Return {Nothing, txtNameSimplified, txtTechnicalTitle, txtWorkUnit, txtTechnicalTitleCode}
    End Function

    Protected Overrides Function RowError(ByVal row As DataGridViewRow, ByRef column As Integer) As String
        ' The column is set to 1 before the check, so the caller gets 1 back whether or not an
        ' error message is returned.
        column = 1
        ' Cell 1 is name_simplified in the column order given to Setup, so a row with no name is
        ' the only one reported.
        Return If(IsEmpty(row.Cells(1).Value), "姓名 不能为空", Nothing)
    End Function

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ShowRow()
    End Sub

    Private Sub txt_TextChanged(sender As Object, e As EventArgs) Handles txtNameSimplified.TextChanged, txtTechnicalTitle.TextChanged, txtWorkUnit.TextChanged, txtTechnicalTitleCode.TextChanged
        BoxChanged(sender)
    End Sub

    Private Sub txtNameSimplified_GotFocus(sender As Object, e As EventArgs) Handles txtNameSimplified.GotFocus
        ' Passing Nothing for both boxes means no box is set as the target of the code tree while
        ' the name is edited.
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "推荐人姓名，必填。"
    End Sub

    Private Sub txtTechnicalTitle_GotFocus(sender As Object, e As EventArgs) Handles txtTechnicalTitle.GotFocus
        ' The hidden code box is passed along, so a pick from the code tree fills the name and the
        ' code that gets saved.
        SetSelectedCtrl(sender, txtTechnicalTitleCode, False, g_tvCode)
        g_lblHint.Text = COMMON_TREE
        getNode(CStr(CType(sender, TextBoxEx).Tag), g_tvCode, Nothing, False, True)
    End Sub

    Private Sub txtWorkUnit_GotFocus(sender As Object, e As EventArgs) Handles txtWorkUnit.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        ' The hint for the work unit is built from GetCharX with the value 50.
        g_lblHint.Text = "工作单位，" & GetCharX(50)
    End Sub

End Class

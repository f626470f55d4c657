''' <summary>
''' 主要参加人员：pesonnel_info中personnel_type为2的人员（最多11人），写入参加人员表第4-14行，序号接着第3行申请者的1
''' </summary>
Public Class UcParticipant

    Public Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Setup receives the column names in grid order, and their positions are the cell indices used
    ''' by Boxes and RowError, so reordering that list means updating both.
    ''' </summary>
    Public Sub New(bookMark As String)
        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Setup(bookMark, "2", 4, 2, 11, {"ranking", "name_simplified", "birthday", "technical_title_name", "industry", "work_unit_name", "task_time", "divide", "technical_title"})
    End Sub

    Protected Overrides ReadOnly Property Grid As DataGridView
        Get
            Return DataGridView1
        End Get
    End Property

    Protected Overrides Function Boxes() As TextBoxEx()
        ' Each entry pairs with the column at the same position in the Setup list; the first is
        ' Nothing because the ranking column has no edit box.
        Return {Nothing, txtNameSimplified, txtBirthday, txtTechnicalTitle, txtIndustry, txtWorkUnit, txtTaskTime, txtDivide, txtTechnicalTitleCode}
    End Function

    ''' <summary>
    ''' UcPersonInfo's rules and messages for the same fields.
    ''' </summary>
    Protected Overrides Function RowError(ByVal row As DataGridViewRow, ByRef column As Integer) As String
        ' Checks run in this order and stop at the first failure, returning its message and
        ' setting column for the caller. Example: a row with an empty name and a malformed
        ' birthday reports only column 1.
        If IsEmpty(row.Cells(1).Value) Then
            column = 1
            Return "姓名(简体) 不能为空"
        ElseIf IsEmpty(row.Cells(2).Value) Then
            column = 2
            Return "出生日期 不能为空"
        ElseIf Not IsDate(row.Cells(2).Value) Then
            ' Reached only when the birthday is filled, so a blank date gets the empty message and
            ' never this one.
            column = 2
            Return "出生日期 格式不正确 如：2017-01-01"
        ElseIf IsEmpty(row.Cells(6).Value) Then
            column = 6
            Return "投入工时（月/年） 不能为空"
        ElseIf IsEmpty(row.Cells(7).Value) Then
            column = 7
            Return "课题中的分工 不能为空"
        End If
        ' Nothing means the row passed every check.
        Return Nothing
    End Function

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ShowRow()
    End Sub

    Private Sub txt_TextChanged(sender As Object, e As EventArgs) Handles txtNameSimplified.TextChanged, txtBirthday.TextChanged, txtTechnicalTitle.TextChanged, txtIndustry.TextChanged, txtWorkUnit.TextChanged, txtTaskTime.TextChanged, txtDivide.TextChanged, txtTechnicalTitleCode.TextChanged
        BoxChanged(sender)
    End Sub

    Private Sub txtNameSimplified_GotFocus(sender As Object, e As EventArgs) Handles txtNameSimplified.GotFocus, txtIndustry.GotFocus, txtWorkUnit.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        ' One handler serves the name, industry and work unit boxes, so all three share this hint.
        g_lblHint.Text = GetCharX(50)
    End Sub

    Private Sub txtBirthday_GotFocus(sender As Object, e As EventArgs) Handles txtBirthday.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = PRO_DATE
    End Sub

    Private Sub txtTechnicalTitle_GotFocus(sender As Object, e As EventArgs) Handles txtTechnicalTitle.GotFocus
        ' The hidden code box is passed along, so a pick from the code tree fills the name and the
        ' code that UcPersonInfo counts in row 16.
        SetSelectedCtrl(sender, txtTechnicalTitleCode, False, g_tvCode)
        g_lblHint.Text = COMMON_TREE
        ' The box's Tag names the code table the tree loads for this field.
        getNode(CStr(CType(sender, TextBoxEx).Tag), g_tvCode, Nothing, False, True)
    End Sub

    Private Sub txtTaskTime_GotFocus(sender As Object, e As EventArgs) Handles txtTaskTime.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        ' Marked required in the hint to match the empty check RowError makes on column 6.
        g_lblHint.Text = "投入工时（月/年）-必填"
    End Sub

    Private Sub txtTaskTime_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTaskTime.KeyPress
        CheckInputIsDecimal(sender, e, 2, 2, True)
    End Sub

    Private Sub txtDivide_GotFocus(sender As Object, e As EventArgs) Handles txtDivide.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        ' Required like task time; RowError checks it as column 7.
        g_lblHint.Text = "课题中的分工-必填"
    End Sub

End Class

' Handles the focus and keystroke events of the person-information input control. When a field
' gets focus, the handler marks it through SetSelectedCtrl and writes guidance into the shared
' label g_lblHint. Fields that take a standard code also load the code tree g_tvCode from the
' table named in the text box's Tag. Code fields block typing, so their values come only from the
' tree, and Backspace clears the whole value. Two long-text fields keep a remaining-length caption
' up to date, and some fields pass their keystrokes to shared validators. The working-time field
' is forced into the range 1 to 12 when it loses focus.
Imports System.Windows.Forms

Partial Public Class UcPersonInfo
    Inherits System.Windows.Forms.UserControl
    Implements IUserControl

    ''' <summary>
    ''' Code-list fields share one pattern: they pass the text box and its paired label to
    ''' SetSelectedCtrl, show the same instruction for picking a code, and fill g_tvCode from the
    ''' Tag's table name. The handlers differ only in the controls they use and in the two flags
    ''' they pass to getNode.
    ''' </summary>
    Private Sub txtCredentialsType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCredentialsType.GotFocus
        '设置选中标志
        SetSelectedCtrl(sender, lblCredentialsType, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        ' The sender must be a TextBoxEx, or the cast throws. Its Tag must hold the table name
        ' used to fill the tree.
        Dim TextBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim tableName As String = CStr(TextBox.Tag)
        getNode(tableName, g_tvCode, Nothing, False, True)
    End Sub

    ''' <summary>
    ''' Free-text fields pass Nothing for both controls to SetSelectedCtrl and do not touch the
    ''' tree's contents. Only the hint changes, here with a prefix added to the text that GetByteX
    ''' builds for a limit of 30.
    ''' </summary>
    Private Sub txtCredentialsCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCredentialsCode.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "证件号码，" & GetByteX(30)
    End Sub

    Private Sub txtIndustry_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIndustry.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "从事专业。"
    End Sub

    Private Sub txtTechnicalTitle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTechnicalTitle.GotFocus
        '设置选中标志
        SetSelectedCtrl(sender, lblTechnicalTitle, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim TextBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim tableName As String = CStr(TextBox.Tag)
        getNode(tableName, g_tvCode, Nothing, False, True)
    End Sub

    Private Sub txtTechnicalTitleDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTechnicalTitleDate.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "按""年月日（YYYY-MM-DD）""格式填写，如果不清楚具体日期，请将""日（DD）""填写为""01""。"
    End Sub

    Private Sub txtAdministrativeDuties_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdministrativeDuties.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = GetCharX(50)
    End Sub

    Private Sub txtDiploma_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiploma.GotFocus
        '设置选中标志
        SetSelectedCtrl(sender, lblDiploma, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim TextBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim tableName As String = CStr(TextBox.Tag)
        getNode(tableName, g_tvCode, Nothing, False, True)
    End Sub

    Private Sub txtIsDoctoralSupervisor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIsDoctoralSupervisor.GotFocus
        '设置选中标志
        SetSelectedCtrl(sender, lblIsDoctoralSupervisor, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim TextBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim tableName As String = CStr(TextBox.Tag)
        getNode(tableName, g_tvCode, Nothing, False, True)
    End Sub

    Private Sub txtPostdoctoral_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPostdoctoral.GotFocus
        '设置选中标志
        SetSelectedCtrl(sender, lblPostdoctoral, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim TextBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim tableName As String = CStr(TextBox.Tag)
        getNode(tableName, g_tvCode, Nothing, False, True)
    End Sub

    Private Sub txtFaxNumber_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFaxNumber.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = GetByteX(30)
    End Sub

    Private Sub txtFinalDegree_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFinalDegree.GotFocus
        '设置选中标志
        SetSelectedCtrl(sender, lblFinalDegree, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim TextBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim tableName As String = CStr(TextBox.Tag)
        getNode(tableName, g_tvCode, Nothing, False, True)
    End Sub

    Private Sub txtAwardDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAwardDate.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "按""年月日（YYYY-MM-DD）""格式填写，如果不清楚具体日期，请将""日（DD）""填写为""01""。"
    End Sub

    Private Sub txtAwardArea_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAwardArea.GotFocus
        '设置选中标志
        SetSelectedCtrl(sender, lblAwardArea, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim TextBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim tableName As String = CStr(TextBox.Tag)
        ' Unlike the other code fields, this one passes False as the last argument to getNode.
        getNode(tableName, g_tvCode, Nothing, False, False)
    End Sub

    Private Sub txtAwardSchool_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAwardSchool.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = GetCharX(50)
    End Sub

    Private Sub txtOfficePhone_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOfficePhone.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "不超过30个字符，应在电话号码前写明区号，如010-12345678。"
    End Sub

    Private Sub txtHomePhone_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHomePhone.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "不超过30个字符，应在电话号码前写明区号，如010-12345678。"
    End Sub

    Private Sub txtMobilePhone_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMobilePhone.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = GetByteX(30)
    End Sub

    Private Sub txtEmail_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = GetByteX(255)
    End Sub

    Private Sub txtPersonalWebpage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPersonalWebPage.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "个人网页。"
    End Sub

    Private Sub txtWorkUnit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWorkUnit.GotFocus
        '设置选中标志
        SetSelectedCtrl(sender, lblWorkUnit, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim TextBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim tableName As String = CStr(TextBox.Tag)
        getNode(tableName, g_tvCode, Nothing, False, True)
    End Sub

    Private Sub txtDepartment_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDepartment.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "所在院系"
    End Sub

    Private Sub txtAddress_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = GetByteX(255)
    End Sub

    Private Sub txtPostalCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPostalCode.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = GetByteX(6)
    End Sub

    Private Sub txtLanguage1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLanguage1.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = GetByteX(15)
    End Sub

    Private Sub txtLanguage2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLanguage2.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = GetByteX(15)
    End Sub

    Private Sub txtDegree1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDegree1.GotFocus
        '设置选中标志
        SetSelectedCtrl(sender, lblDegree1, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim TextBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim tableName As String = CStr(TextBox.Tag)
        ' The degree and code fields pass True as the fourth argument to getNode, where the
        ' single-code fields pass False.
        getNode(tableName, g_tvCode, Nothing, True, True)
    End Sub

    Private Sub txtDegree2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDegree2.GotFocus
        '设置选中标志
        SetSelectedCtrl(sender, lblDegree2, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim TextBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim tableName As String = CStr(TextBox.Tag)
        getNode(tableName, g_tvCode, Nothing, True, True)
    End Sub

    Private Sub txtCode1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode1.GotFocus
        '设置选中标志
        SetSelectedCtrl(Nothing, sender, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim TextBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim tableName As String = CStr(TextBox.Tag)
        getNode(tableName, g_tvCode, Nothing, True, True)
    End Sub

    Private Sub txtCode2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode2.GotFocus
        '设置选中标志
        SetSelectedCtrl(Nothing, sender, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim TextBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim tableName As String = CStr(TextBox.Tag)
        getNode(tableName, g_tvCode, Nothing, True, True)
    End Sub

    Private Sub txtCode3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode3.GotFocus
        '设置选中标志
        SetSelectedCtrl(Nothing, sender, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim TextBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim tableName As String = CStr(TextBox.Tag)
        getNode(tableName, g_tvCode, Nothing, True, True)
    End Sub

    Private Sub txtDivide_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDivide.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "课题中的分工-必填"
    End Sub

    Private Sub txtTaskTime_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaskTime.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "投入工时（月/年）-必填"
    End Sub

    Private Sub txtParttimeJob_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtParttimeJob.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = GetCharX(45)
    End Sub

    Private Sub txtIntroduction_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIntroduction.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = GetCharX(300)
    End Sub

    ''' <summary>
    ''' Any key except Backspace is blocked, so the only way to set this field is by picking from
    ''' the code tree. Backspace clears both the code text and the description in lblDegree1 at
    ''' once, so the two never show different values. The key is then passed on to the already empty
    ''' box.
    ''' </summary>
    Private Sub txtDegree1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDegree1.KeyPress
        If e.KeyChar = ControlChars.Back Then
            Me.txtDegree1.Text = ""
            Me.lblDegree1.Text = ""
            e.Handled = False '允许退格
        Else
            e.Handled = True '禁止输入
        End If
    End Sub

    Private Sub txtDegree2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDegree2.KeyPress
        If e.KeyChar = ControlChars.Back Then
            ' Behaves the same as txtDegree1_KeyPress, for the second degree and its label.
            Me.txtDegree2.Text = ""
            Me.lblDegree2.Text = ""
            e.Handled = False '允许退格
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtCode1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode1.KeyPress
        If e.KeyChar = ControlChars.Back Then
            ' These code fields have no description label, so Backspace clears only the text box.
            Me.txtCode1.Text = ""
            e.Handled = False '允许退格
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtCode2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode2.KeyPress
        If e.KeyChar = ControlChars.Back Then
            Me.txtCode2.Text = ""
            e.Handled = False '允许退格
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtCode3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode3.KeyPress
        If e.KeyChar = ControlChars.Back Then
            Me.txtCode3.Text = ""
            e.Handled = False '允许退格
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtParttimeJob_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtParttimeJob.KeyPress
        ' The remaining count is half the bytes left, rounded down. For example, a MaxByteLength
        ' of 90 with text measured at 11 gives Floor(79 / 2) = 39. When the text is over the
        ' limit, the result is negative: -3 / 2 rounds down to -2.
        Dim remainLength As Integer = CInt(Math.Floor((txtParttimeJob.MaxByteLength - GetByteLength(txtParttimeJob.Text)) / 2))
        lblParttimeJob.Text = " 学术兼职（限输入" & remainLength.ToString & "字）"
    End Sub

    Private Sub txtParttimeJob_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtParttimeJob.TextChanged
        ' KeyPress fires before the typed character reaches the text, so its count still reflects
        ' the text before the keystroke. This TextChanged handler recomputes the count after every
        ' edit, including pasted text, so the caption ends up correct.
        Dim remainLength As Integer = CInt(Math.Floor((txtParttimeJob.MaxByteLength - GetByteLength(txtParttimeJob.Text)) / 2))
        lblParttimeJob.Text = " 学术兼职（限输入" & remainLength.ToString & "字）"
    End Sub

    Private Sub txtIntroduction_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIntroduction.KeyPress
        Dim remainLength As Integer = CInt(Math.Floor((txtIntroduction.MaxByteLength - GetByteLength(txtIntroduction.Text)) / 2))
        lblIntroduction.Text = " 申请人简介（限输入" & remainLength.ToString & "字）"
    End Sub

    Private Sub txtIntroduction_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIntroduction.TextChanged
        Dim remainLength As Integer = CInt(Math.Floor((txtIntroduction.MaxByteLength - GetByteLength(txtIntroduction.Text)) / 2))
        lblIntroduction.Text = " 申请人简介（限输入" & remainLength.ToString & "字）"
    End Sub

    Private Sub txtMobilePhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMobilePhone.KeyPress
        ' Keystroke filtering for the phone number is left entirely to CheckInputIsPhone, which
        ' receives the event arguments and so can cancel the key.
        CheckInputIsPhone(sender, e)
    End Sub

    Private Sub txtPostalCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPostalCode.KeyPress
        ' The postal code is filtered by CheckInputIsInteger with an argument of 10.
        CheckInputIsInteger(sender, e, 10)
    End Sub

    Private Sub txtTaskTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTaskTime.KeyPress
        ' Typed characters are limited by CheckInputIsDecimal. Pasted text can still bypass it,
        ' which is why the LostFocus handler below checks the value again.
        CheckInputIsDecimal(sender, e, 2, 2, True)
    End Sub

    ''' <summary>
    ''' Runs only when IsEmpty reports that there is text. The value is clamped into the range 1 to
    ''' 12 and then rewritten in parsed form.
    ''' </summary>
    Private Sub txtTaskTime_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaskTime.LostFocus
        Dim textBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim value As Decimal
        If IsEmpty(textBox.Text) = False Then
            ' Text that is no Decimal in the current culture, such as a lone "." or pasted
            ' letters, is cleared, so the check on saving asks for the field again.
            If Not Decimal.TryParse(textBox.Text, value) Then
                textBox.Text = ""
            ElseIf Decimal.Parse(textBox.Text) > 12 Then
                textBox.Text = "12"
            ElseIf Decimal.Parse(textBox.Text) < 1 Then
                textBox.Text = "1"
            Else
                ' Rewriting the text from the parsed Decimal normalises its form: " 03" becomes
                ' "3". Decimal keeps its written scale, so "3.50" stays "3.50".
                textBox.Text = CStr(Decimal.Parse(textBox.Text))
            End If
        End If
    End Sub

    ''' <summary>
    ''' The IUserControl list operations have empty bodies here. Calling them through the interface
    ''' does nothing, and Add returns the Boolean default, False.
    ''' </summary>
    Public Function Add() As Boolean Implements IUserControl.Add
    End Function

    Public Sub Del() Implements IUserControl.Del
    End Sub

    Public Sub MoveDown() Implements IUserControl.MoveDown
    End Sub

    Public Sub MoveUp() Implements IUserControl.MoveUp
    End Sub
End Class

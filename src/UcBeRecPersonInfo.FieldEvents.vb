' Field-level event handlers for a personal-information entry control. Each GotFocus handler calls
' SetSelectedCtrl with the shared g_tvCode tree and writes guidance into the shared g_lblHint
' label. Coded fields also pass their textbox and paired label, then hand the textbox Tag to
' getNode. KeyPress handlers on the coded boxes block typing except Backspace, so a value can only
' arrive from outside the keyboard path. Two long text fields keep a remaining-length caption
' current on both KeyPress and TextChanged.
Imports Microsoft.Office.Interop
Partial Public Class UcBeRecPersonInfo
    Inherits System.Windows.Forms.UserControl
    Implements IUserControl

#Region "主界面及属性声明"

#Region "本地函数"

    ''' <summary>
    ''' Coded-field pattern: the textbox and its paired label go to SetSelectedCtrl, so a later pick
    ''' from g_tvCode knows where to write. The hint points the user at the code list instead of
    ''' typing.
    ''' </summary>
    Private Sub txtFinalDegree_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFinalDegree.GotFocus
        SetSelectedCtrl(sender, lblFinalDegree, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        ' The cast throws InvalidCastException if this handler is ever wired to a control that is
        ' not a TextBoxEx.
        Dim txtBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim strTag As String = CStr(txtBox.Tag)
        ' The Tag string is the only per-field input to getNode. CStr turns a Nothing Tag into
        ' Nothing rather than an empty string. This field passes False, True as the two trailing
        ' flags, the same as txtWorkUnit.
        getNode(strTag, g_tvCode, Nothing, False, True)
    End Sub

    ''' <summary>
    ''' The date is typed freely, so Nothing is passed in both control slots and no code target
    ''' stays selected from a previously focused field.
    ''' </summary>
    Private Sub txtAwardDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAwardDate.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "按""年月日（YYYY-MM-DD）""格式填写，如果不清楚具体日期，请将""日（DD）""填写为""01""。"
    End Sub

    Private Sub txtAwardArea_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAwardArea.GotFocus
        SetSelectedCtrl(sender, lblAwardArea, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim txtBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim strTag As String = CStr(txtBox.Tag)
        ' This is the only coded field that passes False for the last flag. Every other getNode
        ' call in this file passes True there.
        getNode(strTag, g_tvCode, Nothing, False, False)
    End Sub

    Private Sub txtAwardSchool_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAwardSchool.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        ' Length hints come from HintModule. GetCharX is used for the longer prose fields and
        ' GetByteX for phone, email, address, postal code and language fields.
        g_lblHint.Text = HintModule.GetCharX(50)
    End Sub

    Private Sub txtOfficePhone_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOfficePhone.GotFocus
        ' Free-text fields clear the code target the same way, so leaving a coded field and
        ' focusing one of these cannot leave a stale selection pointing at the old textbox.
        Call SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "不超过30个字符，应在电话号码前写明区号，如010-12345678。"
    End Sub

    Private Sub txtHomePhone_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHomePhone.GotFocus
        Call SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "不超过30个字符，应在电话号码前写明区号，如010-12345678。"
    End Sub

    Private Sub txtMobilePhone_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMobilePhone.GotFocus
        Call SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = HintModule.GetByteX(30)
    End Sub

    Private Sub txtEmail_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.GotFocus
        Call SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = HintModule.GetByteX(255)
    End Sub

    Private Sub txtPersonalWebpage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPersonalWebPage.GotFocus
        Call SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "个人网页。"
    End Sub

    ''' <summary>
    ''' Same flags as txtFinalDegree: False, True.
    ''' </summary>
    Private Sub txtWorkUnit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWorkUnit.GotFocus
        SetSelectedCtrl(sender, lblWorkUnit, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim txtBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim strTag As String = CStr(txtBox.Tag)
        getNode(strTag, g_tvCode, Nothing, False, True)
    End Sub

    Private Sub txtDepartment_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDepartment.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = "所在院系"
    End Sub

    Private Sub txtAddress_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress.GotFocus
        Call SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = HintModule.GetByteX(255)
    End Sub

    Private Sub txtPostalCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPostalCode.GotFocus
        Call SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = HintModule.GetByteX(6)
    End Sub

    Private Sub txtLanguage1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLanguage1.GotFocus
        Call SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = HintModule.GetByteX(15)
    End Sub

    Private Sub txtLanguage2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLanguage2.GotFocus
        Call SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = HintModule.GetByteX(15)
    End Sub

    Private Sub txtDegree1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDegree1.GotFocus
        ' Degree fields pass True, True to getNode. These are exactly the fields, together with
        ' txtCode1 to txtCode3, whose KeyPress handler rejects typed characters.
        SetSelectedCtrl(sender, lblDegree1, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim txtBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim strTag As String = CStr(txtBox.Tag)
        getNode(strTag, g_tvCode, Nothing, True, True)
    End Sub
    Private Sub txtDegree2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDegree2.GotFocus
        SetSelectedCtrl(sender, lblDegree2, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim txtBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim strTag As String = CStr(txtBox.Tag)
        getNode(strTag, g_tvCode, Nothing, True, True)
    End Sub

    Private Sub txtCode1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode1.GotFocus
        ' Unlike the degree fields, the textbox itself goes in the second argument and the first
        ' is Nothing, because these code boxes have no separate description label to fill.
        SetSelectedCtrl(Nothing, sender, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim txtBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim strTag As String = CStr(txtBox.Tag)
        getNode(strTag, g_tvCode, Nothing, True, True)
    End Sub

    Private Sub txtCode2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode2.GotFocus
        SetSelectedCtrl(Nothing, sender, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim txtBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim strTag As String = CStr(txtBox.Tag)
        getNode(strTag, g_tvCode, Nothing, True, True)
    End Sub

    Private Sub txtCode3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode3.GotFocus
        SetSelectedCtrl(Nothing, sender, False, g_tvCode)
        g_lblHint.Text = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
        Dim txtBox As TextBoxEx = CType(sender, TextBoxEx)
        Dim strTag As String = CStr(txtBox.Tag)
        getNode(strTag, g_tvCode, Nothing, True, True)
    End Sub

    Private Sub txtParttimeJob_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtParttimeJob.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = HintModule.GetCharX(45)
    End Sub

    Private Sub txtIntroduction_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIntroduction.GotFocus
        SetSelectedCtrl(Nothing, Nothing, False, g_tvCode)
        g_lblHint.Text = HintModule.GetCharX(400)
    End Sub


    ''' <summary>
    ''' Every key except Backspace is swallowed (Handled = True), so the box cannot be typed into.
    ''' Backspace empties both the textbox and lblDegree1 at once, so the shown description never
    ''' outlives a removed value.
    ''' </summary>
    Private Sub txtDegree1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDegree1.KeyPress
        If e.KeyChar = ControlChars.Back Then
            Me.txtDegree1.Text = ""
            Me.lblDegree1.Text = ""
            ' Handled stays False so the Backspace still reaches the box. The text is already
            ' empty, so it has nothing left to delete.
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtDegree2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDegree2.KeyPress
        If e.KeyChar = ControlChars.Back Then
            Me.txtDegree2.Text = ""
            Me.lblDegree2.Text = ""
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same blocking as the degree boxes, but only the textbox is cleared because no label is
    ''' paired with it.
    ''' </summary>
    Private Sub txtCode1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode1.KeyPress
        If e.KeyChar = ControlChars.Back Then
            Me.txtCode1.Text = ""
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub txtCode2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode2.KeyPress
        If e.KeyChar = ControlChars.Back Then
            Me.txtCode2.Text = ""
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub txtCode3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode3.KeyPress
        If e.KeyChar = ControlChars.Back Then
            Me.txtCode3.Text = ""
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub




    ''' <summary>
    ''' KeyPress fires before the typed character is added to Text, so this caption reflects the
    ''' text as it was before the key. The TextChanged handler below brings it up to date
    ''' afterwards.
    ''' </summary>
    Private Sub txtParttimeJob_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtParttimeJob.KeyPress
        Dim lngLength As Integer

        ' Remaining count is half the unused byte budget, rounded down, treating one character as
        ' two bytes. Example: MaxByteLength 90 with 13 bytes used gives (90-13)/2 = 38.5, floored
        ' to 38. If the text exceeds the limit the result goes negative, e.g. -3/2 = -1.5 floors
        ' to -2.
        lngLength = CInt(Math.Floor((txtParttimeJob.MaxByteLength - UtilsModule.GetByteLength(txtParttimeJob.Text)) / 2))
        lblParttimeJob.Text = " 学术兼职（限输入" & lngLength.ToString & "字）"
    End Sub

    ''' <summary>
    ''' Covers changes that bypass KeyPress, such as paste or text set from code, and refreshes
    ''' after a typed key, so the caption ends up matching the current text.
    ''' </summary>
    Private Sub txtParttimeJob_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtParttimeJob.TextChanged
        Dim lngLength As Integer
        lngLength = CInt(Math.Floor((txtParttimeJob.MaxByteLength - UtilsModule.GetByteLength(txtParttimeJob.Text)) / 2))
        lblParttimeJob.Text = " 学术兼职（限输入" & lngLength.ToString & "字）"
    End Sub

    Private Sub txtIntroduction_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIntroduction.KeyPress
        Dim lngLength As Integer

        ' Same half-of-remaining-bytes formula as txtParttimeJob, using this box's own
        ' MaxByteLength.
        lngLength = CInt(Math.Floor((txtIntroduction.MaxByteLength - UtilsModule.GetByteLength(txtIntroduction.Text)) / 2))
        lblIntroduction.Text = " 当前从事的教学、研究工作简介（限输入" & lngLength.ToString & "字）"

    End Sub

    ''' <summary>
    ''' Keeps the introduction caption correct after paste, programmatic assignment, or the
    ''' character just typed.
    ''' </summary>
    Private Sub txtIntroduction_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIntroduction.TextChanged
        Dim lngLength As Integer
        lngLength = CInt(Math.Floor((txtIntroduction.MaxByteLength - UtilsModule.GetByteLength(txtIntroduction.Text)) / 2))
        lblIntroduction.Text = " 当前从事的教学、研究工作简介（限输入" & lngLength.ToString & "字）"
    End Sub

    Private Sub txtMobilePhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMobilePhone.KeyPress
        ' Per-key filtering is delegated to CheckInputIsPhone, which receives the event args and
        ' so can set Handled to reject a key.
        Call CheckInputIsPhone(sender, e)
    End Sub

    Private Sub txtPostalCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPostalCode.KeyPress
        ' Per-key filtering is delegated to CheckInputIsInteger, with 10 passed through unchanged.
        Call CheckInputIsInteger(sender, e, 10)
    End Sub

#End Region


#Region "IUserControl 接口"

    ''' <summary>
    ''' The IUserControl members have empty bodies here, so add, delete and reorder requests do
    ''' nothing for this control. Add returns False, the default value of an unassigned Boolean
    ''' function result.
    ''' </summary>
    Public Function Add() As Boolean Implements IUserControl.Add

    End Function
    Public Sub Del() Implements IUserControl.Del

    End Sub
    Public Sub MoveDown() Implements IUserControl.MoveDown

    End Sub
    Public Sub MoveUp() Implements IUserControl.MoveUp

    End Sub

#End Region

#End Region

End Class

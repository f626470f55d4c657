' Shared state and helpers for the task-pane forms: the current form, document, code tree, query
' button, and two dictionaries that map a tree node's Tag string to its user control and its
' button-state handler. getNode and getSubNode fill a TreeView from the SQLite code_info table and
' put the name in the Tag only of nodes without children; SetSelectedCtrl and CheckAllChildNodes
' prepare and drive that tree. The KeyPress filters, regex checks, byte counter and IDCardValidate
' validate input. CheckCloseForm and DoCheckCloseForm cancel a form close while a control reports
' it cannot exit.
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

''' <summary>
''' 声明为模块，变量默认为编译到内存中，整个程序周期一直存在；全局变量
''' </summary>
Friend Module UtilsModule
#Region "设置文本任务窗格相关控件，获取控件值"
    ''' <summary>
    ''' 当前窗体，设置为全局变量；用于设置标题栏以及文档命令栏上的图表按钮
    ''' </summary>
    ''' <remarks></remarks>
    Public g_form As Form
    ''' <summary>
    ''' 当前活动文档
    ''' </summary>
    ''' <remarks></remarks>
    Public g_doc As Microsoft.Office.Interop.Word.Document
    ''' <summary>
    ''' 如果点击的是文本笔，则设置文本笔，以便齿轮按钮点击时调用
    ''' </summary>
    ''' <remarks></remarks>
    Public g_candidate As TextBoxEx

    '窗体底部左联（open_box,open_img）有两种情况，文档情况，窗体情况
    '文档情况基本上是点击了设置文本值（setValueClick）
    '窗体情况基本上是点击了右侧查询按钮（btnQuery_click）
    '设置一个全局变量g_docType：
    '空表示窗体情况（重新是查询）；
    '不空表示文档情况（值是文档的值，即齿类型）
    Public g_docType As String

    ''' <summary>
    ''' Target controls recorded by SetSelectedCtrl; a non-Nothing selectedCtrl is what enables
    ''' g_btnQuery.
    ''' </summary>
    Public selectedCtrl, selectedCtrl2 As Control

    Public g_tvCode As Windows.Forms.TreeView

    ''' <summary>
    ''' Must be assigned before SetSelectedCtrl runs, because that method sets its Enabled without
    ''' checking for Nothing.
    ''' </summary>
    Public g_btnQuery As Control

    Public g_lblHint As Label

    Public g_multipleChooseStr As String

    ''' <summary>
    ''' DoCheckCloseForm indexes this and _UCStateTables with the same tree-node Tag string, so a
    ''' tag present in one must be present in the other or the lookup throws KeyNotFoundException.
    ''' </summary>
    Public _UCTables As Dictionary(Of String, IUserControl)

    Public _UCStateTables As Dictionary(Of String, IButtonEvent)

    ''' <summary>
    ''' Key of the control currently shown in the content panel; DoCheckCloseForm points it at the
    ''' control that blocked closing.
    ''' </summary>
    Public _CurrentUCIndex As String

    Public g_ProjectInfo As New ProjectInfo()

    Public g_personInfo_type_1 As New PesonnelInfo()
#End Region

    '************************************【通用实用方法】********************************************
#Region "判断时候为空"
    ''' <summary>
    ''' True for Nothing or a zero-length String; a string of spaces, DBNull or any non-string value
    ''' such as 0 returns False.
    ''' </summary>
    Public Function IsEmpty(ByVal obj As Object) As Boolean
        Dim result As Boolean = False
        If obj Is Nothing Then
            result = True
        End If
        If TypeOf (obj) Is String Then
            If CStr(obj).Length = 0 Then
                result = True
            End If
        End If
        Return result
    End Function
#End Region
#Region "日期及Email格式检查，通过返回True"
    ''' <summary>
    ''' The trailing ? makes the whole pattern optional, so an empty string passes. Days 01 to 28
    ''' are allowed in every month, 29 and 30 in all months but February, and 31 only in months 01,
    ''' 03, 05, 07, 08, 10 and 12. The date 02-29 is allowed only in leap years: 2024-02-29 and
    ''' 2000-02-29 pass, while 1900-02-29 fails because 19 is not a multiple of 4. A one-digit month
    ''' such as 2024-2-05 fails.
    ''' </summary>
    Dim dateReg As Regex = New Regex("^(([0-9]{4}[-]((0[1-9]|1[0-2])[-](0[1-9]|1[0-9]|2[0-8])|(0[13-9]|1[0-2])[-](29|30)|((0[13578]|1[02])[-]31)))|((([0-9]{2})(0[48]|[2468][048]|[13579][26])|((0[48]|[2468][048]|[3579][26])00))-02-29))?$")
    ''' <summary>
    ''' 严格判断日期，只能为空 或 xxxx-xx-xx ，严格区分是因为出生日期等 如 2002.02 就不符合
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    Public Function IsDate(ByVal str As String) As Boolean
        Dim result As Boolean = False
        Dim strMatch As Match
        ' A Nothing argument makes Regex.Match throw ArgumentNullException.
        strMatch = dateReg.Match(str)
        If strMatch.Success Then
            result = True
        End If
        Return result
    End Function

    ''' <summary>
    ''' Accepts the same full dates as dateReg or a bare year-month such as 2024-05 with month 01 to
    ''' 12; the optional group again lets an empty string pass.
    ''' </summary>
    Dim dateReg2 As Regex = New Regex("^^((([0-9]{4}[-]((0[1-9]|1[0-2])[-](0[1-9]|1[0-9]|2[0-8])|(0[13-9]|1[0-2])[-](29|30)|((0[13578]|1[02])[-]31)))|((([0-9]{2})(0[48]|[2468][048]|[13579][26])|((0[48]|[2468][048]|[3579][26])00))-02-29))|([0-9]{4}[-](0[1-9]|1[0-2])))?$")
    ''' <summary>
    ''' 判断日期，能为空 yyyy-MM-dd   以及 yyyy-MM 格式，主要用于查询截止日期  &lt;= topicEndTime (传过来的就是yyyy-MM-dd)
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsDate2(ByVal str As String) As Boolean
        Dim result As Boolean = False
        Dim strMatch As Match
        strMatch = dateReg2.Match(str)
        If strMatch.Success Then
            result = True
        End If
        Return result
    End Function


    Dim emailReg As Regex = New Regex("^\w+((-\w+)|(\.\w+))*\@[A-Za-z0-9]+((\.|-)[A-Za-z0-9]+)*\.[A-Za-z0-9]+$")
    Public Function IsEmail(ByVal str As String) As Boolean
        Dim result As Boolean = False
        Dim strMatch As Match
        strMatch = emailReg.Match(str)
        If strMatch.Success Then
            result = True
        End If
        Return result
    End Function
#End Region

#Region "固话号码：（区号-号码-分机号(可为空)）"
    ''' <summary>
    ''' Requires a 3- or 4-digit area code and a hyphen, then 7 or 8 digits, then optionally a
    ''' hyphen and a 1- to 4-digit extension; digits without the area part, or an area code in
    ''' parentheses, fail.
    ''' </summary>
    Dim phoneReg As Regex = New Regex("^((\d{3,4})-)(\d{7,8})(-(\d{1,4}))?$")
    Public Function IsPhone(ByVal str As String) As Boolean
        Dim result As Boolean = False
        Dim strMatch As Match
        strMatch = phoneReg.Match(str)
        If strMatch.Success Then
            result = True
        End If
        Return result
    End Function
#End Region

#Region "查询|加载节点"
    ''' <summary>
    ''' 加载方法，需传入树形控件
    ''' </summary>
    ''' <param name="sqlTag">代码类型</param>
    ''' <param name="tv">树形控件</param>
    ''' <remarks></remarks>
    Public Sub getNode(ByVal sqlTag As String, ByVal tv As Windows.Forms.TreeView, Optional ByVal likeParm As String = Nothing, Optional hasSubNode As Boolean = False, Optional hasOrderBy As Boolean = True)
        ' With hasSubNode, only rows whose parent_code is 0 are fetched here and getSubNode fills
        ' the levels below; otherwise all enabled rows of the tag come back as a flat list whose
        ' nodes all get their name as Tag. A node's key is the trimmed code and its text is
        ' code-name. likeParm is wrapped as %likeParm% and must match the name or code at every
        ' level, so a root that doesn't match hides its matching descendants. Errors appear in a
        ' message box and are not rethrown.
        Try
            ' Paired with EndUpdate in Finally so that redrawing resumes even after an exception.
            tv.BeginUpdate()
            tv.Nodes.Clear()
            Dim sqlStr As String = "SELECT code,name,parent_code from code_info WHERE tag =@tag"
            If hasSubNode Then
                sqlStr = sqlStr + " and parent_code=0"
            End If
            sqlStr &= " and enabled=@enabled"

            Dim sqlTag1 As New SQLite.SQLiteParameter("@tag", sqlTag)
            Dim sqlBool1 As New SQLite.SQLiteParameter("@enabled", "true")
            If Not likeParm Is Nothing Then
                sqlStr = sqlStr & "  AND (name like @likeParm OR code like @likeParm) "
            End If
            If hasOrderBy Then
                sqlStr = sqlStr & " ORDER BY code ASC"
            End If


            '获取所有一级节点
            Dim sqlCmd As New SQLite.SQLiteCommand(sqlStr, DBHelper.GetConn)
            sqlCmd.Parameters.Add(sqlTag1)
            sqlCmd.Parameters.Add(sqlBool1)
            If Not likeParm Is Nothing Then
                sqlCmd.Parameters.Add(New SQLite.SQLiteParameter("@likeParm", "%" & likeParm & "%"))
            End If
            ' The connection stays open through the recursive getSubNode calls, which never open
            ' it themselves, and is closed in Finally.
            DBHelper.OpenConn()
            Dim dataReader As SQLite.SQLiteDataReader = sqlCmd.ExecuteReader()

            While (dataReader.Read())
                Dim _code As String = Trim(dataReader.Item("code"))
                Dim _name As String = dataReader.Item("name")
                '树形结点显示的值 = code + "-" + name
                Dim txt_name As String = _code + "-" + _name
                '单独遍历节点
                Dim treeNode As Windows.Forms.TreeNode = tv.Nodes.Add(_code, txt_name)
                If hasSubNode Then
                    getSubNode(_code, treeNode, _name, sqlTag, likeParm, hasOrderBy)
                Else
                    treeNode.Tag = _name
                End If
            End While
            dataReader.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "提示")
        Finally
            tv.EndUpdate()
            DBHelper.CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' 递归加载子节点
    ''' </summary>
    ''' <param name="parentCode">父节点code</param>
    ''' <param name="refNode">管理子节点的父节点</param>
    ''' <remarks></remarks>
    Private Sub getSubNode(ByVal parentCode As String, ByVal refNode As Windows.Forms.TreeNode, ByVal refTag As String, ByVal sqlTag As String, ByVal likeParm As String, ByVal hasOrderBy As Boolean)
        ' Runs once per node with that node's code. A node whose query returns no rows is a leaf
        ' and gets refTag, its name, as Tag; a node with children keeps Tag Nothing. Each child
        ' recurses one level deeper and opens its own reader while the parent's reader is still
        ' reading.
        Dim sqlStr As String = "SELECT code,name,parent_code FROM code_info WHERE parent_code=@parentCode AND tag=@tag "
        sqlStr += " and enabled=@enabled "
        If Not likeParm Is Nothing Then
            sqlStr = sqlStr & "  AND (name like @likeParm OR code like @likeParm) "
        End If
        If hasOrderBy Then
            sqlStr = sqlStr & " ORDER BY code ASC"
        End If

        Dim code As New SQLite.SQLiteParameter("@parentCode", parentCode)
        Dim tag As New SQLite.SQLiteParameter("@tag", sqlTag)
        Dim bool As New SQLite.SQLiteParameter("@enabled", "true")
        Dim sqlCmd As New SQLite.SQLiteCommand(sqlStr, DBHelper.GetConn)
        sqlCmd.Parameters.Add(code)
        sqlCmd.Parameters.Add(tag)
        sqlCmd.Parameters.Add(bool)
        If Not likeParm Is Nothing Then
            sqlCmd.Parameters.Add(New SQLite.SQLiteParameter("@likeParm", "%" & likeParm & "%"))
        End If

        Dim dataReader As SQLite.SQLiteDataReader = sqlCmd.ExecuteReader()
        If dataReader.HasRows = False Then
            refNode.Tag = refTag
            ' Return 没有这个是因为状态判断绑定tag问题，如果有下一级节点你点击刚刚插入的下一级节点，有可能会出问题，就是所有code都会变成插入的那个子节点
        End If

        While (dataReader.Read())
            Dim _code As String = Trim(dataReader.Item("code"))
            Dim _name As String = dataReader.Item("name")
            '树形结点显示的值 = code + "-" + name
            Dim txt_name As String = _code + "-" + _name
            '单独遍历节点
            Dim treeNode As Windows.Forms.TreeNode = refNode.Nodes.Add(_code, txt_name)
            getSubNode(_code, treeNode, _name, sqlTag, likeParm, hasOrderBy)
        End While
        dataReader.Close()
    End Sub

#End Region

#Region "树形结构（树状结构）树形目录结构 绑定、处理 全局事件"
    ''' <summary>
    ''' Clears the tree, turns its check boxes on for multipleChoose and off otherwise, writing
    ''' CheckBoxes only when it differs, then records the target controls.
    ''' </summary>
    Public Sub SetSelectedCtrl(ctrl1 As Control, ctrl2 As Control, multipleChoose As Boolean, tv As TreeView)
        tv.Nodes.Clear()
        If Not tv.CheckBoxes And multipleChoose Then
            tv.CheckBoxes = True
        ElseIf Not multipleChoose Then
            If tv.CheckBoxes Then
                tv.CheckBoxes = False
            End If
        End If
        selectedCtrl = ctrl1
        selectedCtrl2 = ctrl2
        If Not selectedCtrl Is Nothing Then
            g_btnQuery.Enabled = True
        Else
            g_btnQuery.Enabled = False
        End If
    End Sub
#Region "级联"
    ''' <summary>
    ''' 级联
    ''' </summary>
    ''' <param name="treeNode"></param>
    ''' <param name="nodeChecked"></param>
    ''' <remarks></remarks>
    Public Sub CheckAllChildNodes(ByVal treeNode As TreeNode, ByVal nodeChecked As Boolean)
        ' Setting Checked raises the TreeView's AfterCheck event for each descendant, so an
        ' AfterCheck handler that calls this method can re-enter it.
        For Each node As TreeNode In treeNode.Nodes
            node.Checked = nodeChecked
            If node.Nodes.Count > 0 Then
                CheckAllChildNodes(node, nodeChecked)
            End If
        Next
    End Sub
#End Region
#End Region

#Region "限制输入数字、小数 回车 退格 全选 粘贴等"
    ''' <summary>
    ''' 限制输入数字，可输入退格回车的大小,BackSpace退格=8，delete的值为46，Enter回车的值为13，
    ''' 0~9的值分别为48~57
    ''' a~z的值分别为97~122
    ''' A~Z的值分别为65~90
    ''' </summary>
    ''' <param name="sender">控件本身引用的对象</param>
    ''' <param name="e">按键事件</param>
    ''' <param name="maxLength">文本框可输入整数部分最大长度，默认为0，即可任意长度的整数，如果设定长度为5，整数部分可输入1~5位</param>
    ''' <remarks></remarks>
    Public Sub CheckInputIsInteger(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs, Optional ByVal maxLength As Integer = 0)
        ' Enter is always swallowed. Control characters (codes up to 31, Backspace included)
        ' always pass. A digit passes when text is selected, since it replaces that text;
        ' otherwise it is blocked once the trimmed text reaches maxLength. With maxLength 5 and
        ' text 12345, typing 6 is blocked, but typing it over a selected 5 is allowed. Minus
        ' signs, dots and letters are always blocked.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        Else
            If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar <= Chr(31) Then
                If e.KeyChar <= Chr(31) Or e.KeyChar = Chr(Keys.Back) Or DirectCast(sender, TextBox).SelectedText.Length > 0 Then
                    e.Handled = False
                Else
                    If maxLength <> 0 And DirectCast(sender, TextBox).Text.Trim.Length >= maxLength Then
                        e.Handled = True
                    End If
                End If
            Else
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' 限制输入小数
    ''' 在KeyPress事件中对输入字符串进行分析，如果输入的是小数点，则判断文本框是否已经输入了小数点。
    ''' 如果已输入有小数点，则再次输入小数点不会被记录于文本框中。
    ''' </summary>
    ''' <param name="sender">控件本身引用的对象</param>
    ''' <param name="e">按键事件</param>
    ''' <param name="decimalLen">文本框可输入小数部分最大位数</param>
    ''' <param name="maxLength">文本框可输入的总长度</param>
    ''' <param name="abs">是否可输入负数，默认为false，可输入负数</param>
    ''' <remarks></remarks>
    Public Sub CheckInputIsDecimal(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal decimalLen As Integer, Optional ByVal maxLength As Integer = 10, Optional ByVal abs As Boolean = False)
        ' Backspace or any selection lets the key through unchecked. Other digits are checked
        ' against the part of the number they would extend. At or before the dot, the integer part
        ' (length minus the dot and the decimals) is limited to maxLength; after the dot, the
        ' decimals are limited to decimalLen; with no dot, the whole length is limited to
        ' maxLength. With decimalLen 2, maxLength 3 and text 123.45, a digit at the end is blocked
        ' (2 decimals), and so is one at the start (integer part 6 - 1 - 2 = 3). With 12.4, a
        ' digit at the end is accepted.
        Dim txtThis As TextBox = DirectCast(sender, TextBox)
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        Else
            If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar <= Chr(31) Then
                If e.KeyChar = Chr(Keys.Back) Or txtThis.SelectedText.Length > 0 Then
                    e.Handled = False
                ElseIf txtThis.Text.Trim.IndexOf(".") > -1 Then
                    If Not txtThis.SelectionStart > txtThis.Text.Trim.IndexOf(".") Then
                        Dim subNum As Integer = txtThis.Text.Trim.Substring(txtThis.Text.Trim.IndexOf(".") + 1).Length
                        Dim intNum As Integer = txtThis.Text.Trim.Length - 1 - (subNum)
                        If intNum >= maxLength Then
                            e.Handled = True
                        Else
                            e.Handled = False
                        End If
                    ElseIf txtThis.Text.Trim.Substring(txtThis.Text.Trim.IndexOf(".") + 1).Length >= decimalLen Then
                        e.Handled = True
                    End If
                ElseIf txtThis.Text.Trim.IndexOf(".") = -1 Then
                    If Not (txtThis.Text.Trim.Length < maxLength) Then
                        e.Handled = True
                    End If
                End If
            Else
                ' A second dot is refused; the first is accepted at any caret position.
                If e.KeyChar = "." Then
                    If txtThis.Text.Trim.IndexOf(".") > -1 Then
                        e.Handled = True
                    End If
                ElseIf Not abs And e.KeyChar = "-" And txtThis.SelectionStart = 0 And (txtThis.SelectionLength > 0 Or Not txtThis.Text.StartsWith("-")) Then
                    ' abs = False (the default) allows a minus sign only with the caret at
                    ' position 0, and not in front of another one. abs = True blocks it.
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' 检查电话号码输入 
    ''' </summary>
    ''' <param name="sender">控件本身引用的对象</param>
    ''' <param name="e">按键事件</param>
    ''' <remarks></remarks>
    Public Sub CheckInputIsPhone(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Enter is swallowed; digits, control characters and the symbols ( ) + - are let through,
        ' and no length or order is enforced here.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        Else
            Dim thisControl As TextBox = DirectCast(sender, TextBox)
            If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar <= Chr(31) Or e.KeyChar = "("c Or e.KeyChar = ")"c Or e.KeyChar = "+"c Or e.KeyChar = "-"c Or e.KeyChar = Chr(Keys.Back) Or thisControl.SelectedText.Length > 0 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
#End Region

#Region "关闭窗口逻辑检查"
    ''' <summary>
    ''' Stops at the first control whose CanExit is False, so only one message is shown and that
    ''' control is left on screen. A node with an empty Tag is skipped, but its direct children are
    ''' still checked.
    ''' </summary>
    Public Sub CheckCloseForm(e As FormClosingEventArgs, pnlContent As Panel, tvContent As TreeView)
        ' Only two levels are scanned: top nodes and their direct children. A top node with
        ' children is judged by itself first, then by its children.
        For Each BlockNode As TreeNode In tvContent.Nodes
            If Not IsEmpty(BlockNode.Tag) Then
                If BlockNode.Nodes.Count > 0 Then
                    If DoCheckCloseForm(CStr(BlockNode.Tag), pnlContent, tvContent, BlockNode, e) Then
                        Return
                    End If
                    For Each SubNode As TreeNode In BlockNode.Nodes
                        If Not IsEmpty(SubNode.Tag) Then
                            If DoCheckCloseForm(CStr(SubNode.Tag), pnlContent, tvContent, SubNode, e) Then
                                Return
                            End If
                        End If
                    Next
                Else
                    If DoCheckCloseForm(CStr(BlockNode.Tag), pnlContent, tvContent, BlockNode, e) Then
                        Return
                    End If
                End If
            Else ' 是节点,作是否可编辑验证
                For Each SubNode As TreeNode In BlockNode.Nodes
                    If Not IsEmpty(SubNode.Tag) Then
                        If DoCheckCloseForm(CStr(SubNode.Tag), pnlContent, tvContent, SubNode, e) Then
                            Return
                        End If
                    End If
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' When the control for tag cannot exit, this clears the panel before adding that control so
    ''' only it is shown. It then selects the node, makes the control current, calls FindMyState on
    ''' it, sets e.Cancel to stop the close and tells the user which node is being edited. It
    ''' returns True in that case so CheckCloseForm stops scanning; False lets the scan continue.
    ''' </summary>
    Private Function DoCheckCloseForm(tag As String, pnlContent As Panel, tvContent As TreeView, treeNode As TreeNode, e As FormClosingEventArgs) As Boolean
        If Not _UCStateTables(tag).CanExit Then
            pnlContent.Controls.Clear()
            tvContent.SelectedNode = treeNode
            pnlContent.Controls.Add(CType(_UCTables(tag), Control))
            _CurrentUCIndex = CStr(treeNode.Tag)
            _UCStateTables(_CurrentUCIndex).FindMyState()
            e.Cancel = True
            Dim strError As String = "《"
            strError &= treeNode.Text & "》正在编辑中，请保存后再进行窗体关闭。" & Environment.NewLine & "如果不保存，请点击取消。"
            MsgBox(strError, MsgBoxStyle.OkOnly, "提示")
            Return True
        Else
            Return False
        End If
    End Function

#End Region

#Region "获取字节长度，使用GB2312编码，主要用于限制中文64个字节，256个字节"
    ''' <summary>
    ''' 获取传入字符串的字节长度
    ''' </summary>
    ''' <param name="str">传入的字符串</param>
    ''' <returns>字节长度</returns>
    ''' <remarks>使用GB2312编码，主要用于限制中文64个字节，256个字节</remarks>
    Public Function GetByteLength(str As String) As Integer
        ' Counts bytes in code page 936, where ASCII characters take one byte and Chinese
        ' characters take two, so "ab中" gives 4; TextBoxEx counts with the same encoding.
        Return System.Text.Encoding.GetEncoding(936).GetByteCount(str)
    End Function
#End Region

#Region "切换窗体只读（编辑|保存状态），使用递归，遍历容器控件包括其内部的文本输入框控件，更改只读状态"
    ''' <summary>
    ''' Recurses only into Panel and its subclasses. TextBox (TextBoxEx included) and NumericUpDown
    ''' children are switched, but ctrl itself is not, and controls inside a GroupBox or another
    ''' non-Panel container are never reached.
    ''' </summary>
    Public Sub SetCtrlEnabled(ctrl As Control, bool As Boolean)
        For Each ctrl_p As Control In ctrl.Controls
            If TypeOf (ctrl_p) Is TextBox Then
                ctrl_p.Enabled = bool
            End If
            If TypeOf (ctrl_p) Is NumericUpDown Then
                ctrl_p.Enabled = bool
            End If
            If TypeOf (ctrl_p) Is Panel Then
                SetCtrlEnabled(ctrl_p, bool)
            End If
        Next
    End Sub

#End Region

#Region "弹出提示信息"
    Public Sub alertMsg(ByVal msg As String, Optional ByVal title As String = "提示")
        MsgBox(msg, MsgBoxStyle.OkOnly, title)
    End Sub
#End Region


#Region "地区编码常量类"
    Public versionNo As String = "V3.0.0"
    Public versionInfo As String = "研制单位：示例软件工作室   版本" & versionNo
    ''' <summary>
    ''' 获得地区编码集合
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetAreaCode() As Dictionary(Of String, String)
        ' Builds a new dictionary on each call, keyed by the two-digit region prefix that
        ' IDCardValidate checks against the first two characters of an ID number.
        Dim AreaCode As New Dictionary(Of String, String)
        AreaCode.Add("11", "北京")
        AreaCode.Add("12", "天津")
        AreaCode.Add("13", "河北")
        AreaCode.Add("14", "山西")
        AreaCode.Add("15", "内蒙古")
        AreaCode.Add("21", "辽宁")
        AreaCode.Add("22", "吉林")
        AreaCode.Add("23", "黑龙江")
        AreaCode.Add("31", "上海")
        AreaCode.Add("32", "江苏")
        AreaCode.Add("33", "浙江")
        AreaCode.Add("34", "安徽")
        AreaCode.Add("35", "福建")
        AreaCode.Add("36", "江西")
        AreaCode.Add("37", "山东")
        AreaCode.Add("41", "河南")
        AreaCode.Add("42", "湖北")
        AreaCode.Add("43", "湖南")
        AreaCode.Add("44", "广东")
        AreaCode.Add("45", "广西")
        AreaCode.Add("46", "海南")
        AreaCode.Add("50", "重庆")
        AreaCode.Add("51", "四川")
        AreaCode.Add("52", "贵州")
        AreaCode.Add("53", "云南")
        AreaCode.Add("54", "西藏")
        AreaCode.Add("61", "陕西")
        AreaCode.Add("62", "甘肃")
        AreaCode.Add("63", "青海")
        AreaCode.Add("64", "宁夏")
        AreaCode.Add("65", "新疆")
        AreaCode.Add("71", "台湾")
        AreaCode.Add("81", "香港")
        AreaCode.Add("82", "澳门")
        AreaCode.Add("91", "国外")
        Return AreaCode
    End Function
#End Region

#Region "身份证号15,18位数字,最后一位是校验位,可能为数字或字符X"
    ''' <summary>
    ''' 身份证号15,18位数字,最后一位是校验位,可能为数字或字符X
    ''' </summary>
    ''' <param name="IDCardStr">身份证号</param>
    ''' <returns>返回 "" 正常，返回其它值，即错误信息说明</returns>
    ''' <remarks></remarks>
    Public Function IDCardValidate(ByVal IDCardStr As String) As String
        ' Returns "" when valid and a message otherwise. The checks run in order: two-digit region
        ' prefix, length 15 or 18 with digits where required, the embedded date through this
        ' module's regex IsDate, and for 18 characters the final check character. Both lengths are
        ' first brought to a 17-character form whose positions 6 to 13 hold yyyyMMdd.
        IDCardValidate = ""
        Try
            ' Lower-casing lets a trailing X match the "x" in Valicode.
            IDCardStr = LCase(IDCardStr)
            Dim IDCardLen As Integer = Len(IDCardStr)
            Dim yyyyMMdd As String = ""
            Dim AreaCodeDic As Dictionary(Of String, String) = GetAreaCode()
            ' The region check runs before the length check, so an input shorter than two
            ' characters is reported as a region error.
            If Not AreaCodeDic.ContainsKey(Left(IDCardStr, 2)) OrElse AreaCodeDic.Item(Left(IDCardStr, 2)) Is Nothing Then
                IDCardValidate = "身份证号地区编码错误(" & IDCardStr & ",前2位：" & Left(IDCardStr, 2) & ")"
                Exit Function
            End If
            If IDCardLen = 15 Then
                If Not IsNumeric(IDCardStr) Then
                    IDCardValidate = "15位身份证号都应为数字(" & IDCardStr & ")"
                    Exit Function
                End If
                ' A 15-digit number has a two-digit year; inserting 19 after the six region
                ' characters turns characters 491231 at positions 7 to 12 into year 1949, month
                ' 12, day 31 for the checks below.
                yyyyMMdd = IDCardStr.Substring(0, 6) & "19" & IDCardStr.Substring(6)
            ElseIf IDCardLen = 18 Then

                If Not IsNumeric(Left(IDCardStr, 17)) Then
                    IDCardValidate = "18位身份证号码前17位应为数字（前17位：" & Left(IDCardStr, 17) & "）"
                    Exit Function
                End If
                yyyyMMdd = Left(IDCardStr, 17)
            Else
                IDCardValidate = "身份证号不是15位或18位(" & IDCardStr & ",实际位数：" & IDCardLen & ")"
                Exit Function
            End If
            '验证年月日是否有效（前面已经验证为数字）
            Dim yyyy As String = yyyyMMdd.Substring(6, 4)
            Dim MM As String = yyyyMMdd.Substring(10, 2)
            Dim dd As String = yyyyMMdd.Substring(12, 2)
            ' Resolves to the module's own regex IsDate, so leap years and day ranges are enforced
            ' strictly.
            If Not IsDate(yyyy & "-" & MM & "-" & dd) Then
                If IDCardLen = 15 Then
                    IDCardValidate = "身份证号中的年月日错误(" & IDCardStr & ",7-12位：" & IDCardStr.Substring(6, 6) & ")"
                ElseIf IDCardLen = 18 Then
                    IDCardValidate = "身份证号中的年月日错误(" & IDCardStr & ",7-14位：" & IDCardStr.Substring(6, 8) & ")"
                End If
                Exit Function
            Else
                '==============================验证18位身份证号的最后一位校验码   
                If IDCardLen = 18 Then
                    '=====准备18位身份证号码数据
                    Dim Valicode() As String = New String() {"1", "0", "x", "9", "8", "7", "6", "5", "4", "3", "2"}  '十一个检验值
                    Dim Wi() As String = New String() {"7", "9", "10", "5", "8", "4", "2", "1", "6", "3", "7", "9", "10", "5", "8", "4", "2"}  ' 与身份证号中每一个数字(前17位)对应的权值
                    '=====计算身份证号的前17位与对应的权值乘积总和
                    Dim nSum As Integer = 0
                    Dim i As Integer
                    For i = 0 To 16
                        ' Each of the 17 digits is multiplied by its weight in Wi and summed; the
                        ' sum mod 11 picks the expected check character from Valicode. A sum of
                        ' 200, for example, gives 200 mod 11 = 2 and expects x.
                        nSum += CInt(Mid(yyyyMMdd, i + 1, 1)) * CInt(Wi(i))
                    Next i
                    '=====计算总和与11的模
                    Dim nMod As Integer = nSum Mod 11
                    '=====得到模(0~10)对应的校验码
                    yyyyMMdd += Valicode(nMod)
                    ' The 17 digits plus the computed check character must equal the lower-cased
                    ' input exactly.
                    If yyyyMMdd.Equals(IDCardStr) = False Then
                        IDCardValidate = "身份证号无效(" & IDCardStr & ",权值错误(第18位)：" & Right(IDCardStr, 1) & ")"
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception in the steps above is reported as this generic message instead of
            ' propagating.
            IDCardValidate = "身份证号错误"
        End Try

    End Function
#End Region

End Module

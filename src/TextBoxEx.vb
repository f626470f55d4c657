' Extends TextBox to limit the text's length in code-page-936 bytes rather than in characters, and
' optionally to refuse Enter. Typed characters are checked in OnKeyPress. Pastes are caught in
' WndProc and replayed one character at a time as WM_CHAR messages through the base handler, so
' pasted text arrives as typed input rather than being inserted as one block.
Imports System.ComponentModel
Imports System.Text
Imports System.Windows.Forms

''' <summary>
''' 使用UTF8编码的文本框，获取或设置可输入的最大字节数、是否可输入回车符
''' </summary>
Public Class TextBoxEx
    Inherits TextBox
    Private components As System.ComponentModel.IContainer = Nothing
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Byte limit compared with the projected code-page-936 size of the text; 0 means no limit.
    ''' </summary>
    Private _maxByteLength As UInteger = 0
    ''' <summary>
    ''' 获取或设置用户可在文本框控件中键入或粘贴的最大字节数。0 为允许无限长度。
    ''' </summary>
    ''' <returns></returns>
    <System.ComponentModel.Category("行为"), _
    Description("获取或设置用户可在文本框控件中键入或粘贴的最大字节数。0 为允许无限长度。"), _
    System.ComponentModel.DefaultValue(CType(0, Integer))>
    Public Property MaxByteLength As UInteger
        Get
            Return _maxByteLength
        End Get
        Set(ByVal value As UInteger)
            _maxByteLength = value
        End Set
    End Property

    Private _carriageReturn As Boolean = True
    ''' <summary>
    ''' 当此属性为True时,控件可以键入回车符，False为不可键入回车符
    ''' </summary>
    ''' <returns></returns>
    <System.ComponentModel.Category("行为"), _
    Description("当此属性为True时,控件可以键入回车符，False为不可键入回车符"), _
    System.ComponentModel.DefaultValue(True)>
    Public Property CarriageReturn As Boolean
        Get
            Return _carriageReturn
        End Get
        Set(ByVal value As Boolean)
            _carriageReturn = value
        End Set
    End Property

    ''' <summary>
    ''' 此方法实现检查
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
        ' The base handler runs first, so KeyPress subscribers see every key before the limits
        ' apply; read-only boxes and a zero limit skip all the checks below.
        MyBase.OnKeyPress(e)
        If MyBase.ReadOnly = True Then Exit Sub
        If _maxByteLength = 0 Then Exit Sub
        If Char.IsControl(e.KeyChar) Then
            If e.KeyChar = ChrW(Keys.Enter) And (_carriageReturn = False) Then
                e.Handled = True
            End If
        Else
            ' Projected size is the bytes of the current text plus the new character, minus the
            ' bytes of the selection it would replace. With a limit of 4 and text "ab中" (4 bytes),
            ' typing "c" gives 5 - 0 > 4 and is refused; with "中" selected it gives 5 - 2 = 3 and
            ' is accepted.
            Dim newByteCount As Integer = Encoding.GetEncoding(936).GetByteCount(MyBase.Text + e.KeyChar.ToString)
            Dim selectedByteCount As Integer = Encoding.GetEncoding(936).GetByteCount(MyBase.SelectedText)
            If (newByteCount - selectedByteCount) > _maxByteLength Then
                e.Handled = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Windows message ids for paste and for character input, used to intercept pastes and to
    ''' replay them.
    ''' </summary>
    Dim WM_PASTE As Integer = &H302
    Dim WM_CHAR As Integer = &H102
    ''' <summary>
    ''' 处理剪贴板
    ''' </summary>
    ''' <param name="m"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_PASTE Then
            SendCharFromClipboard()
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    ''' <summary>
    ''' 检查字符串是否需要处理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SendCharFromClipboard()
        ' Each clipboard character goes to the base WndProc as a WM_CHAR with its char code in
        ' WParam; a clipboard without text yields an empty string, so nothing is inserted.
        Dim str As String = Clipboard.GetText()
        For Each c As Char In str
            Dim msg As New Message()
            msg.HWnd = Me.Handle
            msg.Msg = WM_CHAR
            msg.WParam = New IntPtr(AscW(c))
            msg.LParam = IntPtr.Zero
            MyBase.WndProc(msg)
        Next
    End Sub
End Class

''' <summary>
''' Input hint texts for form fields. GetCharX and GetByteX wrap a limit, passed as text, in a "no
''' more than x 字" or "no more than x 字符" sentence. The constants give fixed help for picking codes
''' from the code tree, entering YYYY-MM-DD dates, and writing phone or fax numbers with area codes.
''' </summary>
Friend Module HintModule
    Function GetCharX(ByVal x As String) As String
        Return "不超过" + x + "个字。"
    End Function
    Function GetByteX(ByVal x As String) As String
        Return "不超过" + x + "个字符。"
    End Function

    Public Const COMMON_TREE As String = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），用鼠标单击输入，系统将自动在栏目中填入相应内容。"
    Public Const SUBJECT_TREE As String = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边数字为代码，对应汉字为填写内容），可用鼠标单击输入，系统将自动在栏目中填入相应内容。要求尽可能填写到三级学科，在没有三级学科情况下填写二级学科。学科代码栏系统将自动填写。"
    Public Const ZIMU_TREE As String = "点击左下角项目列表选择栏中""代码""按钮，系统将显示标准代码（左边字母为代码，对应汉字为填写内容），鼠标单击输入，系统将自动在栏目中填入相应内容。"
    Public Const PRO_DATE As String = "按""年月日（YYYY-MM-DD）""格式填写，如果不清楚具体日期，请将""日（DD）""填写为""01""。"
    Public Const PRO_DATE2 As String = "按""年月日（YYYY-MM-DD）""格式填写，如果不清楚具体日期，""日（DD）""可以忽略不写。 如：2014-01或2014-01-01。"
    Public Const instruction As String = "参看推荐书填写说明。"

    Public Const oph As String = "不超过30个字符，应在电话号码前写明区号，如010-12345678。"
    Public Const oph2 As String = "不超过20个字符，应在传真号码前写明区号，如010-12345678。"

End Module

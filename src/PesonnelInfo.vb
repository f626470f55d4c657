''' <summary>
''' 人员信息，对应pesonnel_info表的一行
''' </summary>
Public Class PesonnelInfo
End Class

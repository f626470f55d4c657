''' <summary>
''' 项目基本信息，对应proj_basicinfo表的一行
''' </summary>
Public Class ProjBasicinfo
End Class

''' <summary>
''' 成果信息，对应Word中成果表的一行
''' </summary>
Public Class FruitInfo
End Class

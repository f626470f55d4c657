Imports System.Xml.Serialization

''' <summary>
''' 模仿Word自动保存，每一个document都有自己的ProjectInfo属性，主要是一个DocFile为主干，其他各信息都保存在DocFile里
''' </summary>
<XmlRoot(ElementName:="ProjectInfo")>
Public Class ProjectInfo
    ''' <summary>
    ''' 成果信息
    ''' </summary>
    ''' <returns></returns>
    Public Property FruitInfos As List(Of FruitInfo)
    ''' <summary>
    ''' 人员信息
    ''' </summary>
    ''' <returns></returns>
    Public Property PesonnelInfos As List(Of PesonnelInfo)
    ''' <summary>
    ''' 项目基本信息
    ''' </summary>
    ''' <returns></returns>
    Public Property ProjBasicinfo As ProjBasicinfo
    ''' <summary>
    ''' 论著信息
    ''' </summary>
    ''' <returns></returns>
    Public Property TreatiseInfos As List(Of TreatiseInfo)
    ''' <summary>
    ''' DOC文件的二进制值
    ''' </summary>
    ''' <returns></returns>
    Public Property DocFile As Byte()

    ''' <summary>
    ''' XmlSerializer writes every public read-write property. DocFile above is written as base64
    ''' text, and lists left Nothing are omitted.
    ''' </summary>
    Public Property DocSize As Integer

    Public Property Version As String
End Class

' Holds one paper record as seven text properties and loads all records of one document type from
' the SQLite table treatise_info. GetBeanByWord opens the shared connection through DBHelper, runs
' a parameterised query and copies each row's columns into a new instance added to the result
' list. The reader and the connection are closed in Finally, whether or not the read succeeds.
' Errors are shown through alertMsg rather than thrown, so callers always get a list back,
' possibly empty or holding only the rows read before the failure.
Imports System.Data.SQLite
Public Class TreatiseInfo
    ''' <summary>
    ''' Every field is text, filled from its column by ToString, so dates, rankings and the
    ''' corresponding-author flag are kept exactly as stored, not parsed.
    ''' </summary>
    Private _no As String                   '编号
    Private _treatiseName As String         '论文名称
    Private _publishDate As String          '发表时间
    Private _author As String               '作者
    Private _ranking As String              '排序
    Private _isAddressAuthor As String      '是否通讯作者
    Private _publisher As String            '期刊名
    '编号
    Public Property No() As String
        Set(ByVal value As String)
            _no = value
        End Set

        Get
            Return _no
        End Get
    End Property

    '论文名称
    Public Property TreatiseName() As String
        Set(ByVal value As String)
            _treatiseName = value
        End Set

        Get
            Return _treatiseName
        End Get
    End Property

    '发表时间
    Public Property PublishDate() As String
        Set(ByVal value As String)
            _publishDate = value
        End Set

        Get
            Return _publishDate
        End Get
    End Property

    '作者
    Public Property Author() As String
        Set(ByVal value As String)
            _author = value
        End Set

        Get
            Return _author
        End Get
    End Property

    '排序
    Public Property Ranking() As String
        Set(ByVal value As String)
            _ranking = value
        End Set

        Get
            Return _ranking
        End Get
    End Property

    '是否通讯作者
    Public Property IsAddressAuthor() As String
        Set(ByVal value As String)
            _isAddressAuthor = value
        End Set

        Get
            Return _isAddressAuthor
        End Get
    End Property

    '期刊名
    Public Property Publisher() As String
        Set(ByVal value As String)
            _publisher = value
        End Set

        Get
            Return _publisher
        End Get
    End Property

    ''' <summary>
    ''' Builds a new instance per row, leaving the instance it is called on unchanged. If OpenConn
    ''' returns False, no query runs and the list comes back empty.
    ''' </summary>
    Function GetBeanByWord(ByRef checkInfoList As List(Of String), ByVal docType As String) As List(Of TreatiseInfo)
        Dim rtnList As New List(Of TreatiseInfo)
        Dim objectReader As SQLiteDataReader = Nothing
        Try
            If DBHelper.OpenConn Then
                Dim strSearch = "select * from treatise_info where doc_type=@docType"
                Dim sqlComm = New SQLiteCommand(strSearch, DBHelper.GetConn)
                ' Binding docType as a parameter keeps its value out of the SQL text.
                sqlComm.Parameters.Add(New SQLiteParameter("@docType", docType))
                objectReader = sqlComm.ExecuteReader()
                Dim bean As TreatiseInfo
                While objectReader.Read
                    bean = New TreatiseInfo
                    ' A NULL column comes back as DBNull, whose ToString gives an empty string, so
                    ' no property is left Nothing for a row that was read.
                    bean.No = objectReader("no").ToString
                    bean.TreatiseName = objectReader("treatise_name").ToString
                    bean.PublishDate = objectReader("publish_date").ToString
                    bean.Author = objectReader("author").ToString
                    bean.Ranking = objectReader("ranking").ToString
                    bean.IsAddressAuthor = objectReader("is_address_author").ToString
                    bean.Publisher = objectReader("publisher").ToString
                    rtnList.Add(bean)
                End While
            End If
        Catch ex As Exception
            alertMsg(ex.Message, "提示")
        Finally
            ' objectReader is still Nothing if the failure came before ExecuteReader returned,
            ' hence the check. The reader is closed before the connection is.
            If objectReader IsNot Nothing Then objectReader.Close()
            DBHelper.CloseConn()
        End Try
        Return rtnList
    End Function
End Class

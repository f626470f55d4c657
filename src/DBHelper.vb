Imports System.Data.SQLite
Imports System.IO

''' <summary>
''' 数据库帮助模块：整个插件共用一个到插件目录下SQLite文件的连接；文件不存在时按PelsaTro.sql建库
''' </summary>
Module DBHelper
    ''' <summary>
    ''' Shared by every caller. GetConn creates it once and never replaces it, so OpenConn and
    ''' CloseConn always act on this same connection.
    ''' </summary>
    Private conn As SQLiteConnection

    Public Function GetConn() As SQLiteConnection
        If conn Is Nothing Then
            Dim dir As String = Path.GetDirectoryName(GetType(DBHelper).Assembly.Location)
            Dim dbFile As String = Path.Combine(dir, "PelsaTro.db")
            ' Checked before the connection is opened, because opening a SQLite connection creates
            ' a missing file and the schema script would then never run.
            Dim isNew As Boolean = Not File.Exists(dbFile)
            conn = New SQLiteConnection("Data Source=" & dbFile)
            If isNew Then
                conn.Open()
                ' The whole PelsaTro.sql script from the assembly folder runs as one command. The
                ' connection is closed afterwards, so GetConn returns a closed connection in both
                ' cases.
                Dim cmd As New SQLiteCommand(File.ReadAllText(Path.Combine(dir, "PelsaTro.sql")), conn)
                cmd.ExecuteNonQuery()
                conn.Close()
            End If
        End If
        Return conn
    End Function

    ''' <summary>
    ''' 打开连接，返回连接是否已打开
    ''' </summary>
    Public Function OpenConn() As Boolean
        If GetConn().State <> ConnectionState.Open Then
            conn.Open()
        End If
        Return conn.State = ConnectionState.Open
    End Function

    Public Sub CloseConn()
        If conn IsNot Nothing Then
            conn.Close()
        End If
    End Sub
End Module

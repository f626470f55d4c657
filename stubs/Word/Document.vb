' Stand-in for Microsoft Word: a document held in memory as sections of paragraphs and tables,
' with bookmarks on paragraphs and tables. Documents.Open reads it from a plain XML file and Save
' writes it back. Positions count each paragraph as its text and a mark, and each table cell as
' its text and two marks.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml.Linq

Namespace Microsoft.Office.Interop.Word

    Public Class _Document
        Friend ReadOnly SectionList As New List(Of Section)
        Friend ReadOnly BookmarkMap As New Dictionary(Of String, Object)
        Private fileName As String
        Private passwordHash As String = ""

        Public Property Application As Application
        Public Property Saved As Boolean = True
        Public ReadOnly Property ProtectionType As WdProtectionType = WdProtectionType.wdNoProtection
        Public ReadOnly Property CommandBars As New Microsoft.Office.Core.CommandBars

        Public ReadOnly Property Name As String
            Get
                Return Path.GetFileName(fileName)
            End Get
        End Property

        Public ReadOnly Property Bookmarks As Bookmarks
            Get
                Return New Bookmarks(Me)
            End Get
        End Property

        Public ReadOnly Property Sections As Sections
            Get
                Return New Sections(Me)
            End Get
        End Property

        ''' <summary>Start and End omitted give the whole document; End omitted gives an insertion point.</summary>
        Public Function Range(Optional Start As Object = Nothing, Optional [End] As Object = Nothing) As Range
            Dim s As Integer = If(Application.IsGiven(Start), CInt(Start), 0)
            Dim e As Integer = If(Application.IsGiven([End]), CInt([End]), If(Application.IsGiven(Start), s, Length()))
            Return New Range(Me, s, e)
        End Function

        Public Sub Protect(Type As WdProtectionType, Optional NoReset As Object = Nothing, Optional Password As Object = Nothing, Optional UseIRM As Object = Nothing, Optional EnforceStyleLock As Object = Nothing)
            _ProtectionType = Type
            passwordHash = Hash(If(Application.IsGiven(Password), CStr(Password), ""))
        End Sub

        ''' <summary>As in Word, a wrong password leaves the document protected and throws.</summary>
        Public Sub Unprotect(Optional Password As Object = Nothing)
            If ProtectionType = WdProtectionType.wdNoProtection Then Return
            If Hash(If(Application.IsGiven(Password), CStr(Password), "")) <> passwordHash Then
                Throw New COMException("The password is incorrect.")
            End If
            _ProtectionType = WdProtectionType.wdNoProtection
            passwordHash = ""
        End Sub

        Private Shared Function Hash(password As String) As String
            Using sha As SHA256 = SHA256.Create()
                Return Convert.ToBase64String(sha.ComputeHash(Encoding.UTF8.GetBytes(password)))
            End Using
        End Function

#Region "positions"
        Friend Function Blocks() As List(Of Object)
            Return SectionList.SelectMany(Function(s) s.Blocks).ToList()
        End Function

        Friend Function AllTables() As List(Of Table)
            Return Blocks().OfType(Of Table)().ToList()
        End Function

        Friend Shared Function LengthOf(block As Object) As Integer
            If TypeOf block Is Paragraph Then Return Len(CType(block, Paragraph).Text) + 1
            Return CType(block, Table).Grid.SelectMany(Function(r) r).Sum(Function(c) Len(c.Text) + 2)
        End Function

        Friend Function Length() As Integer
            Return Blocks().Sum(Function(b) LengthOf(b))
        End Function

        ''' <summary>Start position of a paragraph, table or cell.</summary>
        Friend Function StartOf(item As Object) As Integer
            Dim pos As Integer = 0
            For Each block As Object In Blocks()
                If block Is item Then Return pos
                If TypeOf block Is Table Then
                    For Each c As Cell In CType(block, Table).Grid.SelectMany(Function(r) r)
                        If c Is item Then Return pos
                        pos += Len(c.Text) + 2
                    Next
                Else
                    pos += LengthOf(block)
                End If
            Next
            Throw New COMException("The object is not in this document.")
        End Function

        Friend Function BlocksIn(startPos As Integer, endPos As Integer) As List(Of Object)
            Return Blocks().FindAll(Function(b) StartOf(b) >= startPos AndAlso StartOf(b) < endPos)
        End Function

        ''' <summary>Number (from 1) of the section that holds the position.</summary>
        Friend Function SectionAt(pos As Integer) As Integer
            Dim sectionEnd As Integer = 0
            For i As Integer = 0 To SectionList.Count - 1
                sectionEnd += SectionList(i).Blocks.Sum(Function(b) LengthOf(b))
                If pos < sectionEnd Then Return i + 1
            Next
            Return SectionList.Count
        End Function

        Friend Sub InsertParagraph(pos As Integer, text As String)
            Dim section As Section = SectionList(SectionAt(pos) - 1)
            Dim index As Integer = section.Blocks.FindIndex(Function(b) StartOf(b) >= pos)
            section.Blocks.Insert(If(index < 0, section.Blocks.Count, index), New Paragraph With {.Text = text})
        End Sub

        Friend Sub RemoveBlock(block As Object)
            For Each s As Section In SectionList
                s.Blocks.Remove(block)
            Next
            For Each key As String In BookmarkMap.Where(Function(b) b.Value Is block).Select(Function(b) b.Key).ToList()
                BookmarkMap.Remove(key)
            Next
        End Sub
#End Region

#Region "file"
        Friend Shared Function Load(fileName As String, app As Application) As Document
            Dim doc As New Document With {.fileName = Path.GetFullPath(fileName), .Application = app}
            Dim root As XElement = XDocument.Load(fileName).Root
            doc._ProtectionType = CType(CInt(If(root.@protection, "-1")), WdProtectionType)
            doc.passwordHash = If(root.@passwordHash, "")
            For Each xs As XElement In root.Elements("section")
                Dim section As New Section(doc) With {.ProtectedForForms = (xs.@protectedForForms <> "false")}
                For Each xb As XElement In xs.Elements()
                    Dim block As Object
                    If xb.Name = "table" Then
                        Dim t As New Table(doc)
                        For Each xr As XElement In xb.Elements("row")
                            t.Grid.Add(xr.Elements("cell").Select(Function(xc) New Cell(doc) With {.Text = xc.Value}).ToList())
                        Next
                        block = t
                    Else
                        block = New Paragraph With {.Text = xb.Value}
                    End If
                    section.Blocks.Add(block)
                    If xb.@bookmark IsNot Nothing Then doc.BookmarkMap(xb.@bookmark) = block
                Next
                doc.SectionList.Add(section)
            Next
            Return doc
        End Function

        ''' <summary>Writes the whole document back to the file it was opened from.</summary>
        Public Sub Save()
            Dim names As Dictionary(Of Object, String) = BookmarkMap.ToDictionary(Function(b) b.Value, Function(b) b.Key)
            Dim root As New XElement("document",
                New XAttribute("protection", CInt(ProtectionType)),
                New XAttribute("passwordHash", passwordHash))
            For Each section As Section In SectionList
                Dim xs As New XElement("section", New XAttribute("protectedForForms", If(section.ProtectedForForms, "true", "false")))
                For Each block As Object In section.Blocks
                    Dim xb As XElement
                    If TypeOf block Is Table Then
                        xb = New XElement("table", CType(block, Table).Grid.Select(Function(r) New XElement("row", r.Select(Function(c) New XElement("cell", c.Text)))))
                    Else
                        xb = New XElement("p", CType(block, Paragraph).Text)
                    End If
                    If names.ContainsKey(block) Then xb.SetAttributeValue("bookmark", names(block))
                    xs.Add(xb)
                Next
                root.Add(xs)
            Next
            Call New XDocument(root).Save(fileName)
            Saved = True
        End Sub
#End Region
    End Class

    Public Class Document
        Inherits _Document
    End Class

    Friend Class Paragraph
        Public Text As String = ""
    End Class

    Public Class Bookmarks
        Private ReadOnly doc As _Document

        Friend Sub New(doc As _Document)
            Me.doc = doc
        End Sub

        Public Function Exists(Name As String) As Boolean
            Return Name IsNot Nothing AndAlso doc.BookmarkMap.ContainsKey(Name)
        End Function

        Default Public ReadOnly Property Item(Index As Object) As Bookmark
            Get
                If Not Exists(CStr(Index)) Then Throw New COMException("The requested member of the collection does not exist.")
                Return New Bookmark(New Range(doc, doc.BookmarkMap(CStr(Index))))
            End Get
        End Property
    End Class

    Public Class Bookmark
        Public ReadOnly Property Range As Range

        Friend Sub New(range As Range)
            Me.Range = range
        End Sub
    End Class

    Public Class Sections
        Inherits OneBasedList(Of Section)

        Friend Sub New(doc As _Document)
            MyBase.New(doc.SectionList)
        End Sub
    End Class

    Public Class Section
        Private ReadOnly doc As _Document
        Friend ReadOnly Blocks As New List(Of Object)
        Public Property ProtectedForForms As Boolean = True

        Friend Sub New(doc As _Document)
            Me.doc = doc
        End Sub

        Public ReadOnly Property Range As Range
            Get
                Dim before As Integer = doc.SectionList.TakeWhile(Function(s) s IsNot Me).SelectMany(Function(s) s.Blocks).Sum(Function(b) _Document.LengthOf(b))
                Return New Range(doc, before, before + Blocks.Sum(Function(b) _Document.LengthOf(b)))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Either a span of positions or one paragraph, table or cell. A cell's Text reads back with
    ''' Chr(13) &amp; Chr(7) after it, as in Word.
    ''' </summary>
    Public Class Range
        Private ReadOnly doc As _Document
        Private ReadOnly item As Object
        Private ReadOnly startPos, endPos As Integer

        Friend Sub New(doc As _Document, startPos As Integer, endPos As Integer)
            Me.doc = doc
            Me.startPos = startPos
            Me.endPos = endPos
        End Sub

        Friend Sub New(doc As _Document, item As Object)
            Me.doc = doc
            Me.item = item
        End Sub

        Public ReadOnly Property Start As Integer
            Get
                Return If(item Is Nothing, startPos, doc.StartOf(item))
            End Get
        End Property

        Public ReadOnly Property [End] As Integer
            Get
                If item Is Nothing Then Return endPos
                If TypeOf item Is Cell Then Return Start + Len(CType(item, Cell).Text) + 1
                Return Start + _Document.LengthOf(item) - 1
            End Get
        End Property

        Public Property Text As String
            Get
                If TypeOf item Is Cell Then Return CType(item, Cell).Text & Chr(13) & Chr(7)
                If TypeOf item Is Paragraph Then Return CType(item, Paragraph).Text
                If TypeOf item Is Table Then Return String.Join("", CType(item, Table).Grid.SelectMany(Function(r) r).Select(Function(c) c.Text & Chr(13) & Chr(7)))
                ' Word returns exactly the characters from Start to End. This stub instead joins
                ' the whole text of each paragraph or table that starts in the span, with Chr(13)
                ' between them, and drops any text that starts before the span.
                Return String.Join(Chr(13), doc.BlocksIn(startPos, endPos).Select(Function(b) New Range(doc, b).Text))
            End Get
            Set(value As String)
                If TypeOf item Is Cell Then
                    CType(item, Cell).Text = If(value, "")
                ElseIf TypeOf item Is Paragraph Then
                    CType(item, Paragraph).Text = If(value, "")
                Else
                    ' In Word, setting Text on a table or a span replaces its contents. This stub
                    ' only sets text on a single paragraph or cell and throws for anything else.
                    Throw New COMException("The stand-in sets text only on a paragraph or a cell.")
                End If
            End Set
        End Property

        Public ReadOnly Property Tables As Tables
            Get
                If TypeOf item Is Table Then Return New Tables({CType(item, Table)})
                Return New Tables(doc.AllTables().FindAll(Function(t) doc.StartOf(t) >= Start AndAlso doc.StartOf(t) <= [End]))
            End Get
        End Property

        Public Sub [Select]()
            doc.Application.Selection.SetRange(Start, [End])
        End Sub

        Public Sub Copy()
            ' Word's Copy puts the range, with its formatting, on the system clipboard. This stub
            ' only stores the plain Text on the Application, where PasteAndFormat picks it up.
            doc.Application.ClipboardText = Text
        End Sub

        ''' <summary>Empties a cell, or removes the paragraphs and tables that start in the range.</summary>
        Public Sub Delete()
            If TypeOf item Is Cell Then
                CType(item, Cell).Text = ""
            ElseIf item IsNot Nothing Then
                doc.RemoveBlock(item)
            Else
                ' Word deletes exactly the characters in the span. This stub removes every
                ' paragraph and table that starts in the span, whole, along with their bookmarks,
                ' and leaves one that starts earlier untouched.
                doc.BlocksIn(startPos, endPos).ForEach(Sub(b) doc.RemoveBlock(b))
            End If
        End Sub
    End Class

    ''' <summary>Word's collections count from 1.</summary>
    Public Class OneBasedList(Of T)
        Private ReadOnly list As IList(Of T)

        Friend Sub New(list As IList(Of T))
            Me.list = list
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Integer) As T
            Get
                ' Index 0 or an index past Count throws the list's own out-of-range exception
                ' here, whereas Word raises a COM error saying the requested member of the
                ' collection does not exist.
                Return list(Index - 1)
            End Get
        End Property
    End Class

    Public Class Tables
        Inherits OneBasedList(Of Table)

        Friend Sub New(list As IList(Of Table))
            MyBase.New(list)
        End Sub
    End Class

    Public Class Table
        Private ReadOnly doc As _Document
        Friend ReadOnly Grid As New List(Of List(Of Global.Microsoft.Office.Interop.Word.Cell))

        Friend Sub New(doc As _Document)
            Me.doc = doc
        End Sub

        Public Function Cell(Row As Integer, Column As Integer) As Global.Microsoft.Office.Interop.Word.Cell
            Return Grid(Row - 1)(Column - 1)
        End Function

        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(Grid)
            End Get
        End Property
    End Class

    Public Class Rows
        Inherits OneBasedList(Of Row)

        Friend Sub New(grid As List(Of List(Of Cell)))
            MyBase.New(grid.Select(Function(r) New Row(r)).ToList())
        End Sub
    End Class

    Public Class Row
        Public ReadOnly Property Cells As Cells

        Friend Sub New(cells As List(Of Cell))
            Me.Cells = New Cells(cells)
        End Sub
    End Class

    Public Class Cells
        Inherits OneBasedList(Of Cell)

        Friend Sub New(list As List(Of Cell))
            MyBase.New(list)
        End Sub
    End Class

    Public Class Cell
        Private ReadOnly doc As _Document
        Friend Text As String = ""

        Friend Sub New(doc As _Document)
            Me.doc = doc
        End Sub

        Public ReadOnly Property Range As Range
            Get
                Return New Range(doc, Me)
            End Get
        End Property
    End Class

End Namespace

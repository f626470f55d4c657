' Stand-in for Microsoft Word: the application that hosts the add-in, its open documents and the
' selection. Only the members that src/ calls are here.
Imports System.Reflection

Namespace Microsoft.Office.Interop.Word

    Public Class Application
        Public ReadOnly Property Documents As Documents
        Public ReadOnly Property Selection As Selection
        Public Property ActiveDocument As Document
        ''' <summary>What Range.Copy put aside for Selection.PasteAndFormat.</summary>
        Friend ClipboardText As String = ""

        Public Sub New()
            Documents = New Documents(Me)
            Selection = New Selection(Me)
        End Sub

        Friend Shared Function IsGiven(value As Object) As Boolean
            Return value IsNot Nothing AndAlso Not TypeOf value Is Missing
        End Function
    End Class

    Public Class Documents
        Private ReadOnly app As Application

        Friend Sub New(app As Application)
            Me.app = app
        End Sub

        ''' <summary>Reads a document from the stand-in's XML file and makes it the active one.</summary>
        Public Function Open(FileName As Object) As Document
            Dim doc As Document = Document.Load(CStr(FileName), app)
            app.ActiveDocument = doc
            app.Selection.SetRange(0, 0)
            Return doc
        End Function
    End Class

    Public Class Selection
        Private ReadOnly app As Application
        Private startPos, endPos As Integer

        Friend Sub New(app As Application)
            Me.app = app
        End Sub

        Friend Sub SetRange(startPos As Integer, endPos As Integer)
            Me.startPos = startPos
            Me.endPos = endPos
        End Sub

        ''' <summary>
        ''' Moves the selection to a bookmark (by Name) or to a table: with wdGoToNext the Count-th
        ''' table after the selection, otherwise the Count-th table of the document.
        ''' </summary>
        Public Function [GoTo](Optional What As Object = Nothing, Optional Which As Object = Nothing, Optional Count As Object = Nothing, Optional Name As Object = Nothing) As Range
            Dim doc As Document = app.ActiveDocument
            Dim target As Range
            If CInt(What) = WdGoToItem.wdGoToBookmark Then
                target = doc.Bookmarks(CStr(Name)).Range
            Else
                Dim n As Integer = If(Application.IsGiven(Count), CInt(Count), 1)
                Dim tables As List(Of Table) = doc.AllTables()
                If Application.IsGiven(Which) AndAlso CInt(Which) = WdGoToDirection.wdGoToNext Then
                    tables = tables.FindAll(Function(t) doc.StartOf(t) > startPos)
                End If
                If tables.Count = 0 Then Return New Range(doc, startPos, endPos)
                target = New Range(doc, tables(Math.Min(n, tables.Count) - 1))
            End If
            SetRange(target.Start, target.End)
            Return target
        End Function

        ''' <summary>The stand-in starts every section on a new page, so both answers are the section number.</summary>
        Public ReadOnly Property Information(Type As WdInformation) As Object
            Get
                Return app.ActiveDocument.SectionAt(endPos)
            End Get
        End Property

        ''' <summary>Inserts what Range.Copy put aside as a paragraph at the selection.</summary>
        Public Sub PasteAndFormat(Type As WdRecoveryType)
            app.ActiveDocument.InsertParagraph(startPos, app.ClipboardText)
        End Sub

        ''' <summary>The stand-in keeps no formatting, so there is nothing to clear.</summary>
        Public Sub ClearFormatting()
        End Sub
    End Class

End Namespace

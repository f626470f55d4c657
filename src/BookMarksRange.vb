' Deletes, copies and repeatedly pastes Word content marked by a start bookmark and an optional
' end bookmark, working on the application reached through g_doc. Each method moves or reads that
' application's shared Selection, so a call changes where later pastes land.
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Data.SqlTypes
Imports Microsoft.Office.Interop

Partial Public Class BookMarksRange


    Dim bookMarkStart As String
    Dim bookMarkEnd As String
    Dim app As Word.Application
    Sub New(ByVal bookMarkStart As String, Optional ByVal bookMarkEnd As String = Nothing)

        Me.bookMarkStart = bookMarkStart
        Me.bookMarkEnd = bookMarkEnd
        app = CType(g_doc, Word._Document).Application

    End Sub

    Public Sub Delete()

        Dim containsTable As Boolean = False
        Dim tableEnd, tableStart As Integer
        Dim startPos, endPos As Integer

        ' Go to Start bookmark
        startPos = app.Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, Name:=bookMarkStart).Start

        ' Page number at the beginning
        tableStart = app.Selection.Information(Word.WdInformation.wdActiveEndPageNumber)

        ' Go to end bookmark
        If CType(app.ActiveDocument, Word._Document).Bookmarks.Exists(bookMarkEnd) Then

            app.Selection.GoTo(Word.WdGoToItem.wdGoToBookmark, Name:=bookMarkEnd)
            tableEnd = app.Selection.Information(Word.WdInformation.wdActiveEndPageNumber)

            ' Deletion happens only when the end bookmark's page is at least two past the start
            ' page: start page 3 and end page 5 gives 4 > 3 and deletes, while end page 4 deletes
            ' nothing.
            If tableEnd - 1 > tableStart Then
                ' Replaces the bookmark position, so the deleted span runs between two table jumps
                ' whose counts are page numbers, not from the bookmark itself.
                startPos = app.Selection.GoTo(Word.WdGoToItem.wdGoToTable, Word.WdGoToDirection.wdGoToNext, tableStart + 1).Start
                endPos = app.Selection.GoTo(Word.WdGoToItem.wdGoToTable, Word.WdGoToDirection.wdGoToNext, tableEnd).Start
                CType(app.ActiveDocument, Word._Document).Range(startPos, endPos).Delete()
            Else
                containsTable = False
            End If

        Else
            ' With no end bookmark found, content is cut from the start bookmark up to the table
            ' reached by this counted jump.
            endPos = app.Selection.GoTo(Word.WdGoToItem.wdGoToTable, Word.WdGoToDirection.wdGoToNext, tableStart + 1).Start

            ' Delete Bookmark empty content
            If startPos < endPos Then
                CType(app.ActiveDocument, Word._Document).Range(startPos, endPos).Delete()
                app.Selection.ClearFormatting()
            End If

        End If

    End Sub

    ''' <summary>
    ''' 开始书签处的表格
    ''' </summary>
    Public Function Table() As Word.Table
        ' Word collections are 1-based, so this is the first table within the start bookmark's
        ' range.
        Return CType(app.ActiveDocument, Word._Document).Bookmarks(bookMarkStart).Range.Tables(1)
    End Function

    ''' <summary>
    ''' 复制开始书签处的内容，供CopyAndPaste粘贴
    ''' </summary>
    Public Sub Copy()
        CType(app.ActiveDocument, Word._Document).Bookmarks(bookMarkStart).Range.Copy()
    End Sub

    ''' <summary>
    ''' Pastes i copies at the current Selection with source formatting; zero or negative i pastes
    ''' nothing but still clears the clipboard.
    ''' </summary>
    Public Sub CopyAndPaste(i As Integer)
        Me.Copy()
        For j = 1 To i
            app.Selection.PasteAndFormat(Word.WdRecoveryType.wdFormatOriginalFormatting)
        Next
        Clipboard.Clear()

    End Sub


End Class

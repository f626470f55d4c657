' Stand-in for Microsoft Office: the command bars that a document carries. The stand-in has no
' toolbars, so a document's collection is empty.
Namespace Microsoft.Office.Core

    Public Class CommandBars
        Inherits List(Of CommandBar)
    End Class

    Public Class CommandBar
        Public Property Name As String
        Public ReadOnly Property Controls As New List(Of CommandBarControl)
    End Class

    Public Class CommandBarControl
        Public Property Id As Integer
        Public Property Enabled As Boolean
        Public Property Caption As String
        Public Property OnAction As String
    End Class

End Namespace

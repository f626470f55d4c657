' Stand-in for Microsoft Word as the add-in's host: opens the document named on the command line
' with the Word stand-in, hands the Application to the add-in as Word does when it loads it, and
' clicks the add-in's button. It ends when the dialog closes.
Imports Microsoft.Office.Interop

Module Program
    <STAThread>
    Sub Main(args As String())
        Dim app As New Word.Application()
        app.Documents.Open(args(0))
        Dim addIn As New PelsaTro.ThisAddIn(app)
        addIn.ShowForm()
    End Sub
End Module

Partial Public Class UcBeRecPersonInfo
    Inherits System.Windows.Forms.UserControl
    Implements IUserControl

#Region "方法"
    ''' <summary>
    ''' This constructor only builds the controls. The table is not set and init() is not called, so
    ''' the panel stays unbound to any document table.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Binds the panel to the table found at the given bookmark. Only this constructor sets table,
    ''' calls init() and docks the panel.
    ''' </summary>
    Public Sub New(ByRef bookMark As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The table is assigned before init() is called, so any use of it inside init() sees this
        ' bookmark's table.
        table = New BookMarksRange(bookMark, Nothing).Table
        init()
        ' Fill docking keeps the panel sized to its host as the host is resized.
        Me.Dock = DockStyle.Fill
    End Sub

#End Region

End Class

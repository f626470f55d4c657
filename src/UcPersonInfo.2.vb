Imports Microsoft.Office.Interop

Partial Public Class UcPersonInfo
    Inherits System.Windows.Forms.UserControl
    Implements IUserControl

End Class

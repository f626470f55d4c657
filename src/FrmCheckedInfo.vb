''' <summary>
''' Form whose Load handler takes no action when the form loads.
''' </summary>
Public Class FrmCheckedInfo

    Private Sub FrmCheckedInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub
End Class

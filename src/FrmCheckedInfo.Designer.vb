<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCheckedInfo
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rtxtCheckedInfo = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'rtxtCheckedInfo
        '
        Me.rtxtCheckedInfo.BackColor = System.Drawing.SystemColors.Window
        Me.rtxtCheckedInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtxtCheckedInfo.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.rtxtCheckedInfo.ForeColor = System.Drawing.Color.Red
        Me.rtxtCheckedInfo.Location = New System.Drawing.Point(0, 0)
        Me.rtxtCheckedInfo.Name = "rtxtCheckedInfo"
        Me.rtxtCheckedInfo.ReadOnly = True
        Me.rtxtCheckedInfo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.rtxtCheckedInfo.Size = New System.Drawing.Size(611, 374)
        Me.rtxtCheckedInfo.TabIndex = 0
        Me.rtxtCheckedInfo.Text = ""
        '
        'FrmCheckedInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(611, 374)
        Me.Controls.Add(Me.rtxtCheckedInfo)
        Me.Name = "FrmCheckedInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "提示"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtxtCheckedInfo As System.Windows.Forms.RichTextBox
End Class

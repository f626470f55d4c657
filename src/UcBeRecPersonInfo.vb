Imports Microsoft.Office.Interop.Word
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcBeRecPersonInfo
    Inherits System.Windows.Forms.UserControl
    Implements IUserControl

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' txtAwardArea is declared WithEvents, so any method in this partial class with a Handles
    ''' txtAwardArea clause is attached to whatever instance the field holds, and assigning a new
    ''' TextBoxEx to the field moves those handlers onto the new instance.
    ''' </summary>
    Friend WithEvents txtAwardArea As TextBoxEx
    ''' <summary>
    ''' Being Friend, this panel and every other control field below can be read or replaced by any
    ''' code in the same assembly, not only by this class, so a replacement made elsewhere also
    ''' rebinds this class's Handles clauses.
    ''' </summary>
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents txtHomePhone As TextBoxEx
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents txtWorkUnit As TextBoxEx
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents txtDepartment As TextBoxEx
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents txtEmail As TextBoxEx
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents txtPersonalWebPage As TextBoxEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtIndustry As TextBoxEx
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The numbered pairs such as txtLanguage1 and txtLanguage2 are independent controls; nothing
    ''' in this class links them, so code that fills or reads them has to address each field by its
    ''' own name.
    ''' </summary>
    Friend WithEvents txtLanguage1 As TextBoxEx
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents txtLanguage2 As TextBoxEx
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents txtDegree1 As TextBoxEx
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents txtDegree2 As TextBoxEx
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These code fields are declared in the order 1, 3, 2; field declaration order has no effect
    ''' on on-screen position or tab order, which come from properties set on each control.
    ''' </summary>
    Friend WithEvents txtCode1 As TextBoxEx
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents txtCode3 As TextBoxEx
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents txtCode2 As TextBoxEx
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' Labels with lbl names are WithEvents just like the numbered LabelNN fields, so their events
    ''' can be bound by Handles clauses in the same way.
    ''' </summary>
    Friend WithEvents lblParttimeJob As System.Windows.Forms.Label
    Friend WithEvents lblIntroduction As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents txtParttimeJob As TextBoxEx
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents txtIntroduction As TextBoxEx
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents lblDegree2 As System.Windows.Forms.Label
    Friend WithEvents lblDegree1 As System.Windows.Forms.Label
    Friend WithEvents lblCredentialsType As System.Windows.Forms.Label
    Friend WithEvents lblNation As System.Windows.Forms.Label
    Friend WithEvents lblSex As System.Windows.Forms.Label
    Friend WithEvents lblTechnicalTitle As System.Windows.Forms.Label
    Friend WithEvents lblDiploma As System.Windows.Forms.Label
    Friend WithEvents lblFinalDegree As System.Windows.Forms.Label
    Friend WithEvents lblWorkUnit As System.Windows.Forms.Label
    Friend WithEvents lblIsDoctoralSupervisor As System.Windows.Forms.Label
    Friend WithEvents lblPostdoctoral As System.Windows.Forms.Label
    ''' <summary>
    ''' Each control field here starts as Nothing until a control is created and assigned to it;
    ''' calling a member on one before that raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents lblAwardArea As System.Windows.Forms.Label
    ''' <summary>
    ''' An Integer field starts at 0, so before any assignment its value alone cannot be told apart
    ''' from a real first index.
    ''' </summary>
    Private selectedIndex As Integer
    ''' <summary>
    ''' Through the Word interop import this is a Word table. It stays Nothing until assigned, so
    ''' any code reading or writing rows has to check it first.
    ''' </summary>
    Private table As Table
End Class

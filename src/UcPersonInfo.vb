' Declares a Windows Forms user control that implements IUserControl and holds person-detail
' fields. These are text boxes of the TextBoxEx type for entries such as home phone, email, work
' unit, department, languages, degrees and codes, plus labels for captions and values and panels
' that group them. Every control field is Friend and WithEvents, so code in the same assembly can
' reach them and handler methods can attach through Handles clauses. Three more fields keep state
' between calls: an integer index and two Word interop table references, each at its default value
' until assigned.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcPersonInfo
    Inherits System.Windows.Forms.UserControl
    Implements IUserControl

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new instance to one of these fields moves any Handles-bound
    ''' handlers from the old control to the new one, and setting the field to Nothing leaves those
    ''' handlers with no event source.
    ''' </summary>
    Friend WithEvents txtAwardArea As PelsaTro.TextBoxEx
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents txtHomePhone As PelsaTro.TextBoxEx
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents txtWorkUnit As PelsaTro.TextBoxEx
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents txtDepartment As PelsaTro.TextBoxEx
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents txtEmail As PelsaTro.TextBoxEx
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents txtPersonalWebPage As PelsaTro.TextBoxEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtIndustry As PelsaTro.TextBoxEx
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents txtLanguage1 As PelsaTro.TextBoxEx
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents txtLanguage2 As PelsaTro.TextBoxEx
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents txtDegree1 As PelsaTro.TextBoxEx
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents txtDegree2 As PelsaTro.TextBoxEx
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents txtCode1 As PelsaTro.TextBoxEx
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents txtCode3 As PelsaTro.TextBoxEx
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents txtCode2 As PelsaTro.TextBoxEx
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The lbl-prefixed labels are declared apart from the numbered caption labels. Like every
    ''' control field here, each one holds Nothing until it is assigned, so using it before then
    ''' throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents lblParttimeJob As System.Windows.Forms.Label
    Friend WithEvents lblIntroduction As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents txtParttimeJob As PelsaTro.TextBoxEx
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents txtIntroduction As PelsaTro.TextBoxEx
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents txtDivide As PelsaTro.TextBoxEx
    Friend WithEvents txtTaskTime As PelsaTro.TextBoxEx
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
    Friend WithEvents lblAwardArea As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes this field Private to the class. As an Integer it starts at 0,
    ''' which is also a valid first index, so a value of 0 alone does not show that a selection was
    ''' made.
    ''' </summary>
    Dim selectedIndex As Integer
    ''' <summary>
    ''' Holds a reference to a table in a Word document through COM interop. It is Nothing until
    ''' assigned, and calls through it go to Word, so it can be used only while the Word object it
    ''' came from is still alive.
    ''' </summary>
    Dim table As Microsoft.Office.Interop.Word.Table
    ''' <summary>
    ''' A second, independent table reference with the same Private scope and Nothing default.
    ''' Assigning one of the two table fields never changes the other.
    ''' </summary>
    Dim table2 As Microsoft.Office.Interop.Word.Table

End Class

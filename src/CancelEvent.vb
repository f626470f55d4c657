''' <summary>
''' Button state used while a plain section is being edited. The edit button reads 取消, and only it
''' and save stay enabled; add, delete and move are switched off. Each click returns the next state.
''' Edit and save both hand the same six controls to a new EditEvent and apply its layout, and save
''' also writes g_doc when one exists. Exiting is refused in this state.
''' </summary>
Public Class CancelEvent
        Implements IButtonEvent

    Private edit As Control
    Private save As Control
    Private add As Control
    Private del As Control
    Private moveUp As Control
    Private moveDown As Control

    ''' <summary>
    ''' EditEvent.EditClick calls this right after construction, so the buttons already match this
    ''' state when it is returned.
    ''' </summary>
    Public Sub FindMyState() Implements IButtonEvent.FindMyState
        edit.Text = "取消"
        edit.Enabled = True
        save.Enabled = True
        add.Enabled = False
        del.Enabled = False
        moveDown.Enabled = False
        moveUp.Enabled = False
    End Sub

    Public Sub New(ByVal edit As Control, ByVal save As Control, ByVal add As Control, ByVal del As Control, ByVal moveUp As Control, ByVal moveDown As Control)
        Me.edit = edit
        Me.save = save
        Me.add = add
        Me.del = del
        Me.moveDown = moveDown
        Me.moveUp = moveUp
    End Sub



    Public Function AddClick() As IButtonEvent Implements IButtonEvent.AddClick
        Return Me
    End Function

    Public Function DelClick() As IButtonEvent Implements IButtonEvent.DelClick
        Return Me
    End Function

    ''' <summary>
    ''' This is the cancel path. It goes back to the EditEvent layout without touching g_doc, so
    ''' this method writes nothing.
    ''' </summary>
    Public Function EditClick() As IButtonEvent Implements IButtonEvent.EditClick
        Dim status As IButtonEvent
        status = New EditEvent(edit, save, add, del, moveUp, moveDown)
        status.FindMyState()
        Return status
    End Function

    Public Function MoveDownClick() As IButtonEvent Implements IButtonEvent.MoveDownClick
        Return Me
    End Function

    Public Function MoveUpClick() As IButtonEvent Implements IButtonEvent.MoveUpClick
        Return Me
    End Function

    ''' <summary>
    ''' The new state's layout is applied before the save. If Save throws, the buttons already show
    ''' the non-editing state.
    ''' </summary>
    Public Function SaveClick() As IButtonEvent Implements IButtonEvent.SaveClick
        Dim status As IButtonEvent
        status = New EditEvent(edit, save, add, del, moveUp, moveDown)
        status.FindMyState()
        If g_doc IsNot Nothing Then
            g_doc.Saved = False
            g_doc.Save()
        End If
        Return status
    End Function

    Public Function CanExit() As Boolean Implements IButtonEvent.CanExit
        Return False
    End Function
End Class

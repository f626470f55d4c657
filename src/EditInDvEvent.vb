''' <summary>
''' Idle state for a row list. It has the same layout as EditEvent but carries the row count and cap
''' so editing can resume from them. Its count comes from whichever state created it: the entry
''' count on cancel, or the current count on save. Only the edit click changes state, to a
''' CancelInDvEvent that takes this count as its own entry count. Exiting is allowed.
''' </summary>
Public Class EditInDvEvent
    Implements IButtonEvent

    Private edit As Control
    Private save As Control
    Private add As Control
    Private del As Control
    Private moveUp As Control
    Private moveDown As Control
    ''' <summary>
    ''' This value is only handed to the next CancelInDvEvent; this state never changes it or uses
    ''' it for its own buttons.
    ''' </summary>
    Private rowsLength As Integer
    Private max As Short = 0

    Public Sub New(ByVal rowsLength As Integer, ByVal max As Short, ByVal edit As Control, ByVal save As Control, ByVal add As Control, ByVal del As Control, ByVal moveUp As Control, ByVal moveDown As Control)
        Me.rowsLength = rowsLength
        Me.max = max
        Me.edit = edit
        Me.save = save
        Me.add = add
        Me.del = del
        Me.moveDown = moveDown
        Me.moveUp = moveUp
    End Sub

    ''' <summary>
    ''' Buttons are set regardless of rowsLength and max, because add, delete and move are only
    ''' enabled while editing.
    ''' </summary>
    Public Sub FindMyState() Implements IButtonEvent.FindMyState
        edit.Text = "编辑"
        edit.Enabled = True
        save.Enabled = False
        add.Enabled = False
        del.Enabled = False
        moveDown.Enabled = False
        moveUp.Enabled = False
    End Sub

    Public Function AddClick() As IButtonEvent Implements IButtonEvent.AddClick
        Return Me
    End Function

    Public Function DelClick() As IButtonEvent Implements IButtonEvent.DelClick
        Return Me
    End Function

    Public Function EditClick() As IButtonEvent Implements IButtonEvent.EditClick
        Dim status As IButtonEvent
        status = New CancelInDvEvent(rowsLength, max, edit, save, add, del, moveUp, moveDown)
        status.FindMyState()
        Return status
    End Function

    Public Function MoveDownClick() As IButtonEvent Implements IButtonEvent.MoveDownClick
        Return Me
    End Function

    Public Function MoveUpClick() As IButtonEvent Implements IButtonEvent.MoveUpClick
        Return Me
    End Function

    Public Function SaveClick() As IButtonEvent Implements IButtonEvent.SaveClick
        Return Me
    End Function

    Public Function CanExit() As Boolean Implements IButtonEvent.CanExit
        Return True
    End Function
End Class

''' <summary>
''' Button state for editing a row list whose size is kept as a counter, with max as an optional cap
''' where zero means no cap. Add and delete only adjust the counter and recompute which buttons are
''' enabled; moves leave it unchanged. Cancel returns an EditInDvEvent built from the count saved at
''' entry. Save passes the current count and writes g_doc, so the next edit session starts from
''' whichever count was kept.
''' </summary>
Public Class CancelInDvEvent
    Implements IButtonEvent

    Private edit As Control
    Private save As Control
    Private add As Control
    Private del As Control
    Private moveUp As Control
    Private moveDown As Control
    ''' <summary>
    ''' Holds the count at the time this state was created. EditClick restores it, so a cancelled
    ''' session discards the adds and deletes counted since.
    ''' </summary>
    Private lengthOld As Integer
    Private rowsLength As Integer
    Private max As Short = 0

    Public Sub New(ByVal length As Integer, ByVal max As Short, ByVal edit As Control, ByVal save As Control, ByVal add As Control, ByVal del As Control, ByVal moveUp As Control, ByVal moveDown As Control)
        rowsLength = length
        lengthOld = length
        Me.max = max
        Me.edit = edit
        Me.save = save
        Me.add = add
        Me.del = del
        Me.moveDown = moveDown
        Me.moveUp = moveUp
    End Sub

    ''' <summary>
    ''' Add needs room under a nonzero max, delete needs at least one row, and moving needs two rows
    ''' to swap. For example, max 5 with 4 rows enables every button, while 1 row disables both
    ''' moves.
    ''' </summary>
    Public Sub FindMyState() Implements IButtonEvent.FindMyState
        edit.Text = "取消"
        edit.Enabled = True
        save.Enabled = True
        If max <> 0 Then
            If rowsLength < max Then
                add.Enabled = True
            Else
                add.Enabled = False
            End If
        Else
            add.Enabled = True
        End If

        If rowsLength > 0 Then
            del.Enabled = True
        Else
            del.Enabled = False
        End If
        If rowsLength > 1 Then
            moveDown.Enabled = True
            moveUp.Enabled = True
        Else
            moveDown.Enabled = False
            moveUp.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The limit message also shows on the add that lands exactly on max. With max 3 and 2 rows,
    ''' the count becomes 3, the message appears, and FindMyState then disables add.
    ''' </summary>
    Public Function AddClick() As IButtonEvent Implements IButtonEvent.AddClick
        rowsLength += 1
        If max <> 0 And rowsLength >= max Then
            MsgBox("已经达到最大" & max & "行！")
            rowsLength = max
        End If

        FindMyState()
        Return Me
    End Function

    ''' <summary>
    ''' Deleting the last row also shows the message, and the count is clamped so it never goes
    ''' below zero.
    ''' </summary>
    Public Function DelClick() As IButtonEvent Implements IButtonEvent.DelClick
        rowsLength -= 1
        If rowsLength <= 0 Then
            MsgBox("已经删除了所有的行！")
            rowsLength = 0
        End If
        FindMyState()
        Return Me

    End Function

    Public Function EditClick() As IButtonEvent Implements IButtonEvent.EditClick
        Dim status As IButtonEvent
        status = New EditInDvEvent(lengthOld, max, edit, save, add, del, moveUp, moveDown)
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

        Dim status As IButtonEvent
        status = New EditInDvEvent(rowsLength, max, edit, save, add, del, moveUp, moveDown)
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

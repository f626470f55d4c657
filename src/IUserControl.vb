''' <summary>
''' 所有自定义的需要成为文本任务窗格的UC都需要实现此接口
''' </summary>
Public Interface IUserControl
    ''' <summary>
    ''' 保存
    ''' </summary>
    ''' <returns></returns>
    Function Save() As Boolean
    ''' <summary>
    ''' 编辑
    ''' </summary>
    Sub Edit()
    ''' <summary>
    ''' 取消
    ''' </summary>
    Sub Cancel()
    ''' <summary>
    ''' 添加
    ''' </summary>
    Function Add() As Boolean
    ''' <summary>
    ''' 删除
    ''' </summary>
    Sub Del()
    ''' <summary>
    ''' 上移
    ''' </summary>
    Sub MoveUp()
    ''' <summary>
    ''' 下移
    ''' </summary>
    Sub MoveDown()

    ''' <summary>
    ''' DoCheckCloseForm casts implementers to Control to place them in a panel, so every
    ''' implementation must also derive from Control.
    ''' </summary>
    Function GetRowsCount() As Integer
End Interface

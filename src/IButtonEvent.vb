''' <summary>
''' 工具栏按钮事件接口
''' </summary>
Public Interface IButtonEvent
    ''' <summary>
    ''' 编辑按钮点击
    ''' </summary>
    ''' <returns></returns>
    Function EditClick() As IButtonEvent
    ''' <summary>
    ''' 保存按钮点击
    ''' </summary>
    ''' <returns></returns>
    Function SaveClick() As IButtonEvent
    ''' <summary>
    ''' 添加按钮点击
    ''' </summary>
    ''' <returns></returns>
    Function AddClick() As IButtonEvent
    ''' <summary>
    ''' 删除按钮点击
    ''' </summary>
    ''' <returns></returns>
    Function DelClick() As IButtonEvent
    ''' <summary>
    ''' 上移按钮点击
    ''' </summary>
    ''' <returns></returns>
    Function MoveUpClick() As IButtonEvent
    ''' <summary>
    ''' 下移按钮点击
    ''' </summary>
    ''' <returns></returns>
    Function MoveDownClick() As IButtonEvent
    ''' <summary>
    ''' DoCheckCloseForm calls this when CanExit has returned False, after it has put the matching
    ''' control back into the panel and selected its node.
    ''' </summary>
    Sub FindMyState()
    ''' <summary>
    ''' 检查是否能退出（保存）
    ''' </summary>
    ''' <returns></returns>
    Function CanExit() As Boolean
End Interface

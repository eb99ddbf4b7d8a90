Namespace Provider.WorkEngine.Interface
''' <summary>
''' 工作内容接口
''' </summary>
Public Interface IWork
    ''' <summary>
    ''' 工作状态
    ''' </summary>
    ''' <value>0是待工作,1正在工作,2完成工作,3工作队列已满无法加入</value>
    Property state As Int32

    Property workName As String
    ''' <summary>
    ''' Text form of the state; the interface does not keep it in step with the numeric state.
    ''' </summary>
    Property strState As String
    ''' <summary>
    ''' 工作类型
    ''' </summary>
    Property workType As Int32
    ''' <summary>
    ''' The interface gives neither parameter a fixed meaning or range.
    ''' </summary>
    Property parameter1 As Int32
    Property parameter2 As Int32

    ''' <summary>
    ''' 工作开始
    ''' </summary>
    Sub run()
End Interface

''' <summary>
''' 工作列表接口
''' </summary>
Public Interface IWorkList
    ''' <summary>
    ''' 从队列中获取工作
    ''' </summary>
    Function getWork() As IWork

    ''' <summary>
    ''' 向队列中添加工作
    ''' </summary>
    Sub addWork(w As IWork)

    ''' <summary>
    ''' 获取当前队列工作数量
    ''' </summary>
    Function getWorkNum() As Int32

    Function isEmpty() As Boolean
End Interface
End Namespace

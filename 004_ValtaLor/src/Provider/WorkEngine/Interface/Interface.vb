Namespace Provider.WorkEngine.Interface
    ''' <summary>
    ''' 工作列表接口。
    ''' </summary>
    Public Interface IWorkList
        ''' <summary>
        ''' 获取下一个工作单元。
        ''' </summary>
        Function GetNextWorkUnit() As IWork
    End Interface

    ''' <summary>
    ''' 工作单元接口。
    ''' </summary>
    Public Interface IWork
        ''' <summary>
        ''' 执行工作单元。
        ''' </summary>
        Function Run() As Boolean
        ''' <summary>
        ''' 获取或者设置当前工作的状态。
        ''' </summary>
        Property State() As String
    End Interface
End Namespace

Namespace Global.BELMEVEL

    ''' <summary>
    ''' A business-logic plug-in run before and after a master is saved or deleted.
    ''' </summary>
    Public Interface IMasterBusinessLogicPlugin
        Sub RunPreSave(ByRef obj As IBaseMasterEntity)
        Sub RunPostSave(ByRef obj As IBaseMasterEntity)
        Sub RunPreDelete(ByRef obj As IBaseMasterEntity)
        Sub RunPostDelete(ByRef obj As IBaseMasterEntity)
    End Interface

End Namespace

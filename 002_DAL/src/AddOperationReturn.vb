''' <summary>
''' What an add or update call reports back (CaseCls.Sql_BaseMoney_Trans).
''' </summary>
Public Enum AddOperationReturn
    Failed = 0
    Succeed = 1
End Enum

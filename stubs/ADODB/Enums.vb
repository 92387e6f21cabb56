' Stand-in for the COM library ADODB (Microsoft ActiveX Data Objects): the enum members the suite passes.
Namespace ADODB
    Public Enum CursorTypeEnum
        adOpenKeyset = 1
    End Enum

    Public Enum LockTypeEnum
        adLockOptimistic = 3
    End Enum

    Public Enum DataTypeEnum
        adVarChar = 200
    End Enum

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Enum EditModeEnum
        adEditNone = 0
        adEditInProgress = 1
        adEditAdd = 2
    End Enum

    Public Enum ParameterDirectionEnum
        adParamInput = 1
    End Enum
End Namespace

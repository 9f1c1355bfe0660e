' Stand-in for the ADO COM library (ADODB): the enum values the code uses, as in ADO.
Public Enum ObjectStateEnum
    adStateClosed = 0
    adStateOpen = 1
End Enum

Public Enum CommandTypeEnum
    adCmdText = 1
End Enum

Public Enum DataTypeEnum
    adLongVarWChar = 203
End Enum

Public Enum ParameterDirectionEnum
    adParamInput = 1
End Enum

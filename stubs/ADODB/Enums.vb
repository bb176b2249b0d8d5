' Stand-in for ADO (COM): the ADODB enums the program uses; the work is done on MariaDB.

Public Enum CursorTypeEnum
    adOpenKeyset = 1
    adOpenDynamic = 2
    adOpenStatic = 3
End Enum

Public Enum LockTypeEnum
    adLockPessimistic = 2
    adLockOptimistic = 3
End Enum

Public Enum ObjectStateEnum
    adStateClosed = 0
    adStateOpen = 1
End Enum

Public Enum AffectEnum
    adAffectCurrent = 1
End Enum

Public Enum StreamTypeEnum
    adTypeBinary = 1
End Enum

Public Enum SaveOptionsEnum
    adSaveCreateOverWrite = 2
End Enum

Public Enum DataTypeEnum
    adVarWChar = 202
End Enum

Public Enum ParameterDirectionEnum
    adParamInput = 1
End Enum

' Imported by frmUpcomingCourses but not used: one member each so the type exists.
Public Enum EditModeEnum
    adEditNone = 0
End Enum

Public Enum SearchDirectionEnum
    adSearchForward = 1
End Enum

Public Enum CursorLocationEnum
    adUseClient = 3
End Enum

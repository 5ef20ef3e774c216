' Part of the stand-in for the ADO COM library (see Connection.vb): the enum members the
' program names, with ADO's numeric values.
Public Enum CursorTypeEnum
    adOpenStatic = 3
End Enum

Public Enum LockTypeEnum
    adLockOptimistic = 3
End Enum

Public Enum AffectEnum
    adAffectCurrent = 1
End Enum

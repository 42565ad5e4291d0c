' Shared constants for degree-radian conversion, seconds per day, the Julian date offset and the
' apparent-or-mean selector.
Namespace SeltaLix
Public Module gTypes

    Public Const gDegsToRads As Double = 0.017453292519943295
    Public Const gRadsToDegs As Double = 57.29577951308232
    Public Const gSecsInDay As Integer = 86400
    Public Const gJulianLong As Integer = 2415020

    Enum ApparentOrMean
        Apparent
        Mean
    End Enum


End Module
End Namespace

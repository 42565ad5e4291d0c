' Computes Greenwich and local mean sidereal time in degrees from a UTC date, a UT time string and
' a longitude, and returns them through ByRef arguments. It derives the apparent values by adding
' nutation in longitude times the cosine of the apparent obliquity. Every result is wrapped by
' Range0to360. The time string is parsed here with ParseExact and again by TimeToFractionOfDay, so
' it must be in a form both accept, such as HH:mm or HH:mm:ss.
Option Strict On
Option Explicit On

Imports System.Globalization

Namespace SeltaLix
Public Module siderialtime

    Sub CalcSiderialTime(ByVal pUTCDate As Date, ByVal UTHHMMSS As String, ByVal pLong As Double,
                         ByRef pGMST As Double, ByRef pLMST As Double, ByRef pApparentGMST As Double, ByRef pApparentLMST As Double)

        'Calculates Greenwich Siderial time from

        'Updated to work in 0 - 360 deg format
        'Also fixed bug in calculation of GST

        Dim vUTtime As Date
        Dim vUTstr As String
        Dim vJD As Double
        Dim vD As Double
        Dim vDm As Double
        Dim vJulian As Double
        Dim vObliquity As Double
        Dim dE As Double

        vUTstr = Trim(UTHHMMSS)
        ' A five-character value such as 14:30 becomes 14:30:00 so that it matches the exact
        ' HH:mm:ss format.
        If vUTstr.Length = 5 Then
            vUTstr = vUTstr & ":00"
        End If
        vUTtime = Date.ParseExact(vUTstr, "HH:mm:ss", CultureInfo.InvariantCulture)

        ' For 1 January 2000, the integer terms give 734000 - 3500 + 30 + 1 - 730531.5 = -0.5.
        ' Adding the day fraction below brings vD to 0 at 12:00 UT on that date.
        vD = (367 * pUTCDate.Year - Int(7 * (pUTCDate.Year + Int((pUTCDate.Month + 9) / 12)) / 4) + Int(275 * pUTCDate.Month / 9)) + pUTCDate.Day - 730531.5
        vDm = vUTtime.Hour + vUTtime.Minute / 60 + vUTtime.Second / 3600
        vDm = vDm / 24
        vD = vD + vDm

        pGMST = 280.46061837 + (360.98564736629 * vD)
        pGMST = Range0to360(pGMST)

        ' pLong is added in degrees, so pLong = 90 raises LMST by 90 degrees, which is six hours.
        pLMST = 280.46061837 + (360.98564736629 * vD) + pLong
        pLMST = Range0to360(pLMST)

        pApparentGMST = 280.46061837 + (360.98564736629 * vD)
        pApparentGMST = Range0to360(pApparentGMST)

        pApparentLMST = 280.46061837 + (360.98564736629 * vD) + pLong

        pApparentLMST = Range0to360(pApparentLMST)

        vJulian = CalcJulian(pUTCDate)
        vObliquity = ObliquityOfEcliptic(vJulian, gTypes.ApparentOrMean.Apparent)

        ' Adding the day fraction lets nutation use the full instant rather than the date alone.
        vJD = vJulian + TimeToFractionOfDay(UTHHMMSS)

        dE = NutationInLongitude(vJD)
        ' dE is already in degrees, so it is added directly. Only the obliquity is converted to
        ' radians for Math.Cos.
        pApparentGMST = Range0to360(pApparentGMST + dE * Math.Cos(vObliquity * gTypes.gDegsToRads))
        pApparentLMST = Range0to360(pApparentLMST + dE * Math.Cos(vObliquity * gTypes.gDegsToRads))

    End Sub

    ''' <summary>
    ''' Values above 360 are reduced and negative values raised. 360 itself comes back unchanged.
    ''' </summary>
    Private Function Range0to360(pVal As Double) As Double

        Range0to360 = pVal

        ' Whole turns are removed one at a time: 725 becomes 365 and then 5. In the next loop, -30
        ' becomes 330.
        Do While Range0to360 > 360
            Range0to360 = Range0to360 - 360
        Loop

        Do While Range0to360 < 0
            Range0to360 = Range0to360 + 360
        Loop

    End Function


End Module
End Namespace

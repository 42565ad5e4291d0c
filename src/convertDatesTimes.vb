Option Explicit On

Imports System.Globalization

Namespace SeltaLix
Public Module convertDatesTimes

    Public Function HmsToDecimal(pHr As Integer, pMin As Integer, pSec As Integer) As Double

        Dim lSign As Integer

        ' If any part is negative, the whole result is negative; e.g. (0, -30, 0) gives -0.5 and
        ' (-1, 30, 0) gives -1.5.
        If pHr < 0 Or pMin < 0 Or pSec < 0 Then
            lSign = -1
        Else
            lSign = 1
        End If

        HmsToDecimal = ((Math.Abs(pSec) / 60 + Math.Abs(pMin)) / 60 + Math.Abs(pHr)) * lSign


    End Function

    Public Function ConvertHourAngleToHMS(pHA As Double) As String

        Dim lSeconds As Double
        Dim lTime As TimeSpan
        Dim lSign As String

        ' One degree of hour angle is 4 minutes of time; e.g. 15 degrees gives 3600 seconds,
        ' "01:00:00". TimeSpan.Hours drops whole days, so 360 degrees shows "00:00:00".
        lSeconds = Math.Abs(pHA) * 4 * 60

        If pHA >= 0 Then lSign = "" Else lSign = "-"
        'Round to whole seconds first, so 59.5 seconds and more carry into the minutes
        lTime = TimeSpan.FromSeconds(Math.Round(lSeconds, MidpointRounding.AwayFromZero))

        ConvertHourAngleToHMS = lSign & lTime.Hours.ToString("0#", CultureInfo.InvariantCulture) & ":" &
                                    lTime.Minutes.ToString("0#", CultureInfo.InvariantCulture) & ":" &
                                    lTime.Seconds.ToString("0#", CultureInfo.InvariantCulture)

    End Function

    Public Function TimeToFractionOfDay(pTime As String) As Double
        'Calculates decimal day fraction from time HH:mm or HH:mm:ss


        Try

            ' Nothing, an empty string or an unparsable time all end in the Catch. That shows a
            ' message box and returns 0.0, the same value as midnight.
            If pTime Is Nothing Then Throw New ArgumentNullException(NameOf(pTime))

            Dim lNegative As Boolean = False
            Dim lTime As String
            Dim lTimeDate As DateTime
            Dim lSeconds As Double

            lTime = Trim(pTime)

            'Detect if negative time passed (could be local siderial time, but doesn't commonly want to be negative)
            If Left(lTime, 1) = "-" Then
                lTime = Right$(lTime, lTime.Length - 1)
                lNegative = True
            End If

            'Pad to 2nd char if necessary
            If lTime.Substring(1, 1) = ":" Then lTime = "0" & lTime

            'Pad to HH:mm:ss if necessary
            If lTime.Length = 5 Then lTime = lTime & ":00"

            lTimeDate = DateTime.ParseExact(lTime, "HH:mm:ss", CultureInfo.InvariantCulture)

            lSeconds = lTimeDate.Hour * 3600 + lTimeDate.Minute * 60 + lTimeDate.Second
            ' For example, "06:00" is padded to "06:00:00", which gives 21600 / 86400 = 0.25.
            TimeToFractionOfDay = lSeconds / gSecsInDay

            If lNegative Then TimeToFractionOfDay = -TimeToFractionOfDay

        Catch ex As System.Exception
            MsgBox("Unexpected error in " & System.Reflection.MethodBase.GetCurrentMethod().Name & vbCrLf & vbCrLf &
                   ex.Message)
            TimeToFractionOfDay = 0.0

        End Try


    End Function

    Private Function CalcITG(pW As Double, pFlag0 As Integer) As Double

        ' CalcJulian passes pFlag0 = 0, so the result is Int(pW), the floor.
        CalcITG = Int(pW) + (pFlag0 * Math.Sign(pW) * Int((Math.Sign(pW) - 1) / 2)) * Math.Sign(pW - Int(pW))

    End Function

    Public Function CalcJulian(pdate As Date) As Double

        'Function to return a Julian Date for the date passed (working between 1900 AD and 2700).
        'Adapted from Meuss P.61.  Day = integer day number.  Month = integer month. Year = 4 digit year

        Dim vDay, vMonth, vYear As Object
        Dim vFlag0 As Object
        Dim vY, vM As Object
        Dim vA, vB As Object
        Dim vD, vC As Object

        ' Only the calendar date is used, and the result is at 0h UT. For example, 2000-01-01
        ' gives 2451544.5.
        vDay = pdate.Day
        vMonth = pdate.Month
        vYear = pdate.Year
        vFlag0 = 0

        vM = vMonth

        vY = vYear
        vB = 0

        If vY < 0 Then vY = vY + 1

        ' January and February count as months 13 and 14 of the previous year, so leap days fall
        ' at the end of the counted year.
        If vMonth < 3 Then
            vM = vMonth + 12
            vY = vY - 1
        End If

        ' The Gregorian correction B applies from 1582 Oct 15 on. Earlier dates keep B = 0, which
        ' is the Julian calendar.
        If Not (vYear < 1582 Or (vYear = 1582 And vMonth < 10) Or (vYear = 1582 And vMonth = 10 And vDay < 15)) Then
            vA = Int(vY / 100)
            vB = 2 - vA + Int(vA / 4)
        End If

        If vY < 0 Then
            vC = CalcITG((365.25 * vY) - 0.75, vFlag0) - 694025
        Else
            vC = Int(365.25 * vY) - 694025
        End If

        vD = Int(30.6001 * (vM + 1))
        CalcJulian = vB + vC + vD + vDay - 0.5

        CalcJulian = CalcJulian + gJulianLong
        '2415020 is julian date at Jan 1 1900

    End Function

End Module
End Namespace

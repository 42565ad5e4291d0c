''' <summary>
''' The rules the clock rests on, checked against worked examples of Meeus's Astronomical Algorithms.
''' </summary>
Public Class AstronomyTests

    <Fact>
    Public Sub CalcJulianCountsDaysAcrossTheGregorianSwitch()
        Assert.Equal(2451544.5, CalcJulian(#1/1/2000#))
        ' January and February count as months 13 and 14 of the year before, so 2000-02-29 is counted.
        Assert.Equal(2451604.5, CalcJulian(#3/1/2000#))
        ' 1582-10-04 (Julian calendar) is followed by 1582-10-15 (Gregorian).
        Assert.Equal(2299159.5, CalcJulian(#10/4/1582#))
        Assert.Equal(2299160.5, CalcJulian(#10/15/1582#))
        Assert.Equal(1842712.5, CalcJulian(#1/27/333#))
    End Sub

    <Fact>
    Public Sub CalcSiderialTimeAtAKnownMoment()
        Dim lGMST, lLMST, lApparentGMST, lApparentLMST As Double

        ' At 2000-01-01 12:00 UT the days from J2000.0 are zero, so GMST is the formula's constant.
        CalcSiderialTime(#1/1/2000#, "12:00", -75.5, lGMST, lLMST, lApparentGMST, lApparentLMST)

        Assert.Equal(280.46061837, lGMST, 8)
        ' West longitudes are negative degrees.
        Assert.Equal(204.96061837, lLMST, 8)
        ' Apparent adds nutation in longitude (-13.92") times the cosine of the obliquity: -12.77".
        Assert.Equal(280.45707, lApparentGMST, 5)
        Assert.Equal(204.95707, lApparentLMST, 5)

        ' 9845.354167 days later GMST has turned 360.98564736629 degrees a day.
        CalcSiderialTime(#12/15/2026#, "20:30:00", 0, lGMST, lLMST, lApparentGMST, lApparentLMST)
        Assert.Equal(32.008023, lGMST, 5)

        ' A day before J2000.0 the sum is negative and is brought back into 0 to 360.
        CalcSiderialTime(#12/31/1999#, "12:00", 0, lGMST, lLMST, lApparentGMST, lApparentLMST)
        Assert.Equal(279.474971, lGMST, 5)
    End Sub

    <Fact>
    Public Sub ObliquityOfEclipticMeanAndApparent()
        ' 1987-04-10 0h: mean 23 26' 27.407", apparent 23 26' 36.850" (Meeus, example 22.a).
        Assert.Equal(23.4409464, ObliquityOfEcliptic(2446895.5, ApparentOrMean.Mean), 6)
        Assert.Equal(23.4435694, ObliquityOfEcliptic(2446895.5, ApparentOrMean.Apparent), 5)
    End Sub

    <Fact>
    Public Sub HmsToDecimalIsNegativeWhenAnyPartIs()
        Assert.Equal(1.5125, HmsToDecimal(1, 30, 45))
        Assert.Equal(-0.5, HmsToDecimal(0, -30, 0))
        Assert.Equal(-1.5, HmsToDecimal(-1, 30, 0))
    End Sub

    <Fact>
    Public Sub ConvertHourAngleToHMSGivesFourMinutesADegree()
        Assert.Equal("01:00:00", ConvertHourAngleToHMS(15))
        Assert.Equal("-01:00:00", ConvertHourAngleToHMS(-15))
        Assert.Equal("00:00:00", ConvertHourAngleToHMS(360))
        ' 59.976 seconds round up into the next minute.
        Assert.Equal("00:01:00", ConvertHourAngleToHMS(0.2499))
    End Sub

    <Fact>
    Public Sub TimeToFractionOfDayPadsAndKeepsTheSign()
        Assert.Equal(0.25, TimeToFractionOfDay("06:00"))
        Assert.Equal(0.25, TimeToFractionOfDay("6:00:00"))
        Assert.Equal(0.25, TimeToFractionOfDay("6:00"))
        Assert.Equal(-0.75, TimeToFractionOfDay("-18:00:00"))
    End Sub

End Class

Namespace SeltaLix
Public Module obliquity

    ' Purpose: Calculate Obliquity of ecliptic
    '
    ' Notes: AA Chapter 21

    ''' <summary>
    ''' Calculates obliquity of the ecliptic (O or Eps)
    ''' </summary>
    ''' <param name="pJulianDate">Julian Date</param>
    ''' <returns>Obliquity in degrees</returns>
    Public Function ObliquityOfEcliptic(pJulianDate As Double, pApparentOrMean As ApparentOrMean) As Double

        ' The mean obliquity comes from a tenth-degree polynomial in lY, which is measured in
        ' units of 10000 Julian years from J2000.0.
        Dim lY, lYY, lObliquity As Double

        'this is in 0.001 arcseconds. So convert to degrees.
        lY = (pJulianDate - 2451545#) / (365.25 * 10000)
        lObliquity = 84381.448 - (4680.93 * lY)

        'subtract remaining terms
        lYY = lY * lY   'y^2
        lObliquity = lObliquity - (1.55 * lYY)
        lYY = lYY * lY 'y^3
        lObliquity = lObliquity + (1999.25 * lYY)
        lYY = lYY * lY 'y^4
        lObliquity = lObliquity - (51.38 * lYY)
        lYY = lYY * lY 'y^5
        lObliquity = lObliquity - (249.67 * lYY)
        lYY = lYY * lY 'y^6
        lObliquity = lObliquity - (39.05 * lYY)
        lYY = lYY * lY 'y^7
        lObliquity = lObliquity + (7.12 * lYY)
        lYY = lYY * lY 'y^8
        lObliquity = lObliquity + (27.87 * lYY)
        lYY = lYY * lY 'y^9
        lObliquity = lObliquity + (5.79 * lYY)
        lYY = lYY * lY 'y^10
        lObliquity = lObliquity + (2.45 * lYY)

        ' The sum is in arcseconds. At J2000.0 lY = 0, giving 84381.448 / 3600 = 23.4392911
        ' degrees.
        lObliquity = lObliquity / 3600.0

        'that is the mean obliquity .. now get apparent if needed

        'if mean desired at this stage ... return result
        If pApparentOrMean = ApparentOrMean.Mean Then
            ' Mean obliquity returns here without nutation. The Apparent branch adds CalcNutation,
            ' which is already in degrees.
            ObliquityOfEcliptic = lObliquity
            Exit Function
        Else

            ' result is apparent

            ' to get apparent add nutation in obliquity
            'nutation is already in degrees, so add
            ObliquityOfEcliptic = lObliquity + CalcNutation(pJulianDate)
        End If

    End Function


End Module
End Namespace

' Provides two nutation series in degrees for a Julian date: CalcNutation sums cosine terms and is
' what ObliquityOfEcliptic adds to mean obliquity, while NutationInLongitude sums sine terms and
' is what CalcSiderialTime scales by the cosine of obliquity. Each function computes its own time
' value T and the same five fundamental arguments D, l, ll, F and O as cubic polynomials in T. It
' converts these arguments to radians with gDegsToRads and then adds periodic terms whose
' coefficients are in units of 0.0001 arcsecond. Nothing is shared between calls, so the two
' functions can be called in any order.
Namespace SeltaLix
Public Module nutation

    ' Function: CalcNutation

    ' Purpose: Calculate Nutation
    '

    ' Notes: AA Chapter 21

    Function CalcNutation(ByVal pJulianDate As Double) As Double
        'result in degrees

        'this is the summation formula required to calculate nutation
        'i have implemented it excatly as given in Meeus
        'however the serch on net comments its a very long formula 
        'so if any one can optize it please feel welt at liberty :))

        Dim T, T2, T3, D, l, ll, F, O As Double
        ' T counts Julian centuries of 36525 days from JD 2451545.0, so T is 0 at that date and
        ' 0.25 about 9131 days later. Every polynomial and every T-dependent coefficient below
        ' uses it.
        T = (pJulianDate - 2451545#) / 36525
        T2 = T * T 'T Squared.
        T3 = T * T * T 'T Cubed.

        'all angles are in degrees compute them here
        D = 297.85036 + 445267.11148 * T - 0.0019142 * T2 + (T3 / 189474.0)
        ' D, l, ll, F and O are the same angles as in NutationInLongitude.
        D = D * gDegsToRads
        ' This is the same polynomial that NutationInLongitude labels as the mean anomaly of the
        ' sun. No angle is reduced to 0-360 before conversion, because Math.Cos accepts radian
        ' values of any size.
        l = 357.52772 + 35999.05034 * T - 0.0001603 * T2 - (T3 / 300000.0)
        l = l * gDegsToRads
        ' ll and F advance about 477000 and 483000 degrees per century, so T = 0.25 already gives
        ' about 119300 degrees for ll before conversion.
        ll = 134.96298 + 477198.867398 * T + 0.0086972 * T2 + (T3 / 56250.0)
        ll = ll * gDegsToRads
        F = 93.27191 + 483202.017538 * T - 0.0036825 * T2 + (T3 / 327270.0)
        F = F * gDegsToRads
        ' O is the only argument with a negative linear term, so it decreases over time. At T = 0
        ' it is 125.04452 degrees, about 2.1824 radians.
        O = 125.04452 - 1934.136261 * T + 0.0020708 * T2 + (T3 / 450000.0)
        ' Each coefficient in the sum that follows is in 0.0001 arcsecond, and dividing by
        ' 36,000,000 (3600 arcseconds times 10000) gives degrees. At T = 0 with O = 0, the leading
        ' 92025 term contributes 0.00255625 degrees, about 9.2 arcseconds.
        O = O * gDegsToRads

        'This summation right from the table 32.3
        CalcNutation = (Math.Cos(O) * (92025 + 8.9 * T)) +
              Math.Cos(2 * (F - D + O)) * (5736 - 3.1 * T) +
              Math.Cos(2 * (F + O)) * (977 - 0.5 * T) +
              Math.Cos(2 * O) * (0.5 * T - 895) +
              Math.Cos(l) * (54 - 0.1 * T) -
              7 * Math.Cos(ll) +
              Math.Cos(l + 2 * (F - D + O)) * (224 - 0.6 * T) +
              200 * Math.Cos(2 * F + O) +
              Math.Cos(ll + 2 * (F + O)) * (129 - 0.1 * T) +
              Math.Cos(2 * (F - D + O) - l) * (0.3 * T - 95) -
              70 * Math.Cos(2 * (F - D) + O) -
              53 * Math.Cos(2 * (F + O) - ll) -
              33 * Math.Cos(ll + O) +
              26 * Math.Cos(2 * (D + F + O) - ll) +
              32 * Math.Cos(O - ll) +
              27 * Math.Cos(ll + 2 * F + O) -
              24 * Math.Cos(2 * (F - ll) + O) +
              16 * Math.Cos(2 * (D + F + O)) +
              13 * Math.Cos(2 * (ll + F + O)) -
              12 * Math.Cos(ll + 2 * (F - D + O)) -
              10 * Math.Cos(2 * F + O - ll) -
              8 * Math.Cos(2 * D - ll + O) +
              7 * Math.Cos(2 * (l - D + F + O)) +
              9 * Math.Cos(l + O) +
              7 * Math.Cos(ll + O - 2 * D) +
              6 * Math.Cos(O - l) +
              5 * Math.Cos(2 * (D + F) - ll + O) +
              3 * Math.Cos(ll + 2 * (F + D + O)) -
              3 * Math.Cos(l + 2 * (F + O)) +
              3 * Math.Cos(2 * (F + O) - l) +
              3 * Math.Cos(2 * (D + F) + O) -
              3 * Math.Cos(2 * (ll + F + O - D)) -
              3 * Math.Cos(ll + 2 * (F - D) + O) +
              3 * Math.Cos(2 * (D - ll) + O) +
              3 * Math.Cos(2 * D + O) +
              3 * Math.Cos(2 * (F - D) + O - l) +
              3 * Math.Cos(O - 2 * D) +
              3 * Math.Cos(2 * (ll + F) + O)
        'convert to degrees
        CalcNutation = CalcNutation / 36000000#

    End Function

    ''' <summary>
    ''' pJde is passed ByRef but is only read, so the caller's variable is left unchanged. The
    ''' argument polynomials below repeat those in CalcNutation exactly, so a change to one set must
    ''' be made to the other as well.
    ''' </summary>
    Public Function NutationInLongitude(ByRef pJde As Double) As Double
        Dim T, T2, T3 As Double
        Dim l, ll, F, D, O As Double

        T = (pJde - 2451545.0) / 36525.0
        T2 = T * T
        T3 = T * T * T

        'mean elongation of the moon from the sun
        D = 297.85036 + 445267.11148 * T - 0.0019142 * T2 + T3 / 189474.0
        D = D * gDegsToRads


        'mean anomaly of the sun
        l = 357.52772 + 35999.05034 * T - 0.0001603 * T2 - T3 / 300000.0
        l = l * gDegsToRads

        'mean anomaly of the moon
        ll = 134.96298 + 477198.867398 * T + 0.0086972 * T2 + T3 / 56250.0
        ll = ll * gDegsToRads

        ' F appears in the sum only as 2F, inside combinations such as 2(F + O), 2(F - D) and ll +
        ' 2F.
        F = 93.27191 + 483202.017538 * T - 0.0036825 * T2 + T3 / 327270.0
        F = F * gDegsToRads


        'right ascension of ascending node of the moon
        O = 125.04452 - 1934.136261 * T + 0.0020708 * T2 + T3 / 450000.0

        O = O * gDegsToRads

        ' Signs are written in two forms: some terms carry a signed coefficient such as (-171996 -
        ' 174.2 T), and others are subtracted constants such as "- 301 * Sin(...)". Editing a
        ' term's sign must keep whichever form that term already uses.
        NutationInLongitude =
            Math.Sin(O) * (-171996 - 174.2 * T) +
              Math.Sin(2 * (F + O - D)) * (-13187 - 1.6 * T) +
              Math.Sin(2 * (F + O)) * (-2274 - 0.2 * T) +
              Math.Sin(2 * O) * (2062 + 0.2 * T) +
              Math.Sin(l) * (1426 - 3.4 * T) +
              Math.Sin(ll) * (712 + 0.1 * T) +
              Math.Sin(l + 2 * (F + O - D)) * (-517 + 1.2 * T) +
              Math.Sin(2 * F + O) * (-386 - 0.4 * T) -
              301 * Math.Sin(ll + 2 * (F + O)) +
              Math.Sin(2 * (F + O - D) - l) * (217 - 0.5 * T) -
              158 * Math.Sin(ll - 2 * D) +
              Math.Sin(2 * (F - D) + O) * (129 + 0.1 * T) +
              123 * Math.Sin(2 * (F + O) - ll) +
              63 * Math.Sin(2 * D) +
              Math.Sin(ll + O) * (63 + 0.1 * T) -
              59 * Math.Sin(2 * (D + F + O) - ll) +
              Math.Sin(O - ll) * (-58 - 0.1 * T) -
              51 * Math.Sin(ll + 2 * F + O) +
              48 * Math.Sin(2 * (ll - D)) +
              46 * Math.Sin(2 * (F - ll) + O) -
              38 * Math.Sin(2 * (D + F + O)) -
              31 * Math.Sin(2 * (ll + F + O)) +
              29 * Math.Sin(2 * ll) +
              29 * Math.Sin(ll + 2 * (F + O - D)) +
              26 * Math.Sin(2 * F) -
              22 * Math.Sin(2 * (F - D)) +
              21 * Math.Sin(2 * F + O - ll) +
              Math.Sin(2 * l) * (17 - 0.1 * T) +
              16 * Math.Sin(2 * D - ll + O) +
              Math.Sin(2 * (l + F + O - D)) * (-16 + 0.1 * T) -
              15 * Math.Sin(l + O) -
              13 * Math.Sin(ll + O - 2 * D) -
              12 * Math.Sin(O - l) +
              11 * Math.Sin(2 * (ll - F)) -
              10 * Math.Sin(2 * (F + D) + O - ll) -
              8 * Math.Sin(ll + 2 * (F + D + O)) +
              7 * Math.Sin(l + 2 * (F + O)) -
              7 * Math.Sin(l + ll - 2 * D) -
              7 * Math.Sin(2 * (F + O) - l) -
              7 * Math.Sin(2 * D + 2 * F + O) +
              6 * Math.Sin(2 * D + ll) +
              6 * Math.Sin(2 * (ll + F + O - D)) +
              6 * Math.Sin(ll + 2 * (F - D) + O) -
              6 * Math.Sin(2 * (D - ll) + O) -
              6 * Math.Sin(2 * D + O) +
              5 * Math.Sin(ll - l) -
              5 * Math.Sin(2 * (F - D) + O - l) -
              5 * Math.Sin(O - 2 * D) -
              5 * Math.Sin(2 * (ll + F) + O) +
              4 * Math.Sin(2 * (ll - D) + O) +
              4 * Math.Sin(l + 2 * (F - D) + O) +
              4 * Math.Sin(ll - 2 * F) -
              4 * Math.Sin(ll - D) -
              4 * Math.Sin(l - 2 * D) -
              4 * Math.Sin(D) +
              3 * Math.Sin(ll + 2 * F) -
              3 * Math.Sin(2 * (F + O - ll)) -
              3 * Math.Sin(ll - D - l) -
              3 * Math.Sin(l + ll) -
              3 * Math.Sin(ll + 2 * (F + O) - l) -
              3 * Math.Sin(2 * (D + F + O) - l - ll) -
              3 * Math.Sin(3 * ll + 2 * (F + O)) -
              3 * Math.Sin(2 * (D + F + O) - l)

        ' This converts from 0.0001 arcsecond to degrees. For example, the leading coefficient
        ' 171996 divides to about 0.004778 degrees, close to 17.2 arcseconds.
        NutationInLongitude = NutationInLongitude / 36000000#

    End Function


End Module
End Namespace

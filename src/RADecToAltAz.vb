Imports System.Math

Public Class RADecToAltAz
    Private ReadOnly util As utils
    Public Sub New()
        util = New utils
    End Sub
    ''' <summary>
    ''' Takes the RA and Dec, converts the RA to hour angle 
    ''' </summary>
    ''' <param name="pRA">Decimal Hours</param>
    ''' <param name="pDec">Decimal Degrees</param>
    ''' <param name="pLongitude">Decimal Degrees - remember that East is negative</param>
    ''' <param name="pLatitude">Decimal Degrees</param>
    ''' <param name="pDy"></param>
    ''' <param name="pMn"></param>
    ''' <param name="pYr"></param>
    ''' <param name="pTm">Local time in Decimal Hours</param>
    ''' <param name="pDS">Decimal hours</param>
    ''' <param name="pTZ">Decimal hours</param>
    ''' <returns></returns>
    Public Function convertRaDecToAltAz(ByVal pRA As Double, ByVal pDec As Double, ByVal pLongitude As Double, ByVal pLatitude As Double, ByVal pDy As Long, pMn As Long, pYr As Long, ByVal pTm As Double, ByVal pDS As Integer, ByVal pTZ As Double) As (Double, Double, Double, Double, Double)
        ' Returns (UT hours, Greenwich sidereal hours, local sidereal hours, altitude degrees,
        ' azimuth degrees). If anything throws, the message box is shown and every item comes back
        ' as zero.
        Try
            Dim vHA As Double, vDec As Double, vAz As Double, vAlt As Double
            Dim vLST = convertLocalTimeToLST(pDS, pTZ, pLongitude, pDy, pMn, pYr, pTm)
            ' Passes the Greenwich sidereal time, not the LST, because hourAngle adds the
            ' longitude itself.
            vHA = hourAngle(pRA, vLST.Item2, pLongitude)
            vDec = util.degreesToRads(pDec)
            ' Hours times 15 gives degrees: an hour angle of 2 h is 30°, about 0.5236 rad.
            vHA = util.degreesToRads(vHA * 15)
            Dim vAzAlt = equatorialToHorizontal(vHA, vDec, util.degreesToRads(pLatitude))
            vAlt = util.radsToDegrees(vAzAlt.Item2)
            vAz = util.radsToDegrees(vAzAlt.Item1)
            Return (vLST.Item1, vLST.Item2, vLST.Item3, vAlt, vAz)
        Catch ex As Exception
            util.Err(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Try
    End Function

#Region "Various Calculation Methods"
    ''' <summary>
    ''' Local Standard time is local time measured from a long meridian.  If daylight savings is in effect then subtract by the dst amount (i.e. add -1 if dst is ON (-60 mins)).
    ''' Assumes that the timezone is correct (i.e. accounts for when day light saving is in force, for southern hemisphere.
    ''' This function gets the time as measured from the prime meridian; It corrects for the longitude of the site.
    ''' The sidereal time = 0 hrs at the vernal equinox which is the (Greenwich) vernal equinox because that's where you're measuring from.
    ''' </summary>
    ''' <param name="pDs">decimal Hours</param>
    ''' <param name="pTz">decimal Hours</param>
    ''' <param name="pLongitude">Decimal Degrees - remember that East is negative</param>
    ''' <param name="pDy"></param>
    ''' <param name="pMn"></param>
    ''' <param name="pYr"></param>
    ''' <param name="pLocalTm">Decimal Hours</param>
    ''' <returns>3 dec hrs</returns>
    Private Function convertLocalTimeToLST(ByVal pDs As Integer, ByVal pTz As Double, ByVal pLongitude As Double, ByVal pDy As Integer, pMn As Integer, pYr As Integer, ByVal pLocalTm As Double) As (Double, Double, Double)
        Try
            Dim vJulian = julianIAUDate(pDy, pMn, pYr)
            ' 2415020 + 36525 = 2451545, so this gives Julian centuries from J2000.0, negative
            ' before it.
            vJulian = vJulian / 36525 - 1 ' julian centuries
            Dim g1 = vJulian * (0.0513366 + vJulian * (0.00002586222 - vJulian * 0.000000001722))
            ' Subtracting (pYr - 2000)/100 centuries removes 24 × (pYr - 2000) hours, whole days,
            ' so the sum stays small without changing its value modulo 24.
            Dim g2 = 6.697374558 + 2400 * (vJulian - (pYr - 2000) / 100)
            Dim ST = util.normalise0to24(g1 + g2) ' degrees
            ' Local time less daylight saving and zone offset gives UT: 2 h local with pTz 10
            ' gives -8, normalised to 16 on the previous day.
            Dim vUT As Double = pLocalTm - pDs - pTz ' remember the sign pDs and pTz have + when going east and - going west from Grw.
            Dim vDayIndicator As Integer
            util.normalise0to24withDay(vUT, vDayIndicator)
            ' Each day the UT date moves shifts sidereal time at 0h UT by 24 × 0.00273790935 ≈
            ' 0.0657 h, about 3 min 57 s.
            If vDayIndicator = 1 Then ' adjust the start time to the previous day
                ST += 0.0657098244 ' 24hrs * 0.00273790935
            End If
            If vDayIndicator = -1 Then
                ST -= 0.0657098244
            End If

            ' A solar hour is 1.002737908 sidereal hours, so 6 h of UT adds about 6.0164 h.
            Dim vSiderealTime = vUT * 1.002737908 + ST ' sidereal time as measured from Greenwich; at 0 the the vernal equinox
            vSiderealTime = util.normalise0to24(vSiderealTime)
            ' Longitude is added as given; 150° becomes 10 h.
            Dim LST = vSiderealTime + pLongitude / 15 ' degrees / 15 --> hrs
            LST = util.normalise0to24(LST)
            Return (vUT, vSiderealTime, LST)
        Catch ex As Exception
            util.Err(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Try
    End Function
    ''' <summary>
    ''' First change the month and year if the month is less than march.
    ''' Ask Yahoo found the description of the constants etc used in this equation.
    ''' </summary>
    ''' <param name="pDay"></param>
    ''' <param name="pMonth"></param>
    ''' <param name="pYear"></param>
    ''' <returns>Julian Day Number</returns>
    Private Function julianIAUDate(ByVal pDay As Double, ByVal pMonth As Integer, ByVal pYear As Integer) As Double
        Try
            If pMonth <= 2 Then 'The new year starts in March, so adjust date so 
                pYear -= 1 ' that Jan 1 is the13th month of the previous year
                pMonth += 12
            End If
            Dim vA As Double = Math.Floor(pYear / 100)
            ' vB is applied to every date, so input is treated as a Gregorian date. For 2024, vA
            ' is 20 and vB is -13.
            Dim vB As Double = 2 - vA + Math.Floor(vA / 4)
            Dim vPartJulianDate As Double = Math.Floor(365.25 * (pYear + 4716)) + Math.Floor(30.6001 * (pMonth + 1)) + pDay + vB - 1524.5
            ' 2000 Jan 1 gives 2451544.5, midnight, and 36524.5 after this subtraction.
            vPartJulianDate -= 2415020
            Return vPartJulianDate
        Catch ex As Exception
            util.Err(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Try
    End Function
    ''' <summary>
    ''' RA and Local sidereal time can be in any order, and will always give hour angle
    ''' This is the key feature of the hour angle. If a star is on the meridian, its hour angle is zero, by definition. 
    ''' (The two are equal.) An hour later, the star's RA is fixed, but the local sidereal time is 1 hour larger, so the hour angle is now 1 hour.
    ''' </summary>
    ''' <param name="pRA">Decimal hours</param>
    ''' <param name="pGST">Decimal hours</param>
    ''' <param name="pLongitude"></param>
    ''' <returns>Decimal hours</returns>
    Private Function hourAngle(ByVal pRA As Double, ByVal pGST As Double, ByVal pLongitude As Double) As Double
        Try
            ' The inner call keeps the LST in 0..24, so the difference lies in -24..24 and one
            ' more wrap brings it back: LST 2, RA 22 gives 4 h.
            hourAngle = util.normalise0to24(util.normalise0to24(pGST + pLongitude / 15) - pRA)
        Catch ex As Exception
            util.Err(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Try
    End Function
    ''' <summary>
    ''' Convert Equatorial co-ordinates to horizontal co-ordinates 
    ''' </summary>
    ''' <param name="pHourAngle">Radians; hour angle, measured westward from the meridian.</param>
    ''' <param name="pDecEquatorial">Radians; Declination in equatorial co-ordinates.</param>
    ''' <param name="pLatitude">Radians</param>
    ''' <returns>Radians</returns>
    Private Function equatorialToHorizontal(ByVal pHourAngle As Double, ByVal pDecEquatorial As Double, ByVal pLatitude As Double) As (Double, Double)
        Try
            ' sin(alt) = sin δ sin φ + cos δ cos φ cos H, within -π/2..π/2.
            Dim vAlt As Double = Math.Asin(Math.Sin(pDecEquatorial) * Math.Sin(pLatitude) + Math.Cos(pDecEquatorial) * Math.Cos(pLatitude) * Math.Cos(pHourAngle))
            ' Acos gives 0..π measured from north. At latitude ±90° or an object at the zenith the
            ' divisor is zero; Double arithmetic then yields NaN or infinity instead of throwing,
            ' so the Catch does not run.
            Dim vAz As Double = Math.Acos((Math.Sin(pDecEquatorial) - Math.Sin(pLatitude) * Math.Sin(vAlt)) / (Math.Cos(pLatitude) * Math.Cos(vAlt)))
            ' A positive sine of the hour angle puts the object west of the meridian, so the
            ' azimuth is mirrored to 2π minus itself.
            If Math.Sin(pHourAngle) > 0 Then
                vAz = 2 * PI - vAz ' Between PI and 2*PI
            End If
            Return (vAz, vAlt)
        Catch ex As Exception
            util.Err(ex.Message, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Try
    End Function
#End Region

End Class

' A test form for the RA/Dec to altitude/azimuth conversion done by conv.convertRaDecToAltAz. One
' of two fixed input sets (local date and time, time zone, daylight saving flag, RA, Dec, site
' latitude and longitude) is loaded into the mUnitTest fields and shown beside its expected
' results. runTest, the volume test and the loop test all read those fields, so a set must be
' loaded first; the Load handler loads set 1 for that reason. Every handler catches its own
' exceptions and passes the message and its method name to util.Err.
Imports System.Globalization

Public Class frmMain
    ''' <summary>
    ''' util is used both for the decimal/sexagesimal conversions and for error reporting, and conv
    ''' is one shared instance reused by every conversion call.
    ''' </summary>
    Private ReadOnly util As New utils
    Private ReadOnly conv As New RADecToAltAz

    ''' <summary>
    ''' Shared state written only by setParameterValuesSet1 and setParameterValuesSet2 and read by
    ''' runTest and btnLoopTest_Click.
    ''' </summary>
    Private mUnitTestLocalDateTime As Date
    Private mUnitTestRAHrs As Integer
    Private mUnitTestRAMins As Integer
    Private mUnitTestRASecs As Double
    Private mUnitTestDecDegs As Integer
    Private mUnitTestDecMins As Integer
    Private mUnitTestDecSecs As Double
    Private mUnitTestDecNorthSouth As String
    Private mUnitTestTZ As Double
    Private mUnitTestDS As Integer
    Private mUnitTestLatitude As Double
    Private mUnitTestLongitude As Double

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            setParameterValuesSet1()

        Catch ex As Exception
            ' GetCurrentMethod inside the catch yields this handler's own name, so the report
            ' names where the failure surfaced.
            util.Err(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    ''' <summary>
    ''' Bound to both radio buttons, so a switch between sets can raise it twice; both calls test
    ''' rbTestDataSet1 rather than sender, so they load the same set.
    ''' </summary>
    Private Sub rbTestDataSet1_CheckedChanged(sender As Object, e As EventArgs) Handles rbTestDataSet1.CheckedChanged, rbTestDataSet2.CheckedChanged
        If rbTestDataSet1.Checked Then
            setParameterValuesSet1()
        Else
            setParameterValuesSet2()
        End If
    End Sub
    Private Sub setParameterValuesSet1()

        Dim D As Integer, M As Integer, S As Double

        Try

            ' Invariant culture keeps the parse of the month abbreviation independent of the
            ' machine's culture settings.
            mUnitTestLocalDateTime = Date.ParseExact("20 AUG 2020 18:39:10", "dd MMM yyyy HH:mm:ss", CultureInfo.InvariantCulture)
            ' With TZ 0 and DS 1 the expected UT of 17:39:10 is the local 18:39:10 less one hour.
            mUnitTestTZ = 0
            mUnitTestDS = 1
            mUnitTestRAHrs = 18
            mUnitTestRAMins = 36
            mUnitTestRASecs = 0
            mUnitTestDecDegs = 38
            mUnitTestDecMins = 47
            mUnitTestDecSecs = 0
            mUnitTestDecNorthSouth = "North"

            'Note that W longitudes have negative sign.
            mUnitTestLatitude = 51.758333       'North of south England - 51 : 45 : 30 but in decimal
            mUnitTestLongitude = -1.838889      'West of Greenwich - 01 : 50 : 20 but in decimal

            txtLocalDate.Text = mUnitTestLocalDateTime.ToLongDateString
            txtLocalTime.Text = mUnitTestLocalDateTime.ToLongTimeString
            txtRAHrs.Text = mUnitTestRAHrs
            txtRAMins.Text = mUnitTestRAMins
            txtRASecs.Text = mUnitTestRASecs
            txtDecDegs.Text = mUnitTestDecDegs
            txtDecMins.Text = mUnitTestDecMins
            txtDecSecs.Text = mUnitTestDecSecs
            txtDecNorthSouth.Text = mUnitTestDecNorthSouth
            txtTZ.Text = mUnitTestTZ
            txtDS.Text = mUnitTestDS


            ' decimalToHMS fills D, M and S, and the "00" format rounds S to whole seconds, so
            ' 51.758333 shows as 51:45:30.
            util.decimalToHMS(mUnitTestLatitude, D, M, S)
            txtLatitude.Text = mUnitTestLatitude & " (" & D.ToString("00") & ":" & M.ToString("00") & ":" & S.ToString("00") & ")"
            util.decimalToHMS(mUnitTestLongitude, D, M, S)
            txtLongitude.Text = mUnitTestLongitude & " (" & D.ToString("00") & ":" & M.ToString("00") & ":" & S.ToString("00") & ")"

            ' Expected values are fixed text for comparison by eye; nothing in the form checks the
            ' computed results against them.
            lblExpectedAlt.Text = "55.478"
            lblExpectedAz.Text = "93.388"
            lblExpectedGST.Text = "15:37:14"
            lblExpectedUT.Text = "17:39:10"
            lblExpectedLST.Text = "15:29:53"

            ' Clearing the actual results stops output from the previous set being read against
            ' this set's expectations.
            txtActualResultAlt.Clear()
            txtActualResultAZ.Clear()
            txtGST.Clear()
            txtUT.Clear()
            txtLST.Clear()

        Catch ex As Exception
            util.Err(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    Private Sub setParameterValuesSet2()

        Dim D As Integer, M As Integer, S As Double

        Try

            mUnitTestLocalDateTime = Date.ParseExact("10 JUL 2020 03:20:15", "dd MMM yyyy HH:mm:ss", CultureInfo.InvariantCulture)
            ' With TZ 10 and DS 0 the expected UT of 17:20:15 is the local 03:20:15 less ten
            ' hours, which falls on the previous calendar day.
            mUnitTestTZ = 10
            mUnitTestDS = 0
            mUnitTestRAHrs = 18
            mUnitTestRAMins = 36
            mUnitTestRASecs = 0
            mUnitTestDecDegs = 38
            mUnitTestDecMins = 47
            mUnitTestDecSecs = 0
            mUnitTestDecNorthSouth = "North"

            'The test data here is for NSW Australia which is South and East of Greenwich
            mUnitTestLatitude = -33.8688        'South of the equator in decimal form - lat is 33S 52 7.7
            mUnitTestLongitude = 151.2093       'East of Greenwich in decimal form. - long is 151 12 55.4E


            txtLocalDate.Text = mUnitTestLocalDateTime.ToLongDateString
            txtLocalTime.Text = mUnitTestLocalDateTime.ToLongTimeString
            txtRAHrs.Text = mUnitTestRAHrs
            txtRAMins.Text = mUnitTestRAMins
            txtRASecs.Text = mUnitTestRASecs
            txtDecDegs.Text = mUnitTestDecDegs
            txtDecMins.Text = mUnitTestDecMins
            txtDecSecs.Text = mUnitTestDecSecs
            txtDecNorthSouth.Text = mUnitTestDecNorthSouth
            txtTZ.Text = mUnitTestTZ
            txtDS.Text = mUnitTestDS

            util.decimalToHMS(mUnitTestLatitude, D, M, S)
            txtLatitude.Text = mUnitTestLatitude & " (" & D.ToString("00") & ":" & M.ToString("00") & ":" & S.ToString("00") & ")"
            util.decimalToHMS(mUnitTestLongitude, D, M, S)
            txtLongitude.Text = mUnitTestLongitude & " (" & D.ToString("00") & ":" & M.ToString("00") & ":" & S.ToString("00") & ")"

            lblExpectedAlt.Text = "-1.671"
            lblExpectedAz.Text = "317.318"
            lblExpectedGST.Text = "12:32:41"
            lblExpectedUT.Text = "17:20:15"
            lblExpectedLST.Text = "22:37:31"

            txtActualResultAlt.Clear()
            txtActualResultAZ.Clear()
            txtGST.Clear()
            txtUT.Clear()
            txtLST.Clear()

        Catch ex As Exception
            util.Err(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

    Private Sub btnConvert_Click(sender As Object, e As EventArgs) Handles btnConvert.Click
        Try
            runTest()
        Catch ex As Exception
            util.Err(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    ''' <summary>
    ''' pDisplayResults is False only for the volume test, which skips all formatting so the timing
    ''' covers the decimal conversions and the call to conv.
    ''' </summary>
    Private Sub runTest(Optional ByVal pDisplayResults As Boolean = True)

        Dim lLocalTimeInDecimalHrs As Double
        Dim lRAInDecimalHrs As Double
        Dim lDecInDecimalDegs As Double

        Dim D As Integer, M As Integer, S As Double


        Try

            ' Only the clock part of the local time is converted here; day, month and year go to
            ' conv as separate arguments.
            lLocalTimeInDecimalHrs = util.hmsToDecimal(mUnitTestLocalDateTime.Hour, mUnitTestLocalDateTime.Minute, mUnitTestLocalDateTime.Second)
            lRAInDecimalHrs = util.hmsToDecimal(mUnitTestRAHrs, mUnitTestRAMins, mUnitTestRASecs)
            ' mUnitTestDecNorthSouth is only displayed and never applied, so the Dec passed is the
            ' positive value built from degrees, minutes and seconds.
            lDecInDecimalDegs = util.hmsToDecimal(mUnitTestDecDegs, mUnitTestDecMins, mUnitTestDecSecs)

            ' Units differ by argument: RA in decimal hours, Dec, longitude and latitude in decimal
            ' degrees, time zone in decimal hours.
            Dim lResult As (UTInDecimalHrs As Double, GSTinDecimalHrs As Double, LSTinDecimalHrs As Double, AltInDecimalDegs As Double, AzInDecimalDegs As Double) =
                conv.convertRaDecToAltAz(lRAInDecimalHrs, lDecInDecimalDegs, mUnitTestLongitude, mUnitTestLatitude,
                       mUnitTestLocalDateTime.Day, mUnitTestLocalDateTime.Month, mUnitTestLocalDateTime.Year,
                       lLocalTimeInDecimalHrs, mUnitTestDS, mUnitTestTZ)

            If pDisplayResults Then
                util.decimalToHMS(lResult.AltInDecimalDegs, D, M, S)
                ' Alt and Az get three decimals plus a padded D:M:S form, while the UT, GST and
                ' LST lines below leave hours and minutes unpadded, so five minutes past nine
                ' shows as 9:5:07.
                txtActualResultAlt.Text = lResult.AltInDecimalDegs.ToString("#0.000") & " (" & D.ToString("00") & ":" & M.ToString("00") & ":" & S.ToString("00") & ")"
                util.decimalToHMS(lResult.AzInDecimalDegs, D, M, S)
                txtActualResultAZ.Text = lResult.AzInDecimalDegs.ToString("##0.000") & " (" & D.ToString("00") & ":" & M.ToString("00") & ":" & S.ToString("00") & ")"
                util.decimalToHMS(lResult.UTInDecimalHrs, D, M, S)
                txtUT.Text = D.ToString & ":" & M.ToString & ":" & S.ToString("00")
                util.decimalToHMS(lResult.GSTinDecimalHrs, D, M, S)
                txtGST.Text = D.ToString & ":" & M.ToString & ":" & S.ToString("00")
                util.decimalToHMS(lResult.LSTinDecimalHrs, D, M, S)
                txtLST.Text = D.ToString & ":" & M.ToString & ":" & S.ToString("00")
            End If

        Catch ex As Exception
            util.Err(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    Private Sub cmdVolumeTest_Click(sender As Object, e As EventArgs) Handles cmdVolumeTest.Click

        Try

            txtVolumeTestResult.Clear()
            ' The wait cursor is set back to Default only after the loop completes without an
            ' exception.
            Cursor = Cursors.WaitCursor

            Dim stopWatch As Stopwatch = New Stopwatch()
            Dim numberOfLoops As Integer
            stopWatch.Start()

            For numberOfLoops = 1 To 100000

                runTest(pDisplayResults:=False)

            Next

            stopWatch.Stop()

            Cursor = Cursors.Default
            ' Total milliseconds divided by 100 over 100,000 runs gives microseconds per run;
            ' 2,500 ms elapsed shows as 25.
            txtVolumeTestResult.Text = stopWatch.ElapsedMilliseconds / 100
            ' The timed runs display nothing, so one normal run refreshes the result fields
            ' afterwards.
            runTest()   'Run a single test to display screen values

        Catch ex As Exception
            util.Err(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
    Private Sub btnLoopTest_Click(sender As Object, e As EventArgs) Handles btnLoopTest.Click

        Dim lLocalTimeInDecimalHrs As Double
        Dim lRAHrs As Double
        Dim lDecDegs As Double

        Try

            ' Time is converted once outside the loops because only RA and Dec vary during the
            ' sweep.
            lLocalTimeInDecimalHrs = util.hmsToDecimal(mUnitTestLocalDateTime.Hour, mUnitTestLocalDateTime.Minute, mUnitTestLocalDateTime.Second)


            Cursor = Cursors.WaitCursor

            ' Roughly 1,800 Dec steps by 240 RA steps, each a call to conv.convertRaDecToAltAz whose
            ' result is not checked. An exception ends the whole sweep and is reported with this
            ' method's name.
            For lDecDegs = -90 To 90 Step 0.1

                ' Both loop variables are Doubles stepped by 0.1, so accumulated rounding decides
                ' whether the end values 90 and 24 are actually reached.
                For lRAHrs = 0 To 24 Step 0.1

                    txtLoopTest.Text = "Dec " & lDecDegs.ToString("00.0") & ", RA " & lRAHrs.ToString("00.0")
                    ' The sweep runs on the UI thread and blocks message processing, so Refresh
                    ' forces the progress text to repaint on every step.
                    txtLoopTest.Refresh()

                    ' RA and Dec are passed as decimal hours and degrees directly, with no
                    ' hmsToDecimal step as in runTest.
                    conv.convertRaDecToAltAz(lRAHrs, lDecDegs, mUnitTestLongitude, mUnitTestLatitude,
                                     mUnitTestLocalDateTime.Day, mUnitTestLocalDateTime.Month, mUnitTestLocalDateTime.Year,
                                     lLocalTimeInDecimalHrs, mUnitTestDS, mUnitTestTZ)

                Next
            Next

            Cursor = Cursors.Default
            ' Reaching this line means only that no call threw; the returned values are never
            ' inspected.
            txtLoopTest.Text = "Test completed"

        Catch ex As Exception
            util.Err(ex.Message, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

End Class

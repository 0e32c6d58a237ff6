' Converts angles between degrees and radians, splits and joins signed hours-minutes-seconds,
' wraps hours into 0..24, and reports errors in a message box. RADecToAltAz uses these for radian
' trig inputs and for wrapping universal and sidereal times.
Imports System.Math
Public Class utils
    Const RADS As Double = 360 / (2 * PI) ' radians to degrees
    Const DEGS As Double = (2 * PI) / 360 ' degrees to radians

    Public Function degreesToRads(ByVal pDegrees As Double) As Double
        degreesToRads = DEGS * pDegrees
    End Function
    Public Function radsToDegrees(ByVal pRads As Double) As Double
        radsToDegrees = RADS * pRads
    End Function
    ''' <summary>
    ''' Sign is carried on the first part that is not zero, as hmsToDecimal reads it, the others
    ''' are non-negative; seconds are truncated, not rounded, to hundredths. 1.5 gives 1, 30, 0
    ''' and -0.5 gives 0, -30, 0.
    ''' </summary>
    Public Sub decimalToHMS(ByVal pDec As Double, ByRef pHr As Integer, ByRef pMin As Integer, ByRef pSec As Double)
        Dim vSign As Integer = Math.Sign(pDec)
        Dim vDec As Double = Math.Abs(pDec)
        pHr = Int(vDec)
        Dim vTmp As Double = (vDec - pHr) * 60
        pMin = Int(vTmp)
        ' Scaling the fractional minute by 6000 and truncating keeps hundredths of a second:
        ' 0.12345 minutes gives 740.7, then 740, then 7.4 seconds.
        pSec = Int(((vTmp - pMin) * 6000)) / 100
        If pHr <> 0 Then
            pHr *= vSign
        ElseIf pMin <> 0 Then
            pMin *= vSign
        Else
            pSec *= vSign
        End If
    End Sub
    Public Function hmsToDecimal(ByVal pHr As Integer, ByVal pMin As Integer, ByVal pSec As Double) As Double
        Dim vSign As Integer
        ' A negative sign on any one part makes the whole value negative, matching decimalToHMS
        ' output.
        If pHr < 0 Or pMin < 0 Or pSec < 0 Then
            vSign = -1
        Else
            vSign = 1
        End If
        hmsToDecimal = (((Math.Abs(pSec) / 60) + Math.Abs(pMin)) / 60 + Math.Abs(pHr)) * vSign
    End Function
    ''' <summary>
    ''' Indicator ends at -1 after wrapping up from below 0, 1 after wrapping down from above 24,
    ''' else 0.
    ''' </summary>
    Public Sub normalise0to24withDay(ByRef pHr As Double, ByRef pNextPreviousDayIndicator As Double)
        pNextPreviousDayIndicator = 0
        Do While pHr < 0
            pHr += 24
            pNextPreviousDayIndicator = -1
        Loop
        Do While pHr > 24
            pHr = pHr - 24
            pNextPreviousDayIndicator = 1
        Loop
    End Sub
    Public Function normalise0to24(ByVal pVal As Double) As Double
        Do While pVal > 24
            pVal = pVal - 24
        Loop
        ' 24 itself is kept rather than wrapped to 0; 48 becomes 24.
        Do Until pVal >= 0
            pVal = pVal + 24
        Loop
        normalise0to24 = pVal
    End Function

    Public Sub Err(ByVal pMsg As String, ByVal pFnName As String)
        Try
            ' Errors are shown, not rethrown, so callers fall through and return their default
            ' value.
            MsgBox("Error in " & pFnName & vbCrLf & pMsg)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class

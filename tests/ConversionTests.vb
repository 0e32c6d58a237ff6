Public Class ConversionTests
    Private ReadOnly util As New utils

    ''' <summary>
    ''' Local 23:00 in zone -5 is UT 04:00 on the next day, which takes the next-day branch; the
    ''' same instant given as local 04:00 in zone 0 on that next day takes no branch, and so does
    ''' local 22:30 in the half-hour zone -5.5.
    ''' </summary>
    <Fact>
    Public Sub ConvertGivesTheSameSkyForTheSameInstantAcrossADayWrap()
        Dim conv As New RADecToAltAz
        Dim vPlain = conv.convertRaDecToAltAz(18.6, 38.78, -1.838889, 51.758333, 21, 8, 2020, 4, 0, 0)
        For Each vWrapped In {conv.convertRaDecToAltAz(18.6, 38.78, -1.838889, 51.758333, 20, 8, 2020, 23, 0, -5),
                              conv.convertRaDecToAltAz(18.6, 38.78, -1.838889, 51.758333, 20, 8, 2020, 22.5, 0, -5.5)}
            Assert.Equal(4, vWrapped.Item1, 6)
            Assert.Equal(vPlain.Item2, vWrapped.Item2, 6)
            Assert.Equal(vPlain.Item3, vWrapped.Item3, 6)
            Assert.Equal(vPlain.Item4, vWrapped.Item4, 6)
            Assert.Equal(vPlain.Item5, vWrapped.Item5, 6)
        Next
    End Sub

    <Fact>
    Public Sub HmsAndDecimalCarryTheSignOnTheWhole()
        Assert.Equal(-0.5, util.hmsToDecimal(0, -30, 0))
        Assert.Equal(-1.5, util.hmsToDecimal(-1, 30, 0))
        Assert.Equal(1.5, util.hmsToDecimal(1, 30, 0))
        Dim vHr As Integer, vMin As Integer, vSec As Double
        util.decimalToHMS(-1.5, vHr, vMin, vSec)
        Assert.Equal((-1, 30, 0.0), (vHr, vMin, vSec))
        util.decimalToHMS(-0.5, vHr, vMin, vSec)
        Assert.Equal((0, -30, 0.0), (vHr, vMin, vSec))
        ' Seconds are truncated to hundredths: 51.758333 is 51:45:29.9988.
        util.decimalToHMS(51.758333, vHr, vMin, vSec)
        Assert.Equal((51, 45, 29.99), (vHr, vMin, vSec))
    End Sub

    <Fact>
    Public Sub NormaliseWrapsInto0To24AndTellsTheDay()
        Assert.Equal({21.0, 3.0, 24.0}, {util.normalise0to24(-3), util.normalise0to24(27), util.normalise0to24(24)})
        Dim vDay As Double
        For Each vCase In {(-8.0, 16.0, -1.0), (28.0, 4.0, 1.0), (-30.0, 18.0, -1.0), (5.0, 5.0, 0.0)}
            Dim vHr = vCase.Item1
            util.normalise0to24withDay(vHr, vDay)
            Assert.Equal((vCase.Item2, vCase.Item3), (vHr, vDay))
        Next
    End Sub
End Class

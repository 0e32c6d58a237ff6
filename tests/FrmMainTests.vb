''' <summary>
''' Drives the real frmMain as the program starts it: shown, then clicked through its controls.
''' </summary>
Public Class FrmMainTests

    ''' <summary>
    ''' Searches nested containers too and takes the first match, so a misspelt name throws
    ''' IndexOutOfRangeException on the empty result array rather than returning Nothing.
    ''' </summary>
    Private Shared Function Find(pForm As Form, pName As String) As Control
        Return pForm.Controls.Find(pName, True)(0)
    End Function

    Private Shared Sub Click(pForm As Form, pName As String)
        ' PerformClick is resolved at run time through Object, so one helper clicks both the
        ' buttons and the data-set radio buttons.
        CObj(Find(pForm, pName)).PerformClick()
    End Sub

    ''' <summary>
    ''' The altitude and azimuth boxes hold the expected figure followed by a parenthesised part,
    ''' hence the " (" suffix; the UT, GST and LST boxes must match exactly.
    ''' </summary>
    Private Shared Sub AssertActualMatchesExpected(pForm As Form)
        Assert.StartsWith(Find(pForm, "lblExpectedAlt").Text & " (", Find(pForm, "txtActualResultAlt").Text)
        Assert.StartsWith(Find(pForm, "lblExpectedAz").Text & " (", Find(pForm, "txtActualResultAZ").Text)
        Assert.Equal(Find(pForm, "lblExpectedUT").Text, Find(pForm, "txtUT").Text)
        Assert.Equal(Find(pForm, "lblExpectedGST").Text, Find(pForm, "txtGST").Text)
        Assert.Equal(Find(pForm, "lblExpectedLST").Text, Find(pForm, "txtLST").Text)
    End Sub

    <Fact>
    Public Sub StartLoadsDataSet1()
        Using f As New frmMain
            ' Showing the form raises Load, which fills in data set 1 before anything is clicked.
            f.Show()
            Assert.Equal({"18", "36", "0", "0", "1"}, {"txtRAHrs", "txtRAMins", "txtRASecs", "txtTZ", "txtDS"}.Select(Function(n) Find(f, n).Text))
            ' The bracketed form rounds to whole seconds: 51.758333 is 51:45:29.9988, shown as
            ' 51:45:30.
            Assert.Equal("51.758333 (51:45:30)", Find(f, "txtLatitude").Text)
            Assert.Equal("55.478", Find(f, "lblExpectedAlt").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingADataSetLoadsItAndClearsTheLastResults()
        Using f As New frmMain
            f.Show()
            ' Convert first so there are results for the data-set switch to clear.
            Click(f, "btnConvert")
            Click(f, "rbTestDataSet2")
            Assert.Equal("10", Find(f, "txtTZ").Text)
            Assert.Equal("-33.8688 (-33:52:08)", Find(f, "txtLatitude").Text)
            Assert.Equal("-1.671", Find(f, "lblExpectedAlt").Text)
            Assert.Equal("12:32:41", Find(f, "lblExpectedGST").Text)
            Assert.All({"txtActualResultAlt", "txtActualResultAZ", "txtUT", "txtGST", "txtLST"}, Sub(n) Assert.Equal("", Find(f, n).Text))
            Click(f, "rbTestDataSet1")
            Assert.Equal("0", Find(f, "txtTZ").Text)
            Assert.Equal("55.478", Find(f, "lblExpectedAlt").Text)
        End Using
    End Sub

    ''' <summary>
    ''' Set 2 also takes the previous-day UT branch and the west-of-meridian azimuth branch.
    ''' </summary>
    <Fact>
    Public Sub CalculateShowsTheExpectedValuesForBothDataSets()
        Using f As New frmMain
            f.Show()
            Click(f, "btnConvert")
            AssertActualMatchesExpected(f)
            Click(f, "rbTestDataSet2")
            Click(f, "btnConvert")
            AssertActualMatchesExpected(f)
        End Using
    End Sub

    <Fact>
    Public Sub VolumeTestShowsTheTimingThenOneRunsResults()
        Using f As New frmMain
            f.Show()
            Click(f, "cmdVolumeTest")
            Dim vTiming As Double
            ' Only checks that the timing parses as a number; its value varies between runs.
            Assert.True(Double.TryParse(Find(f, "txtVolumeTestResult").Text, vTiming))
            ' The boxes keep the results of a single conversion, matching the expected labels.
            AssertActualMatchesExpected(f)
        End Using
    End Sub

    <Fact>
    Public Sub LoopTestSweepsToCompletion()
        Using f As New frmMain
            f.Show()
            Click(f, "btnLoopTest")
            Assert.Equal("Test completed", Find(f, "txtLoopTest").Text)
        End Using
    End Sub
End Class

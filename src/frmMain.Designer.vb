<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbTestDataSet2 = New System.Windows.Forms.RadioButton()
        Me.rbTestDataSet1 = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblExpectedAz = New System.Windows.Forms.Label()
        Me.lblExpectedAlt = New System.Windows.Forms.Label()
        Me.lblExpectedGST = New System.Windows.Forms.Label()
        Me.lblExpectedUT = New System.Windows.Forms.Label()
        Me.lblExpectedLST = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtLST = New System.Windows.Forms.TextBox()
        Me.txtUT = New System.Windows.Forms.TextBox()
        Me.txtGST = New System.Windows.Forms.TextBox()
        Me.txtLoopTest = New System.Windows.Forms.TextBox()
        Me.btnLoopTest = New System.Windows.Forms.Button()
        Me.txtVolumeTestResult = New System.Windows.Forms.TextBox()
        Me.cmdVolumeTest = New System.Windows.Forms.Button()
        Me.txtDecNorthSouth = New System.Windows.Forms.TextBox()
        Me.txtRAMins = New System.Windows.Forms.TextBox()
        Me.txtRASecs = New System.Windows.Forms.TextBox()
        Me.txtRAHrs = New System.Windows.Forms.TextBox()
        Me.txtDecMins = New System.Windows.Forms.TextBox()
        Me.txtDecSecs = New System.Windows.Forms.TextBox()
        Me.txtDecDegs = New System.Windows.Forms.TextBox()
        Me.txtLongitude = New System.Windows.Forms.TextBox()
        Me.txtLatitude = New System.Windows.Forms.TextBox()
        Me.txtDS = New System.Windows.Forms.TextBox()
        Me.txtTZ = New System.Windows.Forms.TextBox()
        Me.txtLocalTime = New System.Windows.Forms.TextBox()
        Me.txtLocalDate = New System.Windows.Forms.TextBox()
        Me.txtActualResultAZ = New System.Windows.Forms.TextBox()
        Me.txtActualResultAlt = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnConvert = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 269)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(375, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "See my website for more - www.skyobserver.example"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbTestDataSet2)
        Me.GroupBox1.Controls.Add(Me.rbTestDataSet1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.lblExpectedAz)
        Me.GroupBox1.Controls.Add(Me.lblExpectedAlt)
        Me.GroupBox1.Controls.Add(Me.lblExpectedGST)
        Me.GroupBox1.Controls.Add(Me.lblExpectedUT)
        Me.GroupBox1.Controls.Add(Me.lblExpectedLST)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtLST)
        Me.GroupBox1.Controls.Add(Me.txtUT)
        Me.GroupBox1.Controls.Add(Me.txtGST)
        Me.GroupBox1.Controls.Add(Me.txtLoopTest)
        Me.GroupBox1.Controls.Add(Me.btnLoopTest)
        Me.GroupBox1.Controls.Add(Me.txtVolumeTestResult)
        Me.GroupBox1.Controls.Add(Me.cmdVolumeTest)
        Me.GroupBox1.Controls.Add(Me.txtDecNorthSouth)
        Me.GroupBox1.Controls.Add(Me.txtRAMins)
        Me.GroupBox1.Controls.Add(Me.txtRASecs)
        Me.GroupBox1.Controls.Add(Me.txtRAHrs)
        Me.GroupBox1.Controls.Add(Me.txtDecMins)
        Me.GroupBox1.Controls.Add(Me.txtDecSecs)
        Me.GroupBox1.Controls.Add(Me.txtDecDegs)
        Me.GroupBox1.Controls.Add(Me.txtLongitude)
        Me.GroupBox1.Controls.Add(Me.txtLatitude)
        Me.GroupBox1.Controls.Add(Me.txtDS)
        Me.GroupBox1.Controls.Add(Me.txtTZ)
        Me.GroupBox1.Controls.Add(Me.txtLocalTime)
        Me.GroupBox1.Controls.Add(Me.txtLocalDate)
        Me.GroupBox1.Controls.Add(Me.txtActualResultAZ)
        Me.GroupBox1.Controls.Add(Me.txtActualResultAlt)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.btnConvert)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(911, 256)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Convert RA and Dec to Altitude and Azimuth - unit test"
        '
        'rbTestDataSet2
        '
        Me.rbTestDataSet2.AutoSize = True
        Me.rbTestDataSet2.Location = New System.Drawing.Point(268, 23)
        Me.rbTestDataSet2.Name = "rbTestDataSet2"
        Me.rbTestDataSet2.Size = New System.Drawing.Size(234, 20)
        Me.rbTestDataSet2.TabIndex = 47
        Me.rbTestDataSet2.Text = "Use test data set 2 (NSW Australia)"
        Me.rbTestDataSet2.UseVisualStyleBackColor = True
        '
        'rbTestDataSet1
        '
        Me.rbTestDataSet1.AutoSize = True
        Me.rbTestDataSet1.Checked = True
        Me.rbTestDataSet1.Location = New System.Drawing.Point(10, 23)
        Me.rbTestDataSet1.Name = "rbTestDataSet1"
        Me.rbTestDataSet1.Size = New System.Drawing.Size(251, 20)
        Me.rbTestDataSet1.TabIndex = 46
        Me.rbTestDataSet1.TabStop = True
        Me.rbTestDataSet1.Text = "Use test data set 1 (southern England)"
        Me.rbTestDataSet1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(627, 197)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 16)
        Me.Label13.TabIndex = 45
        Me.Label13.Text = "secs"
        '
        'lblExpectedAz
        '
        Me.lblExpectedAz.AutoSize = True
        Me.lblExpectedAz.Location = New System.Drawing.Point(693, 88)
        Me.lblExpectedAz.Name = "lblExpectedAz"
        Me.lblExpectedAz.Size = New System.Drawing.Size(46, 16)
        Me.lblExpectedAz.TabIndex = 44
        Me.lblExpectedAz.Text = "93.388"
        '
        'lblExpectedAlt
        '
        Me.lblExpectedAlt.AutoSize = True
        Me.lblExpectedAlt.Location = New System.Drawing.Point(693, 62)
        Me.lblExpectedAlt.Name = "lblExpectedAlt"
        Me.lblExpectedAlt.Size = New System.Drawing.Size(46, 16)
        Me.lblExpectedAlt.TabIndex = 43
        Me.lblExpectedAlt.Text = "55.478"
        '
        'lblExpectedGST
        '
        Me.lblExpectedGST.AutoSize = True
        Me.lblExpectedGST.Location = New System.Drawing.Point(690, 117)
        Me.lblExpectedGST.Name = "lblExpectedGST"
        Me.lblExpectedGST.Size = New System.Drawing.Size(56, 16)
        Me.lblExpectedGST.TabIndex = 42
        Me.lblExpectedGST.Text = "15:37:14"
        '
        'lblExpectedUT
        '
        Me.lblExpectedUT.AutoSize = True
        Me.lblExpectedUT.Location = New System.Drawing.Point(690, 145)
        Me.lblExpectedUT.Name = "lblExpectedUT"
        Me.lblExpectedUT.Size = New System.Drawing.Size(56, 16)
        Me.lblExpectedUT.TabIndex = 41
        Me.lblExpectedUT.Text = "17:39:10"
        '
        'lblExpectedLST
        '
        Me.lblExpectedLST.AutoSize = True
        Me.lblExpectedLST.Location = New System.Drawing.Point(690, 170)
        Me.lblExpectedLST.Name = "lblExpectedLST"
        Me.lblExpectedLST.Size = New System.Drawing.Size(56, 16)
        Me.lblExpectedLST.TabIndex = 40
        Me.lblExpectedLST.Text = "15:29:53"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(628, 167)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 16)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "LST"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(628, 145)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(27, 16)
        Me.Label15.TabIndex = 38
        Me.Label15.Text = "UT"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(628, 117)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 16)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "GST"
        '
        'txtLST
        '
        Me.txtLST.Location = New System.Drawing.Point(761, 167)
        Me.txtLST.Name = "txtLST"
        Me.txtLST.ReadOnly = True
        Me.txtLST.Size = New System.Drawing.Size(75, 22)
        Me.txtLST.TabIndex = 36
        '
        'txtUT
        '
        Me.txtUT.Location = New System.Drawing.Point(761, 141)
        Me.txtUT.Name = "txtUT"
        Me.txtUT.ReadOnly = True
        Me.txtUT.Size = New System.Drawing.Size(75, 22)
        Me.txtUT.TabIndex = 35
        '
        'txtGST
        '
        Me.txtGST.Location = New System.Drawing.Point(761, 113)
        Me.txtGST.Name = "txtGST"
        Me.txtGST.ReadOnly = True
        Me.txtGST.Size = New System.Drawing.Size(75, 22)
        Me.txtGST.TabIndex = 34
        '
        'txtLoopTest
        '
        Me.txtLoopTest.Location = New System.Drawing.Point(575, 223)
        Me.txtLoopTest.Name = "txtLoopTest"
        Me.txtLoopTest.ReadOnly = True
        Me.txtLoopTest.Size = New System.Drawing.Size(261, 22)
        Me.txtLoopTest.TabIndex = 33
        '
        'btnLoopTest
        '
        Me.btnLoopTest.Location = New System.Drawing.Point(400, 222)
        Me.btnLoopTest.Name = "btnLoopTest"
        Me.btnLoopTest.Size = New System.Drawing.Size(171, 23)
        Me.btnLoopTest.TabIndex = 32
        Me.btnLoopTest.Text = "Dec -90 to 90 RA 0 to 24"
        Me.btnLoopTest.UseVisualStyleBackColor = True
        '
        'txtVolumeTestResult
        '
        Me.txtVolumeTestResult.Location = New System.Drawing.Point(575, 195)
        Me.txtVolumeTestResult.Name = "txtVolumeTestResult"
        Me.txtVolumeTestResult.ReadOnly = True
        Me.txtVolumeTestResult.Size = New System.Drawing.Size(48, 22)
        Me.txtVolumeTestResult.TabIndex = 30
        '
        'cmdVolumeTest
        '
        Me.cmdVolumeTest.Location = New System.Drawing.Point(400, 194)
        Me.cmdVolumeTest.Name = "cmdVolumeTest"
        Me.cmdVolumeTest.Size = New System.Drawing.Size(171, 23)
        Me.cmdVolumeTest.TabIndex = 29
        Me.cmdVolumeTest.Text = "Run 100,000 times"
        Me.cmdVolumeTest.UseVisualStyleBackColor = True
        '
        'txtDecNorthSouth
        '
        Me.txtDecNorthSouth.Location = New System.Drawing.Point(298, 82)
        Me.txtDecNorthSouth.Name = "txtDecNorthSouth"
        Me.txtDecNorthSouth.ReadOnly = True
        Me.txtDecNorthSouth.Size = New System.Drawing.Size(53, 22)
        Me.txtDecNorthSouth.TabIndex = 28
        '
        'txtRAMins
        '
        Me.txtRAMins.Location = New System.Drawing.Point(218, 54)
        Me.txtRAMins.Name = "txtRAMins"
        Me.txtRAMins.ReadOnly = True
        Me.txtRAMins.Size = New System.Drawing.Size(34, 22)
        Me.txtRAMins.TabIndex = 27
        '
        'txtRASecs
        '
        Me.txtRASecs.Location = New System.Drawing.Point(258, 54)
        Me.txtRASecs.Name = "txtRASecs"
        Me.txtRASecs.ReadOnly = True
        Me.txtRASecs.Size = New System.Drawing.Size(34, 22)
        Me.txtRASecs.TabIndex = 26
        '
        'txtRAHrs
        '
        Me.txtRAHrs.Location = New System.Drawing.Point(178, 54)
        Me.txtRAHrs.Name = "txtRAHrs"
        Me.txtRAHrs.ReadOnly = True
        Me.txtRAHrs.Size = New System.Drawing.Size(34, 22)
        Me.txtRAHrs.TabIndex = 25
        '
        'txtDecMins
        '
        Me.txtDecMins.Location = New System.Drawing.Point(218, 82)
        Me.txtDecMins.Name = "txtDecMins"
        Me.txtDecMins.ReadOnly = True
        Me.txtDecMins.Size = New System.Drawing.Size(34, 22)
        Me.txtDecMins.TabIndex = 24
        '
        'txtDecSecs
        '
        Me.txtDecSecs.Location = New System.Drawing.Point(258, 82)
        Me.txtDecSecs.Name = "txtDecSecs"
        Me.txtDecSecs.ReadOnly = True
        Me.txtDecSecs.Size = New System.Drawing.Size(34, 22)
        Me.txtDecSecs.TabIndex = 23
        '
        'txtDecDegs
        '
        Me.txtDecDegs.Location = New System.Drawing.Point(178, 82)
        Me.txtDecDegs.Name = "txtDecDegs"
        Me.txtDecDegs.ReadOnly = True
        Me.txtDecDegs.Size = New System.Drawing.Size(34, 22)
        Me.txtDecDegs.TabIndex = 22
        '
        'txtLongitude
        '
        Me.txtLongitude.Location = New System.Drawing.Point(178, 224)
        Me.txtLongitude.Name = "txtLongitude"
        Me.txtLongitude.ReadOnly = True
        Me.txtLongitude.Size = New System.Drawing.Size(209, 22)
        Me.txtLongitude.TabIndex = 21
        '
        'txtLatitude
        '
        Me.txtLatitude.Location = New System.Drawing.Point(178, 196)
        Me.txtLatitude.Name = "txtLatitude"
        Me.txtLatitude.ReadOnly = True
        Me.txtLatitude.Size = New System.Drawing.Size(209, 22)
        Me.txtLatitude.TabIndex = 20
        '
        'txtDS
        '
        Me.txtDS.Location = New System.Drawing.Point(178, 167)
        Me.txtDS.Name = "txtDS"
        Me.txtDS.ReadOnly = True
        Me.txtDS.Size = New System.Drawing.Size(45, 22)
        Me.txtDS.TabIndex = 19
        '
        'txtTZ
        '
        Me.txtTZ.Location = New System.Drawing.Point(178, 139)
        Me.txtTZ.Name = "txtTZ"
        Me.txtTZ.ReadOnly = True
        Me.txtTZ.Size = New System.Drawing.Size(45, 22)
        Me.txtTZ.TabIndex = 18
        '
        'txtLocalTime
        '
        Me.txtLocalTime.Location = New System.Drawing.Point(312, 111)
        Me.txtLocalTime.Name = "txtLocalTime"
        Me.txtLocalTime.ReadOnly = True
        Me.txtLocalTime.Size = New System.Drawing.Size(75, 22)
        Me.txtLocalTime.TabIndex = 17
        '
        'txtLocalDate
        '
        Me.txtLocalDate.Location = New System.Drawing.Point(178, 111)
        Me.txtLocalDate.Name = "txtLocalDate"
        Me.txtLocalDate.ReadOnly = True
        Me.txtLocalDate.Size = New System.Drawing.Size(128, 22)
        Me.txtLocalDate.TabIndex = 16
        '
        'txtActualResultAZ
        '
        Me.txtActualResultAZ.Location = New System.Drawing.Point(761, 85)
        Me.txtActualResultAZ.Name = "txtActualResultAZ"
        Me.txtActualResultAZ.ReadOnly = True
        Me.txtActualResultAZ.Size = New System.Drawing.Size(144, 22)
        Me.txtActualResultAZ.TabIndex = 15
        '
        'txtActualResultAlt
        '
        Me.txtActualResultAlt.Location = New System.Drawing.Point(761, 57)
        Me.txtActualResultAlt.Name = "txtActualResultAlt"
        Me.txtActualResultAlt.ReadOnly = True
        Me.txtActualResultAlt.Size = New System.Drawing.Size(144, 22)
        Me.txtActualResultAlt.TabIndex = 14
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(628, 85)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 16)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Azimuth"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(628, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 16)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Altitude"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(760, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 16)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Actual:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(686, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 16)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Expected"
        '
        'btnConvert
        '
        Me.btnConvert.Location = New System.Drawing.Point(400, 85)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(205, 70)
        Me.btnConvert.TabIndex = 7
        Me.btnConvert.Text = "Calculate Alt and Az"
        Me.btnConvert.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 225)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 16)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Observers Longitude:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 140)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 16)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Time Zone (TZ):"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 196)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(124, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Observers Latitude:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(135, 16)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Daylight Saving (DS):"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(156, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Local date and 24hr time:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Dec (Degrees, Mins, Secs):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "RA (Hrs, Mins, Secs):"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 284)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "VALRILIN RA Dec To Alt Az"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents btnConvert As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents txtActualResultAZ As TextBox
    Friend WithEvents txtActualResultAlt As TextBox
    Friend WithEvents txtRAMins As TextBox
    Friend WithEvents txtRASecs As TextBox
    Friend WithEvents txtRAHrs As TextBox
    Friend WithEvents txtDecMins As TextBox
    Friend WithEvents txtDecSecs As TextBox
    Friend WithEvents txtDecDegs As TextBox
    Friend WithEvents txtLongitude As TextBox
    Friend WithEvents txtLatitude As TextBox
    Friend WithEvents txtDS As TextBox
    Friend WithEvents txtTZ As TextBox
    Friend WithEvents txtLocalTime As TextBox
    Friend WithEvents txtLocalDate As TextBox
    Friend WithEvents txtDecNorthSouth As TextBox
    Friend WithEvents cmdVolumeTest As Button
    Friend WithEvents txtVolumeTestResult As TextBox
    Friend WithEvents txtLoopTest As TextBox
    Friend WithEvents btnLoopTest As Button
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtLST As TextBox
    Friend WithEvents txtUT As TextBox
    Friend WithEvents txtGST As TextBox
    Friend WithEvents lblExpectedLST As Label
    Friend WithEvents lblExpectedGST As Label
    Friend WithEvents lblExpectedUT As Label
    Friend WithEvents lblExpectedAlt As Label
    Friend WithEvents lblExpectedAz As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents rbTestDataSet2 As RadioButton
    Friend WithEvents rbTestDataSet1 As RadioButton
End Class

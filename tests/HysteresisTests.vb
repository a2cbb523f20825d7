''' <summary>The PSV panel's hysteresis: the pressure rules, the diagram and its legend.</summary>
Public Class HysteresisTests
    ''' <summary>
    ''' Each row types a kPa value into one pressure box. Pres3 is capped at 1000 kPa, Pres4 is held
    ''' between 900 and 1100 kPa, and a PSV2's Pres5 is held between 1000 and 1100 kPa, so 1200
    ''' typed into Pres3 shows as 1000.0.
    ''' </summary>
    <Theory>
    <InlineData("PSV1", "txtpres3", "cbopres3uom", "1200", "Pres3", "1000.0")>
    <InlineData("PSV1", "txtpres4", "cbopres4uom", "800", "Pres4", "900.0")>
    <InlineData("PSV1", "txtpres4", "cbopres4uom", "1200", "Pres4", "1100.0")>
    <InlineData("PSV2", "txtpres5", "cbopres5uom", "900", "Pres5", "1000.0")>
    <InlineData("PSV2", "txtpres5", "cbopres5uom", "1200", "Pres5", "1100.0")>
    Public Sub APressureOutsideItsBoundsIsMovedToTheNearerBound(blockName As String, box As String, unitCombo As String, typed As String, pressure As String, shown As String)
        Dim window As Form = Open(SampleWith(), blockName, "FenneVo38_0.PSVConf")
        Dim panel As Object = window.Controls(0)
        CallByName(panel, unitCombo, CallType.Get).Text = "kPa"
        TypeInto(CallByName(panel, box, CallType.Get), typed & vbCr)
        Assert.Equal(shown, CallByName(panel, box, CallType.Get).Text)
        ' The block holds bar, so the shown kPa divided by 100 is the stored value: for example,
        ' 1000.0 kPa is 10 bar.
        Assert.Equal(CDbl(shown) / 100, CDbl(panel.ControlContext.Resolve(pressure).Value), 9)
        window.Close()
    End Sub

    <Fact>
    Public Sub APressureTypedWhileItsStoredValueIsBelowItsBoundIsStoredAsTyped()
        Dim window As Form = Open(SampleWith(), "PSV1", "FenneVo38_0.PSVConf")
        Dim panel As PSVConf = window.Controls(0)
        ' Pres1 is raised to 12 in its starting unit, which leaves the stored Pres2 of 11 below
        ' it; 1300 kPa typed into Pres2 is then kept as 13 bar and not moved to a bound.
        TypeInto(panel.txtpres1, "12" & vbCr)
        panel.cbopres2uom.Text = "kPa"
        TypeInto(panel.txtpres2, "1300" & vbCr)
        Assert.Equal("1300.0", panel.txtpres2.Text)
        Assert.Equal(13.0, CDbl(panel.ControlContext.Pres2.Value), 9)
        window.Close()
    End Sub

    <Fact>
    Public Sub PressuresOutOfOrderAreToldInRedUntilTheOrderHolds()
        Dim window As Form = Open(SampleWith(), "PSV2", "FenneVo38_0.PSVConf")
        Dim panel As PSVConf = window.Controls(0)
        ' With Pres2 at 11 bar, 11.5 breaks the order against both Pres2 and Pres5, and the label
        ' names each broken pair, separated by commas; 10 restores the order and empties the
        ' label.
        TypeInto(panel.txtpres1, "11.5" & vbCr)
        Assert.Equal("Pressures out of order: Pres1 > Pres2, Pres1 > Pres5", panel.lblrunstat.Text)
        Assert.Equal(Color.Red, panel.lblrunstat.ForeColor)
        TypeInto(panel.txtpres1, "10" & vbCr)
        Assert.Equal("", panel.lblrunstat.Text)
        window.Close()
    End Sub

    <Fact>
    Public Sub TheDiagramShowsTheValveAtItsSpringPressureAndPositionAndIsRedrawn()
        Dim window As Form = Open(SampleWith(), "PSV1", "FenneVo38_0.PSVConf")
        Dim panel As PSVConf = window.Controls(0)
        Dim block As Object = panel.ControlContext
        ' Pixels are compared by ARGB because Color equality also compares names, and a pixel read
        ' from a bitmap never equals the named Color.Red.
        Dim redAt = Function(x As Integer, y As Integer) CType(panel.pctGraph.Image, Bitmap).GetPixel(x, y).ToArgb() = Color.Red.ToArgb()
        ShowPageOf(panel.pctGraph)
        panel.CmdHDiag.PerformClick()
        ' P_Spring 9.8 bar between Pres3 9 and Pres2 11, at 40 % open.
        Assert.True(redAt(160, 194))
        ' Moving P_Spring 0.8 bar, to 10.6, moves the dot 80 px right. That is 100 px per bar,
        ' which puts Pres3 9 at x 80 and Pres2 11 at x 280.
        block.P_Spring.Value = 10.6
        Raise(panel.pctGraph, "OnClick")
        Assert.True(redAt(240, 194))
        ' Raising pos from 40 to 80 % lifts the dot 96 px, which is 2.4 px per percent; a
        ' double-click on the label redraws just as a click on the picture does.
        block.pos.Value = 80
        Raise(panel.FrmDblClicklbl, "OnDoubleClick")
        Assert.True(redAt(240, 98))
        window.Close()
    End Sub

    <Theory>
    <InlineData("PSV1", False)>
    <InlineData("PSV2", True)>
    Public Sub TheLegendHasThePrimaryLiftSquareOnlyForAPSV2(blockName As String, square As Boolean)
        Dim window As Form = Open(SampleWith(), blockName, "FenneVo38_0.PSVConf")
        Dim panel As PSVConf = window.Controls(0)
        ' Legend rows step by one and a half times the label height less one pixel, and the loop
        ' rounds after each step rather than once at the end. With CInt's banker's rounding, a 20
        ' px label gives steps of 28.5 that land at 28, 56, 84 and 112.
        Dim rowStep As Double = (panel.lblpres1.Height - 1) * 1.5
        Dim fifth As Integer = 0
        For slot As Integer = 1 To 4
            fifth = CInt(fifth + rowStep)
        Next
        ' Samples the centre of a square drawn 4 px in from the left: in the fifth row for the
        ' magenta primary-lift square, and two rows further down for the cyan one.
        Dim middle As Integer = (panel.lblpres1.Height - 6) \ 2
        Dim legend As Bitmap = panel.PctBoxDots.Image
        Assert.Equal(square, legend.GetPixel(4 + middle, fifth + middle).ToArgb() = Color.Magenta.ToArgb())
        Assert.Equal(Color.Cyan.ToArgb(), legend.GetPixel(4 + middle, CInt(CInt(fifth + rowStep) + rowStep) + middle).ToArgb())
        ' A PSV1, which has no magenta square, also has its Pres5 box disabled.
        Assert.Equal(Not square, panel.txtpres5.Enabled = False)
        window.Close()
    End Sub
End Class

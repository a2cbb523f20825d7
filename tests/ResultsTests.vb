''' <summary>The results panel on each block type.</summary>
Public Class ResultsTests
    ''' <summary>
    ''' Each row sets the block's phases and expects inlet and outlet quality to four decimals.
    ''' Single-phase rows give 1 for vapour and 0 for liquid, and each two-phase block type gives
    ''' its own outlet value.
    ''' </summary>
    <Theory>
    <InlineData("PSV1", "Vapor-Liquid", "0.3600", "0.5040")>
    <InlineData("DP1", "Vapor-Liquid", "0.3600", "0.3712")>
    <InlineData("EX1", "Vapor-Liquid", "0.3600", "0.4060")>
    <InlineData("TEE1", "Vapor-Only", "1.0000", "1.0000")>
    <InlineData("BD1", "Liquid-Only", "0.0000", "0.0000")>
    Public Sub TheResultsShowTheQualityOfEachBlockType(blockName As String, phases As String, inletQuality As String, outletQuality As String)
        Dim window As Form = Open(SampleWith(blockName & ".ValidPhases = " & phases), blockName, "FenneVo38_0.GeneralRes")
        Dim panel As GeneralRes = window.Controls(0)
        WaitUntil(Function() panel.lblqout.Text = outletQuality)
        Assert.Equal({inletQuality, outletQuality}, {panel.lblqin.Text, panel.lblqout.Text})
        ' The caption joins the block's type name and its name.
        Assert.Equal(panel.ControlContext.TypeName & " Results : " & blockName, window.Text)
        window.Close()
    End Sub

    <Fact>
    Public Sub TheResultsFollowTheChosenUnitsAndPauseWhileAUnitListIsOpen()
        Dim window As Form = Open(SampleWith(), "OR1", "FenneVo38_0.GeneralRes")
        Dim panel As GeneralRes = window.Controls(0)
        panel.cboPDrop.Text = "kPa"
        panel.cboFlow.Text = "kg/s"
        WaitUntil(Function() panel.lblfm.Text = "0.694")
        Assert.Equal({"1.50", "350.0000", "0.694", "1.2000"}, {panel.lblPout.Text, panel.lbldp.Text, panel.lblfm.Text, panel.lblsin.Text})
        ' While a unit list is open, a pressure changed on the block stays shown as 1.50, even
        ' after waiting and pumping messages; closing the list lets 2.00 through.
        Raise(panel.cboPressure, "OnDropDown")
        panel.ControlContext.Out_P.p.Value = 2
        Threading.Thread.Sleep(400)
        Application.DoEvents()
        Assert.Equal("1.50", panel.lblPout.Text)
        Raise(panel.cboPressure, "OnDropDownClosed")
        WaitUntil(Function() panel.lblPout.Text = "2.00")
        Assert.Equal("2.00", panel.lblPout.Text)
        window.Close()
    End Sub
End Class

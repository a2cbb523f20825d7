''' <summary>The DeltaP, tee splitter and expansion panels storing their settings on the block.</summary>
Public Class ConfigurationTests
    ''' <summary>
    ''' Each row picks one DeltaP method and the fields it enables: in the array below, the first
    ''' three flags follow designFields, the fourth pressureDrop and the last two velocityHeads.
    ''' </summary>
    <Theory>
    <InlineData("Press-calc", False, True, False)>
    <InlineData("Flow-calc", True, False, False)>
    <InlineData("K-calc", False, False, True)>
    Public Sub TheDeltaPMethodIsStoredAndSwitchesTheFields(method As String, designFields As Boolean, pressureDrop As Boolean, velocityHeads As Boolean)
        ' The appended line comes after the sample's own lines, so it sets pdtype again; text with
        ' a bar becomes a Parameter whose value is Flow-calc and whose valid values are the three
        ' methods.
        Dim window As Form = Open(SampleWith("DP1.pdtype = Flow-calc | Press-calc, Flow-calc, K-calc"), "DP1", "FenneVo38_0.DeltaPConf")
        Dim panel As DeltaPConf = window.Controls(0)
        panel.cbopdtype.Text = method
        ' ControlContext is the Block, so pdtype goes through Node.TryGetMember and gives back the
        ' stored Parameter.
        Assert.Equal(method, panel.ControlContext.pdtype.Value)
        Assert.Equal({designFields, designFields, designFields, pressureDrop, velocityHeads, velocityHeads},
                     {panel.txtfvd.Enabled, panel.txtrhod.Enabled, panel.cbopdrpduom.Enabled, panel.txtpdrp.Enabled, panel.txtvelHead.Enabled, panel.cbodiamuom.Enabled})
        window.Close()
    End Sub

    <Fact>
    Public Sub TheDeltaPPhasesAreStoredAndAUnitChangeShowsTheSameQuantity()
        Dim window As Form = Open(SampleWith(), "DP1", "FenneVo38_0.DeltaPConf")
        Dim panel As DeltaPConf = window.Controls(0)
        panel.cbovalidphases.Text = "Vapor-Only"
        panel.cbofvduom.Text = "l/min"
        Assert.Equal("Vapor-Only", panel.ControlContext.ValidPhases.Value)
        ' The block keeps fvd in its base unit and only the unit shown changes: a base value of 10
        ' m3/hr divided by the l/min factor 0.06 gives 166.6666667.
        Assert.Equal("166.6666667", panel.txtfvd.Text)
        Assert.Equal("l/min", panel.ControlContext.fvd.Units)
        window.Close()
    End Sub

    <Fact>
    Public Sub TheTeeVelocityHeadsAndLegSplitAreStored()
        Dim window As Form = Open(SampleWith(), "TEE1", "FenneVo38_0.TeeSplitterConf")
        Dim panel As TeeSplitterConf = window.Controls(0)
        ' TypeInto selects the old text first, so the typed digits replace it, and the trailing
        ' vbCr arrives as an Enter character.
        TypeInto(panel.txtkhead, "2.5" & vbCr)
        TypeInto(panel.txtsplitleg, "0.25" & vbCr)
        Assert.Equal(2.5, CDbl(panel.ControlContext.khead.Value))
        ' sf("leg") goes through TryInvokeMember with the key "leg"; that key is no integer, so
        ' Member adds no indexed entries.
        Assert.Equal(0.25, CDbl(panel.ControlContext.sf("leg").Value))
        window.Close()
    End Sub

    <Theory>
    <InlineData("False", "False", False, True)>
    <InlineData("True", "True", True, False)>
    Public Sub TheTeeReverseHeadsNeedGlobalReverseFlowAndAPressureDrivenTeeTakesNoSplit(reverseFlow As String, pressureDriven As String, reverseHeadsEnabled As Boolean, splitEnabled As Boolean)
        ' Both flags are appended as plain text, which ParseValue stores as Parameters with the
        ' value "False" or "True".
        Dim window As Form = Open(SampleWith("Global.globalRFlow = " & reverseFlow, "TEE1.Pdriven = " & pressureDriven), "TEE1", "FenneVo38_0.TeeSplitterConf")
        Dim panel As TeeSplitterConf = window.Controls(0)
        Assert.Equal(reverseHeadsEnabled, panel.txtkheadrev.Enabled)
        Assert.Equal(splitEnabled, panel.txtsplitleg.Enabled)
        window.Close()
    End Sub

    <Fact>
    Public Sub TheExpansionOptionsAndDiametersAreStored()
        Dim window As Form = Open(SampleWith(), "EX1", "FenneVo38_0.ExpansionConf")
        Dim panel As ExpansionConf = window.Controls(0)
        panel.CboCalcMethod.Text = "Gradual"
        panel.cbofitmode.Text = "Contraction"
        panel.cbodiaminuom.Text = "mm"
        TypeInto(panel.txtdiamout, "0.04" & vbCr)
        Assert.Equal({"Gradual", "Contraction"}, {panel.ControlContext.calcmethod.Value, panel.ControlContext.fittingmode.Value})
        ' The expected text holds when diam_in stores 0.05 m, shown in mm as 0.05 / 0.001 = 50.
        Assert.Equal("50.0", panel.txtdiamin.Text)
        ' Value with no unit reads the base unit of the variable's quantity, compared to nine
        ' decimal places.
        Assert.Equal(0.04, CDbl(panel.ControlContext.diam_out.Value), 9)
        window.Close()
    End Sub

    <Theory>
    <InlineData("DP1", "FenneVo38_0.DeltaPConf", "txtdiam", "DP1.diam")>
    <InlineData("TEE1", "FenneVo38_0.TeeSplitterConf", "txtdiameter", "TEE1.diam")>
    <InlineData("EX1", "FenneVo38_0.ExpansionConf", "txtdiamin", "EX1.diam_in")>
    Public Sub ClickingTheStatusOrDoubleClickingThePanelShowsTheBlockAgain(blockName As String, progId As String, box As String, variable As String)
        Dim window As Form = Open(SampleWith(), blockName, progId)
        Dim panel As Object = window.Controls(0)
        Dim sheet As SimHost.Flowsheet = panel.ControlContext.Flowsheet
        ' Setting Value with no unit writes the base unit straight into the block, outside the
        ' panel, so only a refresh can show the new value.
        sheet.Resolve(variable).Value = 0.3
        Raise(panel.lblrunstat, "OnClick")
        Assert.Equal("0.3", CallByName(panel, box, CallType.Get).Text)
        ' A second, different value shows that the double-click refreshes the box too, not just
        ' the earlier click.
        sheet.Resolve(variable).Value = 0.2
        Raise(panel.FrmMain, "OnDoubleClick")
        Assert.Equal("0.2", CallByName(panel, box, CallType.Get).Text)
        window.Close()
    End Sub

    <Theory>
    <InlineData("DP1", "FenneVo38_0.DeltaPConf", 661)>
    <InlineData("TEE1", "FenneVo38_0.TeeSplitterConf", 90)>
    <InlineData("EX1", "FenneVo38_0.ExpansionConf", 563)>
    <InlineData("BD1", "FenneVo38_0.BDiskConf", 558)>
    <InlineData("PSV1", "FenneVo38_0.PSVConf", 575)>
    <InlineData("TV1", "FenneVo38_0.TvalveConf", 597)>
    Public Sub TheHelpButtonTellsThePanelsHelpTopic(blockName As String, progId As String, topic As Integer)
        Dim window As Form = Open(SampleWith(), blockName, progId)
        Dim panel As Object = window.Controls(0)
        ' Answering polls for the modal message box, reads its text and clicks OK while
        ' PerformClick is still waiting for the box to close.
        Assert.Equal("Help topic " & topic, Answering(Clicking("OK"), Sub() panel.cmdhelp.PerformClick()))
        window.Close()
    End Sub
End Class

''' <summary>The bursting disk and orifice panels: every setting stored on the block, and Initialize.</summary>
Public Class ReliefTests
    ''' <summary>
    ''' Runs on the four relief panels, each of which has the same settings controls.
    ''' </summary>
    <Theory>
    <InlineData("BD1", "FenneVo38_0.BDiskConf")>
    <InlineData("OR1", "FenneVo38_0.OrificeConf")>
    <InlineData("PSV1", "FenneVo38_0.PSVConf")>
    <InlineData("TV1", "FenneVo38_0.TvalveConf")>
    Public Sub TheComponentListFlashAndStagnationPressureAreStored(blockName As String, progId As String)
        ' Extended is added after the "|" so that the block offers it next to Default.
        Dim window As Form = Open(SampleWith(blockName & ".ComponentList = Default | Default, Extended"), blockName, progId)
        Dim panel As Object = window.Controls(0)
        ' Each combo stores its value on change, with no commit step like the one the number boxes
        ' need.
        panel.cbocomponentlist.Text = "Extended"
        panel.cboFlash.Text = "Local"
        panel.cbostagcalc.Text = "Isenthalpic"
        ' Ticking inlet stagnation pressure stores "Yes" and disables the stagnation-calculation
        ' combo.
        Raise(panel.ChkInStagP, "OnClick")
        Dim block As Object = panel.ControlContext
        Assert.Equal({"Extended", "Local", "Isenthalpic", "Yes"}, {block.ComponentList.Value, block.flash_calc.Value, block.stagcalc.Value, block.InletStagPressure.Value})
        Assert.False(panel.cbostagcalc.Enabled)
        window.Close()
    End Sub

    ''' <summary>
    ''' Each row gives a panel, the valid phases, the flow methods then offered in order, the first
    ''' coefficient's label and text, and whether the vapour coefficient box appears. Only the
    ''' three-phase rows offer the two-phase methods and a liquid coefficient of 0.65; the others
    ''' offer a single Cd of 0.975.
    ''' </summary>
    <Theory>
    <InlineData("BD1", "FenneVo38_0.BDiskConf", "Liquid-Only", "Incompressible Fluid", "Discharge coefficient (Cd):", "0.975", False)>
    <InlineData("OR1", "FenneVo38_0.OrificeConf", "Liquid-Only", "Incompressible Fluid", "Discharge coefficient (Cd):", "0.975", False)>
    <InlineData("BD1", "FenneVo38_0.BDiskConf", "Vapor-Only", "Incompressible Fluid, Schmidt-Westphal, Compressible Fluid", "Discharge coefficient (Cd):", "0.975", False)>
    <InlineData("OR1", "FenneVo38_0.OrificeConf", "Vapor-Only", "Incompressible Fluid, Schmidt-Westphal, Compressible Fluid", "Discharge coefficient (Cd):", "0.975", False)>
    <InlineData("BD1", "FenneVo38_0.BDiskConf", "Vapor-Liquid-Liquid", "Leung-Grolmes, Diener, Henry-Fauske Frozen, Ideal HEM (DIERS), Ideal HEM (Simpson), Schmidt-Westphal, Incompressible Fluid, Compressible Fluid", "Discharge coefficient (Liquid):", "0.65", True)>
    <InlineData("OR1", "FenneVo38_0.OrificeConf", "Vapor-Liquid-Liquid", "Leung-Grolmes, Diener, Henry-Fauske Frozen, Ideal HEM (DIERS), Ideal HEM (Simpson), Schmidt-Westphal, Incompressible Fluid, Compressible Fluid", "Discharge coefficient (Liquid):", "0.65", True)>
    <InlineData("PSV1", "FenneVo38_0.PSVConf", "Liquid-Only", "Incompressible Fluid", "Discharge coefficient (Cd):", "0.975", False)>
    <InlineData("PSV1", "FenneVo38_0.PSVConf", "Vapor-Only", "Incompressible Fluid, Schmidt-Westphal, Compressible Fluid", "Discharge coefficient (Cd):", "0.975", False)>
    <InlineData("PSV1", "FenneVo38_0.PSVConf", "Vapor-Liquid-Liquid", "Leung-Grolmes, Diener, Henry-Fauske Frozen, Ideal HEM (DIERS), Ideal HEM (Simpson), Schmidt-Westphal, Incompressible Fluid, Compressible Fluid", "Discharge coefficient (Liquid):", "0.65", True)>
    <InlineData("TV1", "FenneVo38_0.TvalveConf", "Liquid-Only", "Incompressible Fluid", "Discharge coefficient (Cd):", "0.975", False)>
    <InlineData("TV1", "FenneVo38_0.TvalveConf", "Vapor-Only", "Incompressible Fluid, Schmidt-Westphal, Compressible Fluid", "Discharge coefficient (Cd):", "0.975", False)>
    <InlineData("TV1", "FenneVo38_0.TvalveConf", "Vapor-Liquid-Liquid", "Leung-Grolmes, Diener, Henry-Fauske Frozen, Ideal HEM (DIERS), Ideal HEM (Simpson), Schmidt-Westphal, Incompressible Fluid, Compressible Fluid", "Discharge coefficient (Liquid):", "0.65", True)>
    Public Sub ThePhasesChooseTheFlowMethodsAndCoefficients(blockName As String, progId As String, phases As String, methods As String, coefficient As String, coefficientText As String, vapourCoefficientShown As Boolean)
        Dim window As Form = Open(SampleWith(), blockName, progId)
        Dim panel As Object = window.Controls(0)
        panel.cbovalidphases.Text = phases
        ' Visible reads false for a control on a hidden page, so that page is shown first.
        ShowPageOf(panel.txtalpha2)
        Assert.Equal(phases, panel.ControlContext.ValidPhases.Value)
        ' The combo's items are joined with commas so the whole list and its order are compared at
        ' once.
        Assert.Equal(methods, String.Join(", ", CType(panel.cboflwmeth.Items, ComboBox.ObjectCollection).Cast(Of String)()))
        Assert.Equal({coefficient, coefficientText}, {panel.lblalpha1.Text, panel.txtalpha1.Text})
        Assert.Equal(vapourCoefficientShown, panel.txtalpha2.Visible)
        TypeInto(panel.txtalpha1, "0.8" & vbCr)
        ' The same first box stores into alpha_l when liquid and vapour coefficients are separate,
        ' and into CD otherwise.
        Assert.Equal(0.8, CDbl(panel.ControlContext.Resolve(If(vapourCoefficientShown, "alpha_l", "CD")).Value))
        window.Close()
    End Sub

    <Theory>
    <InlineData("BD1", "FenneVo38_0.BDiskConf")>
    <InlineData("OR1", "FenneVo38_0.OrificeConf")>
    <InlineData("PSV1", "FenneVo38_0.PSVConf")>
    <InlineData("TV1", "FenneVo38_0.TvalveConf")>
    Public Sub OnlyTheDienerMethodTakesKv(blockName As String, progId As String)
        Dim window As Form = Open(SampleWith(), blockName, progId)
        Dim panel As Object = window.Controls(0)
        ' Kv is shown only for Diener; switching to Leung-Grolmes hides the box but keeps the 1.4
        ' already stored.
        panel.cboflwmeth.Text = "Diener"
        ShowPageOf(panel.txtkv)
        Assert.True(panel.txtkv.Visible)
        TypeInto(panel.txtkv, "1.4" & vbCr)
        panel.cboflwmeth.Text = "Leung-Grolmes"
        Assert.False(panel.txtkv.Visible)
        Assert.Equal({"Leung-Grolmes", "1.4"}, {panel.ControlContext.flow_calc.Value, CStr(panel.ControlContext.Kv.Value)})
        window.Close()
    End Sub

    <Theory>
    <InlineData("BD1", "FenneVo38_0.BDiskConf")>
    <InlineData("OR1", "FenneVo38_0.OrificeConf")>
    Public Sub TheDiametersFollowTheirUnitCombos(blockName As String, progId As String)
        Dim window As Form = Open(SampleWith(), blockName, progId)
        Dim panel As Object = window.Controls(0)
        ' Switching each combo converts the stored diameter for display, giving 50 mm and 4 cm
        ' here.
        panel.cbodiamuom.Text = "mm"
        panel.cbodorfuom.Text = "cm"
        Assert.Equal({"50.0", "4.0"}, {panel.txtdiam.Text, panel.txtdorf.Text})
        TypeInto(panel.txtdorf, "3" & vbCr)
        ' 3 cm is stored as 0.03, so the block holds metres.
        Assert.Equal(0.03, CDbl(panel.ControlContext.diam_orf.Value), 9)
        window.Close()
    End Sub

    <Theory>
    <InlineData("BD1", "FenneVo38_0.BDiskConf")>
    <InlineData("OR1", "FenneVo38_0.OrificeConf")>
    <InlineData("PSV1", "FenneVo38_0.PSVConf")>
    <InlineData("TV1", "FenneVo38_0.TvalveConf")>
    Public Sub TheViscosityCorrectionOpensItsBoxes(blockName As String, progId As String)
        Dim window As Form = Open(SampleWith(), blockName, progId)
        Dim panel As Object = window.Controls(0)
        ' The viscosity frame starts disabled and opens once Kv viscosity correction is ticked;
        ' ticking liquid viscosity then enables its coefficient box.
        Assert.False(panel.frmviscosity.Enabled)
        Raise(panel.chkKv, "OnClick")
        Raise(panel.chkLiqVisc, "OnClick")
        Assert.Equal({True, True, True}, {panel.frmviscosity.Enabled, panel.frmVapVisc.Enabled, panel.txtVisA.Enabled})
        ' The letter is dropped while the minus sign is kept, so -4 is stored.
        TypeInto(panel.txtVisA, "-4x" & vbCr)
        Dim block As Object = panel.ControlContext
        Assert.Equal({"Yes", "Yes", "-4"}, {block.ViscCorr.Value, block.propuser_Liqvisc.Value, CStr(block.viscA.Value)})
        window.Close()
    End Sub

    <Theory>
    <InlineData("False", False)>
    <InlineData("True", True)>
    Public Sub TheReverseBurstingPressureNeedsGlobalReverseFlow(reverseFlow As String, enabled As Boolean)
        ' The reverse bursting pressure box and its unit follow the global reverse-flow flag,
        ' while the forward box is enabled in both cases.
        Dim window As Form = Open(SampleWith("Global.globalRFlow = " & reverseFlow), "BD1", "FenneVo38_0.BDiskConf")
        Dim panel As BDiskConf = window.Controls(0)
        Assert.Equal({enabled, enabled}, {panel.txtdeltaP2.Enabled, panel.cbodeltaP2uom.Enabled})
        Assert.True(panel.txtdeltap1.Enabled)
        panel.cbodeltap1uom.Text = "kPa"
        ' The forward bursting pressure reads 20.0 once kPa is chosen.
        Assert.Equal("20.0", panel.txtdeltap1.Text)
        window.Close()
    End Sub

    <Theory>
    <InlineData("BD1", "FenneVo38_0.BDiskConf", "Vapor-Liquid", "pflash2")>
    <InlineData("OR1", "FenneVo38_0.OrificeConf", "Vapor-Liquid-Liquid", "pflash3")>
    <InlineData("PSV1", "FenneVo38_0.PSVConf", "Vapor-Liquid-Liquid", "pflash3")>
    <InlineData("TV1", "FenneVo38_0.TvalveConf", "Vapor-Liquid", "pflash2")>
    Public Sub InitializePrimesTheBlocksOwnFlashesAndRunsTwice(blockName As String, progId As String, phases As String, flash As String)
        ' Each of the four zeroing lines is paired with both pflash3 and pflash3o, giving eight
        ' lines that clear the three-phase flashes, so any value read after the run came from
        ' Initialize.
        Dim flashLines = {"T = 0 K", "vf = 0", "x(WATER) = 0", "y(METHANOL) = 0"}.SelectMany(Function(line) {blockName & ".pflash3(1)." & line, blockName & ".pflash3o(1)." & line})
        ' The valid phases decide which flash family is filled: two-phase for Vapor-Liquid,
        ' three-phase for Vapor-Liquid-Liquid.
        Dim window As Form = Open(SampleWith(flashLines.Append(blockName & ".ValidPhases = " & phases & " | Vapor-Liquid, Vapor-Liquid-Liquid").ToArray()), blockName, progId)
        Dim panel As Object = window.Controls(0)
        panel.cmdinitial.PerformClick()
        Dim block As Object = panel.ControlContext
        Assert.Equal("Initialization run succeeded", panel.lblrunstat.Text)
        Assert.Equal({110.0, 5.2}, {CDbl(block.In_F.F.Value), CDbl(block.In_F.p.Value)})
        ' The "o" flash of the same family takes the methanol vapour fraction of 0.7.
        Assert.Equal({400.0, 0.6, 0.7}, {CDbl(block.Resolve(flash & "(1).T").Value), CDbl(block.Resolve(flash & "(1).x(WATER)").Value), CDbl(block.Resolve(flash & "o(1).y(METHANOL)").Value)})
        Assert.Equal({"Initialization", "Initialization"}, block.Application.Simulation.Runs)
        window.Close()
    End Sub
End Class

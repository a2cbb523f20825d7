''' <summary>Initialize: the walk upstream to a block to take flash conditions from, and the runs.</summary>
Public Class InitializeTests
    ''' <summary>
    ''' Clicks the panel's Initialize button and returns the status label text, which the tests
    ''' compare against fixed messages.
    ''' </summary>
    Private Shared Function Initialize(panel As Object) As String
        panel.cmdinitial.PerformClick()
        Return panel.lblrunstat.Text
    End Function

    <Theory>
    <InlineData("DP1", "FenneVo38_0.DeltaPConf", "pflash2in")>
    <InlineData("TEE1", "FenneVo38_0.TeeSplitterConf", "pflash2leg")>
    <InlineData("EX1", "FenneVo38_0.ExpansionConf", "pflash2o")>
    Public Sub InitializeCopiesTheInletAndTheUpstreamFlashAndRunsTwice(blockName As String, progId As String, secondFlash As String)
        Dim window As Form = Open(SampleWith(), blockName, progId)
        Dim panel As Object = window.Controls(0)
        Dim block As Object = panel.ControlContext
        Assert.Equal("Initialization run succeeded", Initialize(panel))
        ' The inlet stream's flow of 110 and pressure of 5.2 are copied, and the first two-phase
        ' flash takes its temperature, vapour fraction and water fraction from the upstream block.
        Assert.Equal({110.0, 5.2}, {CDbl(block.In_F.F.Value), CDbl(block.In_F.p.Value)})
        Assert.Equal({400.0, 0.3, 0.6}, {CDbl(block.pflash2(1).T.Value), CDbl(block.pflash2(1).vf.Value), CDbl(block.pflash2(1).x("WATER").Value)})
        ' The second flash has a different name on each block, so the row names it and Resolve
        ' reads it by path.
        Assert.Equal(0.7, CDbl(block.Resolve(secondFlash & "(1).y(METHANOL)").Value))
        ' Two initialization runs are recorded, and the block's Initialize flag is left at "No"
        ' afterwards.
        Assert.Equal({"Initialization", "Initialization"}, block.Application.Simulation.Runs)
        Assert.Equal("No", block.Initialize.Value)
        window.Close()
    End Sub

    <Theory>
    <InlineData("DP1", "FenneVo38_0.DeltaPConf", "DeltaP", 400.0)>
    <InlineData("TEE1", "FenneVo38_0.TeeSplitterConf", "DeltaP", 400.0)>
    <InlineData("DP1", "FenneVo38_0.DeltaPConf", "Flash3", 410.0)>
    <InlineData("TEE1", "FenneVo38_0.TeeSplitterConf", "Flash3", 410.0)>
    Public Sub InitializeTakesTheFlashOfAnUpstreamDeltaPOrInstantThreePhaseFlash(blockName As String, progId As String, upstreamType As String, temperature As Double)
        ' V1 is put in Instant mode with three-phase instant flash values at 410 K. Changing only
        ' its type name then decides whether its two-phase flash at 400 K or the instant flash at
        ' 410 K is taken.
        Dim window As Form = Open(SampleWith("V1.mode = Instant | Dynamic, Instant", "V1.pflash3_instant(1).T = 410 K", "V1.pflash3_instant(1).P = 5 bar",
                                             "V1.pflash3_instant(1).vf = 0.2", "V1.pflash3_instant(1).x(WATER) = 0.5", "V1.pflash3_instant(1).x(METHANOL) = 0.5",
                                             "V1.pflash3_instant(1).y(WATER) = 0.2", "V1.pflash3_instant(1).y(METHANOL) = 0.8"), blockName, progId)
        Dim panel As Object = window.Controls(0)
        panel.ControlContext.Flowsheet.Resolve("V1").TypeName = upstreamType
        ' A null result means no dialog appeared, so neither upstream type makes the user pick a
        ' block.
        Assert.Null(Answering(Clicking("OK"), Sub() Initialize(panel)))
        Assert.Equal("Initialization run succeeded", panel.lblrunstat.Text)
        Assert.Equal(temperature, CDbl(panel.ControlContext.pflash2(1).T.Value))
        window.Close()
    End Sub

    <Theory>
    <InlineData("DP1", "FenneVo38_0.DeltaPConf")>
    <InlineData("TEE1", "FenneVo38_0.TeeSplitterConf")>
    <InlineData("EX1", "FenneVo38_0.ExpansionConf")>
    Public Sub InitializeStopsWhereTheWalkOrTheUserSaysSo(blockName As String, progId As String)
        ' A flowsheet with one degree of freedom left stops Initialize before any run.
        Dim notSquare As Form = Open(SampleWith("Simulation.Degrees = 1"), blockName, progId)
        Assert.Equal("Simulation not square", Initialize(notSquare.Controls(0)))
        notSquare.Close()

        ' Routing the block's outlet to V1 makes it not last in line; answering No leaves the
        ' status empty.
        Dim notLast As Form = Open(SampleWith(blockName & "OUT.To = V1"), blockName, progId)
        Dim message As String = Answering(Clicking("No"), Sub() Initialize(notLast.Controls(0)))
        Assert.Equal("Warning: Block is not last in line" & vbCr & "Continue with run?", message)
        Assert.Equal("", CType(notLast.Controls(0), Object).lblrunstat.Text)
        notLast.Close()

        ' A vapour-only V1 gives no flash source, so the upstream dialog opens; Cancel ends with
        ' no runs recorded.
        Dim noSource As Form = Open(SampleWith("V1.ValidPhases = Vapor-Only"), blockName, progId)
        Answering(Clicking("Cancel"), Sub() Initialize(noSource.Controls(0)))
        Assert.Equal("Unable to locate upstream block for initialization", CType(noSource.Controls(0), Object).lblrunstat.Text)
        Assert.Empty(CType(noSource.Controls(0), Object).ControlContext.Application.Simulation.Runs)
        noSource.Close()

        ' A run that reports failure gives the failure status.
        Dim failing As Form = Open(SampleWith("Simulation.Successful = False"), blockName, progId)
        Assert.Equal("Initialization run failed", Initialize(failing.Controls(0)))
        failing.Close()
    End Sub

    <Fact>
    Public Sub ABlockChosenInTheUpstreamDialogIsTheFlashSource()
        Dim window As Form = Open(SampleWith("V1.ValidPhases = Vapor-Only", "PSV1.pflash2(1).T = 420 K"), "DP1", "FenneVo38_0.DeltaPConf")
        Dim panel As DeltaPConf = window.Controls(0)
        Answering(Sub(dialog)
                      ' The list item picked here becomes the flash source, which is PSV1 with its
                      ' flash at 420 K.
                      dialog.Controls.OfType(Of ListBox)().Single().SelectedItem = "PSV1"
                      Clicking("OK")(dialog)
                  End Sub, Sub() panel.cmdinitial.PerformClick())
        Assert.Equal("Initialization run succeeded", panel.lblrunstat.Text)
        Assert.Equal(420.0, CDbl(panel.ControlContext.pflash2(1).T.Value))
        window.Close()
    End Sub

    <Theory>
    <InlineData("Expansion", "0.2 m", "Wrong diameter specification")>
    <InlineData("Contraction", "0.05 m", "Wrong diameter specification")>
    <InlineData("Expansion", "60 mm", "Initialization run succeeded")>
    Public Sub AnExpansionChecksItsDiametersInOneUnit(fittingMode As String, inletDiameter As String, status As String)
        ' 60 mm is accepted for an expansion, where 0.2 m is refused and 0.05 m is refused for a
        ' contraction. This fits only if both diameters are compared in one unit, with 60 mm taken
        ' as 0.06 m.
        Dim window As Form = Open(SampleWith("EX1.fittingmode = " & fittingMode & " | Expansion, Contraction", "EX1.diam_in = " & inletDiameter), "EX1", "FenneVo38_0.ExpansionConf")
        Assert.Equal(status, Initialize(window.Controls(0)))
        window.Close()
    End Sub
End Class

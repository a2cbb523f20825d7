''' <summary>The panels opened through the host: filled from the block, and number boxes storing into it.</summary>
Public Class HostTests
    ''' <summary>
    ''' Each row names a block, the panel to open on it, a flowsheet line that sets one value, the
    ''' box and unit combo that show it, the expected text and unit, and the caption. The PSV2 row
    ''' expects "PSV2" in the caption where PSV1 gets "PSV". The GeneralRes row shows a results
    ''' value with two decimals instead of one.
    ''' </summary>
    <Theory>
    <InlineData("BD1", "FenneVo38_0.BDiskConf", "BD1.d0 = 50 mm", "txtdiam", "cbodiamuom", "50.0", "mm", "BurstingDisk Configure : BD1")>
    <InlineData("EX1", "FenneVo38_0.ExpansionConf", "EX1.diam_out = 4 in", "txtdiamout", "cbodiamoutuom", "4.0", "in", "Expansion Configure : EX1")>
    <InlineData("TEE1", "FenneVo38_0.TeeSplitterConf", "TEE1.diam = 10 cm", "txtdiameter", "cbodiamuom", "10.0", "cm", "TeeSplitter Configure : TEE1")>
    <InlineData("DP1", "FenneVo38_0.DeltaPConf", "DP1.P_drop = 40 kPa", "txtpdrp", "cbopdrpuom", "40.0", "kPa", "DeltaP Configure : DP1")>
    <InlineData("PSV1", "FenneVo38_0.PSVConf", "PSV1.Pres1 = 1000 kPa", "txtpres1", "cbopres1uom", "1000.0", "kPa", "PSV Configure : PSV1")>
    <InlineData("PSV2", "FenneVo38_0.PSVConf", "PSV2.Pres5 = 150 psi", "txtpres5", "cbopres5uom", "150.0", "psi", "PSV2 Configure : PSV2")>
    <InlineData("TV1", "FenneVo38_0.TvalveConf", "TV1.target_pos = 0.4 fraction", "txttpos", "cbotposuom", "0.4", "fraction", "TValve Configure : TV1")>
    <InlineData("BD1", "FenneVo38_0.GeneralRes", "BD1.In_F.p = 500 kPa", "lblPin", "cboPressure", "500.00", "kPa", "BurstingDisk Results : BD1")>
    Public Sub OpeningFillsTheFieldInItsComboUnitAndSetsTheCaption(blockName As String, progId As String, line As String, field As String, combo As String, text As String, unit As String, caption As String)
        Dim window As Form = Open(SampleWith(line), blockName, progId)
        Dim panel As Object = window.Controls(0)
        ' Polls before asserting, so a fill that lands after the window first appears is still
        ' seen; CallByName reads the control property that the row names.
        WaitUntil(Function() CallByName(panel, field, CallType.Get).Text = text)
        Assert.Equal(text, CallByName(panel, field, CallType.Get).Text)
        Assert.Equal(unit, CallByName(panel, combo, CallType.Get).Text)
        Assert.Equal(caption, window.Text)
        window.Close()
    End Sub

    <Fact>
    Public Sub ATeeShownWithNoBlockIsLeftEmpty()
        ' Built by hand with no flowsheet behind it, so the panel must stay blank rather than fail
        ' when it has no block.
        Dim window As New Form
        Dim panel As New TeeSplitterConf
        window.Controls.Add(panel)
        window.Show()
        Assert.Null(panel.ControlContext)
        Assert.Equal("", panel.txtdiameter.Text)
        window.Close()
    End Sub

    <Fact>
    Public Sub ANumberTypedAndCommittedReachesTheBlockInTheChosenUnitAndLettersDoNotAppear()
        Dim window As Form = Open(SampleWith(), "DP1", "FenneVo38_0.DeltaPConf")
        Dim panel As DeltaPConf = window.Controls(0)
        panel.cbopdrpuom.Text = "kPa"
        ' Typed one character at a time, the letter is dropped and "25" remains; only Enter
        ' commits, which reformats to one decimal and stores the value.
        TypeInto(panel.txtpdrp, "2x5")
        Assert.Equal("25", panel.txtpdrp.Text)
        TypeInto(panel.txtpdrp, "25" & vbCr)
        Assert.Equal("25.0", panel.txtpdrp.Text)
        ' 25 kPa is 0.25 bar; the comparison holds to nine decimal places.
        Assert.Equal(0.25, CDbl(panel.ControlContext.P_drop.Value("bar")), 9)
        window.Close()
    End Sub

    <Fact>
    Public Sub AnEmptyBoxIsRefusedAndShowsTheStoredValueAgain()
        Dim window As Form = Open(SampleWith(), "DP1", "FenneVo38_0.DeltaPConf")
        Dim panel As DeltaPConf = window.Controls(0)
        ' ChrW(8) is a backspace that empties the box before Enter commits it; the message shown
        ' is captured after OK is clicked.
        Dim message As String = Answering(Clicking("OK"), Sub() TypeInto(panel.txtpdrp, ChrW(8) & vbCr))
        Assert.Equal("Please enter a number.", message)
        ' The refused commit leaves the block at its stored 0.4 bar and puts that value back in
        ' the box.
        Assert.Equal("0.4", panel.txtpdrp.Text)
        Assert.Equal(0.4, CDbl(panel.ControlContext.P_drop.Value("bar")), 9)
        window.Close()
    End Sub

    <Fact>
    Public Sub ADiameterCommittedInMillimetresIsInTheFlowsheetSavedWhenTheWindowCloses()
        Dim flowsheetFile As String = SampleWith()
        Dim window As Form = Open(flowsheetFile, "BD1", "FenneVo38_0.BDiskConf")
        Dim panel As BDiskConf = window.Controls(0)
        panel.cbodiamuom.Text = "mm"
        TypeInto(panel.txtdiam, "60" & vbCr)
        window.Close()
        ' The saved line keeps the unit chosen in the combo rather than a converted value.
        Assert.Contains("BD1.d0 = 60 mm", IO.File.ReadAllLines(flowsheetFile))
    End Sub
End Class

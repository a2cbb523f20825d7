Imports Infragistics.Win.UltraWinGrid

''' <summary>The PSV and TValve panels: target position, diameters, characteristic graphs and user tables.</summary>
Public Class ValveTests
    ''' <summary>
    ''' Single throws unless Frame3 holds exactly one UltraGrid.
    ''' </summary>
    Private Shared Function GridOf(panel As Object) As UltraGrid
        Return CType(panel.Frame3, Panel).Controls.OfType(Of UltraGrid)().Single()
    End Function

    ''' <summary>A control of the panel by name, also one the panel holds as Friend.</summary>
    Private Shared Function Part(panel As Object, name As String) As Control
        ' Reads the control through its property with both public and non-public binding flags, so
        ' Friend controls are found too; an unknown name yields no property, and GetValue then
        ' fails.
        Return panel.GetType().GetProperty(name, Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(panel)
    End Function

    Private Shared Function Cells(grid As UltraGrid, row As Integer) As String()
        ' Returns columns 1 and 2 of a row as strings; column 0 is not read.
        Return {CStr(grid.Rows(row).Cells(1).Value), CStr(grid.Rows(row).Cells(2).Value)}
    End Function

    ''' <summary>Opens the panel with its user table chosen and configured, as a user does.</summary>
    Private Shared Function OpenUserTable(blockName As String, progId As String, ParamArray lines() As String) As Form
        Dim window As Form = Open(SampleWith(lines), blockName, progId)
        Dim panel As Object = window.Controls(0)
        ' The table controls sit on a page that is shown first; choosing UsrTab and then clicking
        ' Configure opens the grid.
        ShowPageOf(panel.Frame3)
        panel.cbovalchar.Text = "UsrTab"
        CType(Part(panel, "cmdUConf"), Button).PerformClick()
        Return window
    End Function

    <Theory>
    <InlineData("PSV1", "FenneVo38_0.PSVConf")>
    <InlineData("TV1", "FenneVo38_0.TvalveConf")>
    Public Sub TheValveDiametersFollowTheirUnitCombos(blockName As String, progId As String)
        ' The diameters follow their combos, showing 80 mm in and 10 cm out for the sample.
        Dim window As Form = Open(SampleWith(), blockName, progId)
        Dim panel As Object = window.Controls(0)
        panel.cbodiaminuom.Text = "mm"
        panel.cbodiamoutuom.Text = "cm"
        Assert.Equal({"80.0", "10.0"}, {panel.txtdiamin.Text, panel.txtdiamout.Text})
        TypeInto(panel.txtdiamout, "12" & vbCr)
        TypeInto(panel.txtdiam, "0.06" & vbCr)
        ' 12 cm is stored as 0.12, and 0.06 typed into the plain diameter box is stored unchanged,
        ' so both are held in metres.
        Assert.Equal({0.12, 0.06}, {CDbl(panel.ControlContext.d_o.Value), CDbl(panel.ControlContext.d0.Value)})
        window.Close()
    End Sub

    <Fact>
    Public Sub TheTargetPositionIsStoredInItsUnitWhenTheBoxIsLeft()
        Dim window As Form = Open(SampleWith(), "TV1", "FenneVo38_0.TvalveConf")
        Dim panel As TvalveConf = window.Controls(0)
        panel.cbotposuom.Text = "fraction"
        ' No Enter is sent; moving focus to another box and pumping messages is what commits the
        ' value.
        TypeInto(panel.txttpos, "0.55")
        panel.txtdiam.Focus()
        Application.DoEvents()
        ' 0.55 as a fraction is stored as 55, a percentage, while the box keeps the text as typed.
        Assert.Equal(55.0, CDbl(panel.ControlContext.target_pos.Value), 9)
        Assert.Equal("0.55", panel.txttpos.Text)
        window.Close()
    End Sub

    ''' <summary>
    ''' Each row gives the curve's y at half stroke. The plot runs from 40 to 290 px on both axes,
    ''' 2.5 px per percent, so the red dot at 40 % stem and 40 % flow lands at x 140, y 190, and the
    ''' linear curve at half stroke sits at y 165.
    ''' </summary>
    <Theory>
    <InlineData("PSV1", "FenneVo38_0.PSVConf", "Linear", 165)>
    <InlineData("PSV1", "FenneVo38_0.PSVConf", "Parabolic", 228)>
    <InlineData("PSV1", "FenneVo38_0.PSVConf", "Hyperbolic", 276)>
    <InlineData("PSV1", "FenneVo38_0.PSVConf", "Square-Root", 113)>
    <InlineData("PSV1", "FenneVo38_0.PSVConf", "Quick-Opening", 44)>
    <InlineData("PSV1", "FenneVo38_0.PSVConf", "Equal-Percentage", 245)>
    <InlineData("TV1", "FenneVo38_0.TvalveConf", "Linear", 165)>
    <InlineData("TV1", "FenneVo38_0.TvalveConf", "Parabolic", 228)>
    <InlineData("TV1", "FenneVo38_0.TvalveConf", "Hyperbolic", 276)>
    <InlineData("TV1", "FenneVo38_0.TvalveConf", "Square-Root", 113)>
    <InlineData("TV1", "FenneVo38_0.TvalveConf", "Quick-Opening", 44)>
    <InlineData("TV1", "FenneVo38_0.TvalveConf", "Equal-Percentage", 245)>
    Public Sub TheCharacteristicGraphDrawsTheCurveAndTheCurrentPosition(blockName As String, progId As String, characteristic As String, yAtHalfStroke As Integer)
        Dim window As Form = Open(SampleWith(), blockName, progId)
        Dim panel As Object = window.Controls(0)
        panel.cbovalchar.Text = characteristic
        Assert.Equal(characteristic, panel.ControlContext.CHAR_EQN.Value)
        ' The image is sampled as a bitmap; its undrawn pixels have alpha 0, which the last check
        ' relies on.
        Dim graph As Bitmap = CType(Part(panel, "pctGraphChar"), PictureBox).Image
        ' Half stroke is x = 165; the curve is drawn two pixels wide.
        Assert.True(Enumerable.Range(yAtHalfStroke - 1, 3).Any(Function(y) graph.GetPixel(165, y).GetBrightness() < 0.3))
        ' The red dot sits at pos 40 %, vpos 40 %.
        Assert.Equal(Color.Red.ToArgb(), graph.GetPixel(140, 190).ToArgb())
        ' The curve ends at 100 % stem (x = 290): nothing is drawn past it.
        Assert.True(Enumerable.Range(30, 12).All(Function(y) graph.GetPixel(292, y).A = 0))
        window.Close()
    End Sub

    <Theory>
    <InlineData("PSV1", "FenneVo38_0.PSVConf")>
    <InlineData("TV1", "FenneVo38_0.TvalveConf")>
    Public Sub TheUserTableShowsItsPointsAndStoresEditsFromZeroToHundred(blockName As String, progId As String)
        Dim window As Form = OpenUserTable(blockName, progId)
        Dim panel As Object = window.Controls(0)
        Dim grid As UltraGrid = GridOf(panel)
        Assert.True(panel.Frame3.Visible)
        ' Four rows hold the unit row and three points; row 2 is the second point, at 50 % stem
        ' and 30 % flow.
        Assert.Equal(4, grid.Rows.Count)
        Assert.Equal({"%", "%"}, Cells(grid, 0))
        Assert.Equal({"50", "30"}, Cells(grid, 2))
        ' A value within range is stored and later shown with one decimal; 150 is refused with a
        ' message and the cell keeps 30, as the check of row 2 shows.
        EditCell(grid, 2, 1, "60")
        Dim message As String = Answering(Clicking("OK"), Sub() EditCell(grid, 2, 2, "150"))
        Assert.Equal("Please enter a number from 0 to 100.", message)
        Assert.Equal({"60.0", "30.0"}, Cells(grid, 2))
        Assert.Equal({60.0, 30.0}, {CDbl(panel.ControlContext.Val.posx(2).Value), CDbl(panel.ControlContext.Val.cval(2).Value)})
        ' Five points give six rows, one more than npts because of the unit row.
        TypeInto(panel.txtNumPoints, "5" & vbCr)
        Assert.Equal(6, grid.Rows.Count)
        Assert.Equal(5.0, CDbl(panel.ControlContext.Val.npts.Value))
        window.Close()
    End Sub

    <Theory>
    <InlineData("PSV1", "FenneVo38_0.PSVConf")>
    <InlineData("TV1", "FenneVo38_0.TvalveConf")>
    Public Sub TheUnitRowAndTheNumberColumnCannotBeEditedFromTheFirstConfigure(blockName As String, progId As String)
        Dim window As Form = OpenUserTable(blockName, progId)
        Dim grid As UltraGrid = GridOf(window.Controls(0))
        ' The unit row's two value cells and the number column of a point row must all refuse an
        ' edit.
        For Each cell As DataGridViewCell In {grid.Item(1, 0), grid.Item(2, 0), grid.Item(0, 2)}
            grid.CurrentCell = cell
            Assert.False(grid.BeginEdit(True))
        Next
        window.Close()
    End Sub

    <Theory>
    <InlineData("PSV1", "FenneVo38_0.PSVConf")>
    <InlineData("TV1", "FenneVo38_0.TvalveConf")>
    Public Sub ATableThatFallsIsRefusedAndTheGridShownAgain(blockName As String, progId As String)
        ' The added lines give a fourth point and set point 3's stem to 40 %, below point 2's 50
        ' %, which the diagram refuses; the grid stays shown for correction.
        Dim window As Form = OpenUserTable(blockName, progId, blockName & ".Val.npts = 4", blockName & ".Val.posx(3) = 40 %",
                                           blockName & ".Val.cval(3) = 50 %", blockName & ".Val.posx(4) = 100 %", blockName & ".Val.cval(4) = 100 %")
        Dim panel As Object = window.Controls(0)
        Assert.Equal("Values are not valid, please correct them", Answering(Clicking("OK"), Sub() panel.cmdUDiag.PerformClick()))
        Assert.True(panel.Frame3.Visible)
        window.Close()
    End Sub

    <Theory>
    <InlineData("PSV1", "FenneVo38_0.PSVConf")>
    <InlineData("TV1", "FenneVo38_0.TvalveConf")>
    Public Sub ATableOffTheCornersIsWarnedOfOnceAndDrawn(blockName As String, progId As String)
        ' A first point at 10 % stem breaks the 0,0 start. The warning appears, yet the curve is
        ' still drawn and the grid is hidden.
        Dim window As Form = OpenUserTable(blockName, progId, blockName & ".Val.posx(1) = 10 %")
        Dim panel As Object = window.Controls(0)
        Assert.Equal("Warning, should start with 0,0 and end with 100,100", Answering(Clicking("OK"), Sub() panel.cmdUDiag.PerformClick()))
        Assert.True(Part(panel, "pctGraphChar").Visible)
        Assert.False(panel.Frame3.Visible)
        CType(Part(panel, "cmdUConf"), Button).PerformClick()
        ' After reconfiguring, drawing again raises no dialog, so the warning comes only once. The
        ' grey dot lands at 40 + 50 × 2.5 = 165 and 290 − 30 × 2.5 = 215.
        Assert.Null(Answering(Clicking("OK"), Sub() panel.cmdUDiag.PerformClick()))
        ' The table's second point, 50 % stem and 30 % flow, is drawn as a grey dot.
        Assert.Equal(Color.FromArgb(128, 128, 128).ToArgb(), CType(CType(Part(panel, "pctGraphChar"), PictureBox).Image, Bitmap).GetPixel(165, 215).ToArgb())
        window.Close()
    End Sub

    <Fact>
    Public Sub ATableSavedFromOneValveLoadsIntoAnother()
        ' The table is written to a path in the temporary folder ending in ".dat".
        Dim file As String = IO.Path.GetTempFileName() & ".dat"
        Dim psv As Form = OpenUserTable("PSV1", "FenneVo38_0.PSVConf")
        Dim panel As Object = psv.Controls(0)
        panel.txtCharTitle.Text = "Relief trim"
        EditCell(GridOf(panel), 2, 1, "60")
        ' The save dialog is answered with that path and Save.
        Answering(Choosing(file, "Save"), Sub() panel.cmdsave.PerformClick())
        psv.Close()
        ' The file holds a header line, the title and the point count, then each point as stem and
        ' flow on separate lines; the edited stem is written as "60.0" while untouched values keep
        ' their stored text.
        Assert.Equal({"RST valve characterisics data file", "Relief trim", "3", "0", "0", "60.0", "30", "100", "100"}, IO.File.ReadAllLines(file))

        ' The TV1 table starts at two points, so the load must replace the count as well as the
        ' values.
        Dim valve As Form = OpenUserTable("TV1", "FenneVo38_0.TvalveConf", "TV1.Val.npts = 2")
        panel = valve.Controls(0)
        Answering(Choosing(file, "Open"), Sub() panel.cmdLoad.PerformClick())
        Dim block As Object = panel.ControlContext
        ' The loaded title reaches both the block and the box, and the count box shows 3.
        Assert.Equal({"Relief trim", "Relief trim", "3"}, {block.CharTitle.Value, panel.txtCharTitle.Text, panel.txtNumPoints.Text})
        Assert.Equal({3.0, 60.0, 30.0, 100.0}, {CDbl(block.Val.npts.Value), CDbl(block.Val.posx(2).Value), CDbl(block.Val.cval(2).Value), CDbl(block.Val.cval(3).Value)})
        ' The grid shows the loaded text as written, so the flow stays "30" and is not
        ' reformatted.
        Assert.Equal({"60.0", "30"}, Cells(GridOf(panel), 2))
        valve.Close()
    End Sub
End Class

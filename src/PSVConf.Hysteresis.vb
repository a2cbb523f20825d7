' Draws a valve hysteresis diagram, a legend of coloured squares, and loads and saves a user
' characteristic table. Graph_update reads pressures and positions from ControlContext and plots
' them as a closed path of coloured squares, plus a red dot for the current state. It builds a new
' bitmap on every call and assigns it to pctGraph. DrawDots draws the legend column into
' PctBoxDots in the same colours. The load and save handlers use one line-based file layout, and
' loading also copies the grid rows back into ControlContext.Val.
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing.Drawing2D
Imports VB = Microsoft.VisualBasic

Partial Public Class PSVConf
    Inherits DynamicsShared.UserControlBase

    ''' <summary>
    ''' Plot scale: the origin is (startx, starty+size_Y) = (40, 290), and valve position uses 2.4
    ''' px per percent, so 0% is y=290 and 100% is y=50. Pressure maps to x = 80 +
    ''' 200*(p-pS1)/(pr2-pS1), so pS1 lands at x=80 and pr2 at x=280. Each 10 px marker is shifted
    ''' by -5 so it centres on its point; for example pS1=10, pr2=20, pr1=15 gives ptx=175, centred
    ''' at 180.
    ''' </summary>
    Private Sub Graph_update()

        Dim objGraph As Drawing.Bitmap
        objGraph = New Bitmap(pctGraph.Width, pctGraph.Height)
        Dim gfxGraph As Drawing.Graphics = Graphics.FromImage(objGraph)
        Dim msg As String = ""
        Dim size_X As Single = 250
        Dim size_Y As Single = 250
        Dim startx As Single = 40
        Dim starty As Single = 40
        Dim pos_a, pos_b As Point
        Dim PenArrow As New Drawing.Pen(System.Drawing.Color.Black, 3)

        'Draw Axe
        msg = "Valve Hysteresis"
        pos_a.X = CInt(size_X / 2)
        pos_a.Y = 2
        gfxGraph.DrawString(msg, New Font(FontName, FontSize, FontStyle.Bold Or FontStyle.Underline), New Drawing.SolidBrush(Color.Black), pos_a.X, pos_a.Y)
        msg = "(red dot shows current position)"
        pos_a.X = CInt(size_X / 2 - startx)
        pos_a.Y = 14
        gfxGraph.DrawString(msg, New Font(FontName, FontSize - 1, FontStyle.Regular), New Drawing.SolidBrush(Color.Black), pos_a.X, pos_a.Y)

        'Valve position axis
        pos_a.X = CInt(startx)
        pos_a.Y = CInt(starty + size_Y)
        pos_b.X = pos_a.X
        pos_b.Y = CInt(starty)
        PenArrow.EndCap = Drawing.Drawing2D.LineCap.ArrowAnchor
        gfxGraph.DrawLine(PenArrow, pos_a.X, pos_a.Y, pos_b.X, pos_b.Y)
        pos_a.X = CInt(startx)
        ' starty+size_Y-240 = 50 is 240 px above the base, which is the 100% height on the 2.4
        ' px/% scale.
        pos_a.Y = CInt(starty + size_Y - 240)
        pos_b.X = CInt(startx + 10)
        pos_b.Y = pos_a.Y

        PenArrow.EndCap = Drawing.Drawing2D.LineCap.Custom
        PenArrow.Width = 1
        gfxGraph.DrawLine(PenArrow, pos_a.X, pos_a.Y, pos_b.X, pos_b.Y)
        pos_a.X = 4
        pos_a.Y = CInt(starty + size_Y - 240)
        msg = "100%"
        gfxGraph.DrawString(msg, New Font("", FontSize - 2, FontStyle.Regular), New Drawing.SolidBrush(Color.Black), pos_a.X, pos_a.Y)
        pos_a.X = 4
        pos_a.Y = CInt(starty / 3 * 2 - 3)
        msg = "Valve Position"
        gfxGraph.DrawString(msg, New Font(FontName, FontSize, FontStyle.Bold), New Drawing.SolidBrush(Color.Black), pos_a.X, pos_a.Y)


        'Pressure axis
        pos_a.X = CInt(startx)
        pos_a.Y = CInt(starty + size_Y)
        ' The pressure axis runs 20 px past startx+size_X, to x=310.
        pos_b.X = CInt(startx + size_X + 20)
        pos_b.Y = pos_a.Y
        PenArrow.EndCap = Drawing.Drawing2D.LineCap.ArrowAnchor
        PenArrow.Width = 3
        gfxGraph.DrawLine(PenArrow, pos_a.X, pos_a.Y, pos_b.X, pos_b.Y)
        ' The tick sits at x=280, the x that pr2 maps to. size_X is used for the y value here and
        ' equals size_Y, so the tick starts on the axis at y=290.
        pos_a.X = CInt(startx + 240)
        pos_a.Y = CInt(starty + size_X)
        pos_b.X = CInt(startx + 240)
        pos_b.Y = pos_a.Y - 10

        PenArrow.EndCap = Drawing.Drawing2D.LineCap.Custom
        PenArrow.Width = 1
        gfxGraph.DrawLine(PenArrow, pos_a.X, pos_a.Y, pos_b.X, pos_b.Y)
        pos_a.X = CInt(size_X - startx)
        pos_a.Y = CInt(starty + size_X + starty / 4 - 2)
        msg = "Pressure"
        gfxGraph.DrawString(msg, New Font(FontName, FontSize, FontStyle.Bold), New Drawing.SolidBrush(Color.Black), pos_a.X, pos_a.Y)

        'draw position on axis
        Dim x As Double = Me.ControlContext.P_Spring.Value
        Dim z As Double = Me.ControlContext.pos.Value("%")
        Dim y0 As Double  'position for  measured valve (relief and safety)
        Dim y1 As Double  'position for block valve 1
        Dim y2 As Double  'position for block valve 2

        Dim pr1 As Double
        'position for replief valve 1
        Dim pr2 As Double
        'position for replief valve 1
        Dim pS1 As Double
        'position for Safety valve 1
        Dim pS2 As Double
        'position for Safety valve 1
        '*****************************************************************************************************************
        pr1 = Me.ControlContext.Pres1.Value
        pr2 = Me.ControlContext.Pres2.Value
        pS1 = Me.ControlContext.Pres3.Value
        pS2 = Me.ControlContext.Pres4.Value
        ' For the PSV2 type, the magenta point's pressure comes from Pres5; otherwise it reuses
        ' pr1.
        If Me.ControlContext.TypeName = "PSV2" Then
            y0 = Me.ControlContext.Pres5.Value
        Else
            y0 = pr1
        End If
        y1 = Me.ControlContext.Pos1.Value("%")
        y2 = Me.ControlContext.Pos2.Value("%")


        ' A span pr2-pS1 of 1e-5 or less would make the pressure scale divide by zero or flip, so
        ' the plain step line in the Else branch is drawn instead.
        If pr2 - pS1 > 0.00001 Then
            'draw point on the configuration graphic
            Dim ptx As Single
            ' Yellow square at 0% for pr1, held at x=275 (the pr2 position) once pr1 reaches pr2.
            If pr1 < pr2 Then
                ptx = CSng(2 * startx + 200 * ((pr1 - pS1) / (pr2 - pS1)) - 5)
            Else
                ptx = 2 * startx + 200 - 5
            End If
            Dim pty As Single = CSng(size_Y + starty - 5)   'at 0%
            gfxGraph.FillRectangle(New SolidBrush(Color.Yellow), ptx, pty, 10, 10)
            gfxGraph.DrawRectangle(New Pen(Color.Black), ptx, pty, 10, 10)

            'draw line from 100% on the configuration graphic
            Dim pt100x As Single
            Dim pt100y As Single
            Dim ptxbv As Single
            Dim ptybv As Single
            Dim ptxrv As Single
            Dim ptyrv As Single
            Dim ptxsv As Single
            Dim ptysv As Single
            Dim ptxcp As Single
            Dim ptycp As Single
            Dim arrowcap As New AdjustableArrowCap(6, 6, True)

            ' Magenta square at pressure y0 and height y1; for example y1=100 gives pt100y=45,
            ' centred on the 100% tick at y=50.
            pt100x = CSng(2 * startx + 200 * ((y0 - pS1) / (pr2 - pS1)) - 5)
            pt100y = CSng(size_Y + starty - y1 * 2.4 - 5)
            PenArrow.EndCap = Drawing.Drawing2D.LineCap.Custom
            gfxGraph.FillRectangle(New SolidBrush(Color.Magenta), pt100x, pt100y, 10, 10)
            gfxGraph.DrawRectangle(New Pen(Color.Black), pt100x, pt100y, 10, 10)
            PenArrow.Width = 1
            gfxGraph.DrawLine(PenArrow, ptx + 5, pty + 5, pt100x + 5, pt100y + 5)
            PenArrow.CustomEndCap = arrowcap
            ' (a/2+b)/3*2 equals a/3 + 2b/3, so this short segment stops two thirds of the way
            ' along and puts an arrowhead mid-edge. For example, a=175 and b=275 give about 241.7.
            ' Every later edge repeats this pattern.
            gfxGraph.DrawLine(PenArrow, ptx + 5, pty + 5, (ptx / 2 + pt100x) / 3 * 2 + 5, (pty / 2 + pt100y) / 3 * 2 + 5)

            ' Lime square at the pr2 position and 100% height. The line after it continues
            ' horizontally to the axis end at x=310.
            ptxbv = 2 * startx + 200 - 5
            ptybv = starty + 10 - 5
            PenArrow.EndCap = Drawing.Drawing2D.LineCap.Custom
            gfxGraph.DrawLine(PenArrow, ptxbv + 5, ptybv + 5, startx + size_X + 20, ptybv + 5)
            gfxGraph.FillRectangle(New SolidBrush(Color.Lime), ptxbv, ptybv, 10, 10)
            gfxGraph.DrawRectangle(New Pen(Color.Black), ptxbv, ptybv, 10, 10)
            gfxGraph.DrawLine(PenArrow, pt100x + 5, pt100y + 5, ptxbv + 5, ptybv + 5)
            PenArrow.CustomEndCap = arrowcap

            gfxGraph.DrawLine(PenArrow, pt100x + 5, pt100y + 5, (pt100x / 2 + ptxbv) / 3 * 2 + 5, (pt100y / 2 + ptybv) / 3 * 2 + 5)

            'draw line to block valve 1
            If pS2 < pr2 Then      'limited to pres2
                ptxrv = CSng(2 * startx + 200 * ((pS2 - pS1) / (pr2 - pS1)) - 5)
            Else
                ptxrv = 2 * startx + 200 - 5
            End If
            ptyrv = starty + 10 - 5
            PenArrow.EndCap = Drawing.Drawing2D.LineCap.Custom
            gfxGraph.FillRectangle(New SolidBrush(Color.Blue), ptxrv, ptyrv, 10, 10)
            gfxGraph.DrawRectangle(New Pen(Color.Black), ptxrv, ptyrv, 10, 10)
            gfxGraph.DrawLine(PenArrow, ptxbv + 5, ptybv + 5, ptxrv + 5, ptyrv + 5)
            PenArrow.CustomEndCap = arrowcap
            gfxGraph.DrawLine(PenArrow, ptxbv + 5, ptybv + 5, (ptxbv / 2 + ptxrv) / 3 * 2 + 5, (ptybv / 2 + ptyrv) / 3 * 2 + 5)

            'draw line to safety valve
            ptxsv = 2 * startx - 5
            ptysv = CSng(size_Y + starty - y2 * 2.4 - 5)
            PenArrow.EndCap = Drawing.Drawing2D.LineCap.Custom
            gfxGraph.FillRectangle(New SolidBrush(Color.Cyan), ptxsv, ptysv, 10, 10)
            gfxGraph.DrawRectangle(New Pen(Color.Black), ptxsv, ptysv, 10, 10)
            gfxGraph.DrawLine(PenArrow, ptxrv + 5, ptyrv + 5, ptxsv + 5, ptysv + 5)
            PenArrow.CustomEndCap = arrowcap
            gfxGraph.DrawLine(PenArrow, ptxrv + 5, ptyrv + 5, (ptxrv / 2 + ptxsv) / 3 * 2 + 5, (ptyrv / 2 + ptysv) / 3 * 2 + 5)

            'draw line from safety to 0%
            ptxcp = ptxsv
            ptycp = size_Y + starty - 5
            PenArrow.EndCap = Drawing.Drawing2D.LineCap.Custom
            gfxGraph.FillRectangle(New SolidBrush(Color.White), ptxcp, ptycp, 10, 10)
            gfxGraph.DrawRectangle(New Pen(Color.Black), ptxcp, ptycp, 10, 10)
            gfxGraph.DrawLine(PenArrow, ptxsv + 5, ptysv + 5, ptxcp + 5, ptycp + 5)
            PenArrow.CustomEndCap = arrowcap
            gfxGraph.DrawLine(PenArrow, ptxsv + 5, ptysv + 5, (ptxsv / 2 + ptxcp) / 3 * 2 + 5, (ptysv / 2 + ptycp) / 3 * 2 + 5)
        Else
            ' Without a usable span, this draws a step: up from (80,290) to (80,80), then across
            ' to x=290.
            gfxGraph.DrawLine(PenArrow, 2 * CShort(startx), CShort(starty + size_Y), 2 * CShort(startx), 2 * CShort(starty))
            gfxGraph.DrawLine(PenArrow, 2 * CShort(startx), 2 * CShort(starty), CShort(startx + size_X), 2 * CShort(starty))
        End If

        If pr2 - pS1 > 0.00001 Then
            'draw "x" red dot for current position
            pos_a.X = CInt(2 * startx + 200 * (x - pS1) / (pr2 - pS1) - 5)
            If pos_a.X > size_X + startx Then
                pos_a.X = CInt(size_X + startx)
            Else
                pos_a.X = CShort(pos_a.X)
            End If
        Else
            ' With no pressure span, the dot's x depends only on z: 99.999% or more puts it at the
            ' axis end (290), and anything else puts it at the origin (40).
            If z >= 99.999 Then
                pos_a.X = CInt(startx + size_X)
            ElseIf z < 0.001 Then
                pos_a.X = CInt(startx)
            Else
                pos_a.X = CInt(startx)
            End If
        End If

        ' This second clamp runs for both branches. Any x above 275 becomes 40+20+250-5 = 305, so
        ' both the 290 from the first clamp and the z>=99.999 case end at 305.
        If pos_a.X < startx Then
            pos_a.X = CInt(startx)
        ElseIf pos_a.X > 2 * startx + 200 - 5 Then
            pos_a.X = CInt(startx + 20 + size_X - 5)
        End If

        ' The height uses the same 2.4 px/% scale, kept between 45 and 285. For example, z=50
        ' gives 290-120-5 = 165.
        pos_a.Y = CInt(size_Y + starty - 2.4 * z - 5)
        If pos_a.Y < starty + 5 Then
            pos_a.Y = CInt(starty + 5)
        ElseIf pos_a.Y > size_Y + starty - 5 Then
            pos_a.Y = CInt(size_Y + starty - 5)
        End If

        gfxGraph.FillEllipse(New SolidBrush(Color.Red), pos_a.X, pos_a.Y, 10, 10)

        pctGraph.Image = objGraph
        pctGraph.Refresh()


    End Sub

    ''' <summary>
    ''' Legend squares have side lblpres1.Height-6 and are stacked 1.5*(Height-1) apart. pos_y is
    ''' passed as the rectangle's x (fixed at 4) and pos_x as its y. For example, Height=20 gives
    ''' side 14 and a 28.5 step; with CInt rounding half to even, the tops fall at 0, 28, 56, 84,
    ''' 112, 140 and 168.
    ''' </summary>
    Private Sub DrawDots()

        Dim objDots As System.Drawing.Image
        objDots = New Bitmap(PctBoxDots.Width, PctBoxDots.Height)
        Dim gfxDots As Graphics = Graphics.FromImage(objDots)
        Dim side As Integer = lblpres1.Height - 6
        Dim diff As Integer = lblpres1.Height - 1
        Dim pos_x As Integer = 0
        Dim pos_y As Integer = 4

        'Draw squares represented in (x;y;width;height)

        gfxDots.FillRectangle(New SolidBrush(Color.Yellow), New Rectangle(pos_y, pos_x, side, side))
        gfxDots.DrawRectangle(New Pen(Color.Black), New Rectangle(pos_y, pos_x, side, side))
        pos_x = CInt(pos_x + diff * 1.5)

        gfxDots.FillRectangle(New SolidBrush(Color.Lime), New Rectangle(pos_y, pos_x, side, side))
        gfxDots.DrawRectangle(New Pen(Color.Black), New Rectangle(pos_y, pos_x, side, side))
        pos_x = CInt(pos_x + diff * 1.5)

        gfxDots.FillRectangle(New SolidBrush(Color.White), New Rectangle(pos_y, pos_x, side, side))
        gfxDots.DrawRectangle(New Pen(Color.Black), New Rectangle(pos_y, pos_x, side, side))
        pos_x = CInt(pos_x + diff * 1.5)

        gfxDots.FillRectangle(New SolidBrush(Color.Blue), New Rectangle(pos_y, pos_x, side, side))
        gfxDots.DrawRectangle(New Pen(Color.Black), New Rectangle(pos_y, pos_x, side, side))
        pos_x = CInt(pos_x + diff * 1.5)

        ' This check ignores case. The slot position is advanced even when no square is drawn, so
        ' the squares after it stay at the same height for every type.
        If Me.ControlContext.TypeName.ToString.ToUpper.Equals("PSV2") Then
            gfxDots.FillRectangle(New SolidBrush(Color.Magenta), New Rectangle(pos_y, pos_x, side, side))
            gfxDots.DrawRectangle(New Pen(Color.Black), New Rectangle(pos_y, pos_x, side, side))
        End If

        pos_x = CInt(pos_x + diff * 1.5)
        gfxDots.FillRectangle(New SolidBrush(Color.Magenta), New Rectangle(pos_y, pos_x, side, side))
        gfxDots.DrawRectangle(New Pen(Color.Black), New Rectangle(pos_y, pos_x, side, side))

        pos_x = CInt(pos_x + diff * 1.5)
        gfxDots.FillRectangle(New SolidBrush(Color.Cyan), New Rectangle(pos_y, pos_x, side, side))
        gfxDots.DrawRectangle(New Pen(Color.Black), New Rectangle(pos_y, pos_x, side, side))

        PctBoxDots.Image = objDots
        PctBoxDots.Refresh()

    End Sub

    ''' <summary>
    ''' Expected file layout: a description line (ignored), the title, the point count, then two
    ''' lines per point, first the grid's column 1 value and then its column 2 value.
    ''' </summary>
    Private Sub cmdLoad_Click() Handles cmdLoad.Click

        Dim opendlg As New OpenFileDialog
        Dim DatFile As System.IO.StreamReader = Nothing

        With opendlg
            .Title = "Load User Characteristics"
            .Filter = "Data File (*.dat;*.txt)|*.dat;*.txt"
            .DefaultExt = "dat"
            .Multiselect = False
            If .ShowDialog() = DialogResult.OK Then
                If System.IO.File.Exists(.FileName) Then
                    DatFile = New System.IO.StreamReader(.FileName)
                    txtFileName.Text = .SafeFileName
                    Try

                        Dim maxpt As Integer
                        Dim i As Integer = 0
                        DatFile.ReadLine()   'Read description
                        Me.ControlContext.CharTitle.Value = DatFile.ReadLine
                        txtCharTitle.Text = Me.ControlContext.CharTitle.Value
                        txtNumPoints.Text = DatFile.ReadLine
                        ' The count must parse as an integer, otherwise the Catch below ends the
                        ' load.
                        maxpt = CInt(txtNumPoints.Text)
                        Me.ControlContext.Val.npts.Value = txtNumPoints.Text
                        ' init_usertab runs after npts is stored and before any rows are filled.
                        init_usertab()
                        With UltraGrid_Grdusrtab
                            ' Grid rows are addressed from index 1 up to the count read from the
                            ' file.
                            For i = 1 To maxpt
                                .Rows(i).Cells(1).Value = DatFile.ReadLine()
                                .Rows(i).Cells(2).Value = DatFile.ReadLine()
                            Next
                            'and also fill back the "Context" (same as for data table)
                            For i = 1 To Me.ControlContext.Val.npts.Value
                                Me.ControlContext.Val.posx(i).Value = .Rows(i).Cells(1).Value
                                Me.ControlContext.Val.cval(i).Value = .Rows(i).Cells(2).Value
                            Next
                        End With

                    Catch Ex As Exception

                    Finally
                        ' The reader is closed whether or not loading succeeded.
                        DatFile.Close()
                    End Try
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the same layout that cmdLoad_Click reads. The loop count comes from Val.npts, while
    ''' the count line written to the file comes from txtNumPoints.
    ''' </summary>
    Private Sub cmdsave_Click() Handles cmdsave.Click

        Dim savedlg As New SaveFileDialog
        Dim SaveFile As String
        Dim DatFile As System.IO.StreamWriter = Nothing
        Dim index As Integer

        Dim npt As Short = Me.ControlContext.Val.npts.Value

        With savedlg
            .DefaultExt = "dat"
            .Filter = "Data File (*.dat;*.txt)|*.dat;*.txt"
            ' The dialog suggests the name of the file last loaded.
            .FileName = txtFileName.Text

            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                SaveFile = .FileName.ToString
                DatFile = System.IO.File.CreateText(SaveFile)
                ' Loading skips this first line, so its text is never read back.
                DatFile.WriteLine("RST valve characterisics data file")
                DatFile.WriteLine(Me.ControlContext.CharTitle.Value)
                DatFile.WriteLine(txtNumPoints.Text)
                For index = 1 To npt
                    With UltraGrid_Grdusrtab
                        DatFile.WriteLine(.Rows(index).Cells(1).Value)
                        DatFile.WriteLine(.Rows(index).Cells(2).Value)
                    End With
                Next index

                DatFile.Close()

            End If
        End With

    End Sub

    ''' <summary>
    ''' Double-clicking the form re-runs Init_Form.
    ''' </summary>
    Private Sub FrmMain_DblClick() Handles FrmMain.DoubleClick
        Init_Form()
    End Sub

    ''' <summary>
    ''' Clicking the graph redraws it from the current context values.
    ''' </summary>
    Private Sub pctGraph_Click() Handles pctGraph.Click
        Call Graph_update()
    End Sub


End Class

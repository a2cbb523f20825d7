' Draws the valve characteristic graph for the PSVConf control and keeps its text boxes in step
' with ControlContext values. GraphChar_update renders the title, the axes, a dotted diagonal, the
' selected curve and the red current-position dot to a bitmap. For built-in characteristics,
' calc_vpos supplies the curve's y values. For "UsrTab", the curve is drawn from
' ControlContext.Val posx/cval points instead. Key and focus handlers pass each entry to Utils for
' checking before it is stored, and changes to the point count also call init_usertab.
Imports System.Math
Partial Public Class PSVConf
	Inherits DynamicsShared.UserControlBase

    ''' <summary>
    ''' Redraws the whole graph from scratch on a new bitmap sized to pctGraphChar, then swaps it
    ''' into the picture box. The plot area is a 250 by 250 square whose 0,0 corner sits 40 pixels
    ''' in, so percent p maps to x = 40 + p*2.5 and y = 290 - p*2.5.
    ''' </summary>
    Private Sub GraphChar_update()
        Dim bm As New System.Drawing.Bitmap(pctGraphChar.Width, pctGraphChar.Height)
        Dim gp As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bm)

        Dim strch As String = ""
        Dim charh As Double = 250 'height of graph pic area
        Dim charw As Double = 250 'width of graph pic area
        Dim orgx As Double = 40 'x position of plot 0,0
        Dim orgy As Double = 40 'y position of plot 0,0
        Dim xyorigin As PointF = Nothing
        Dim xypt2 As PointF = Nothing
        Dim nint As Integer = 100
        Dim CurrentPen As New System.Drawing.Pen(System.Drawing.Color.Black, 3)

        Dim cptsize As Integer = 10
        ' Dot diameter 10 gives a radius of 5, used to centre each filled ellipse on its point.
        Dim cptrad As Integer = cptsize / 2 'point radius


        'draw the title on the graph
        strch = "Valve Characteristics - " & cbovalchar.Text
        ' This exact-case match on "UsrTab" chooses the title suffix and the drawing branch below,
        ' while calc_vpos lowercases its text before matching.
        If cbovalchar.Text = "UsrTab" Then
            strch = strch + " (" + ControlContext.CharTitle.Value + ")"
        End If
        ' Centres the title roughly: 250/2 - 40 puts it at x = 85.
        xyorigin.X = charw / 2 - orgx
        xyorigin.Y = 2
        gp.DrawString(strch, New System.Drawing.Font(FontName, FontSize - 1, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), New System.Drawing.SolidBrush(System.Drawing.Color.Black), xyorigin.X, xyorigin.Y)

        strch = "(red dot shows current position)"
        xyorigin.X = charw / 2 - orgx
        xyorigin.Y = 14
        gp.DrawString(strch, New System.Drawing.Font(FontName, FontSize - 1, System.Drawing.FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), xyorigin.X, xyorigin.Y)

        'draw the axes
        xyorigin.X = orgx
        ' Vertical axis runs from (40,290) up to (40,40), with the arrowhead at the top end.
        xyorigin.Y = orgy + charh
        xypt2.X = xyorigin.X
        xypt2.Y = orgy
        CurrentPen.EndCap = Drawing2D.LineCap.ArrowAnchor
        gp.DrawLine(CurrentPen, xyorigin.X, xyorigin.Y, xypt2.X, xypt2.Y)
        xyorigin.X = orgx / 2 - 10
        xyorigin.Y = orgy / 2 + 5
        strch = "Max Flow %"

        gp.DrawString(strch, New System.Drawing.Font(FontName, FontSize, System.Drawing.FontStyle.Bold), New System.Drawing.SolidBrush(System.Drawing.Color.Black), xyorigin.X, xyorigin.Y)


        xyorigin.X = orgx
        ' The horizontal axis uses charw for its y offset, which works here because charw equals
        ' charh.
        xyorigin.Y = orgy + charw
        xypt2.X = orgx + charw + 5
        xypt2.Y = xyorigin.Y
        CurrentPen.EndCap = Drawing2D.LineCap.ArrowAnchor
        gp.DrawLine(CurrentPen, xyorigin.X, xyorigin.Y, xypt2.X, xypt2.Y)
        xyorigin.X = charw
        xyorigin.Y = orgy + charw + orgy / 4
        strch = "Stem Position %"

        gp.DrawString(strch, New System.Drawing.Font(FontName, FontSize, System.Drawing.FontStyle.Bold), New System.Drawing.SolidBrush(System.Drawing.Color.Black), xyorigin.X, xyorigin.Y)

        xyorigin.X = orgx
        xyorigin.Y = orgy + charw
        ' Dotted diagonal from (40,290) to (290,40) is the linear reference, where flow equals
        ' stem position.
        xypt2.X = orgx + charw
        xypt2.Y = orgy
        CurrentPen.EndCap = Drawing2D.LineCap.Custom
        CurrentPen.DashStyle = Drawing2D.DashStyle.Dot
        ' Width 2 and, after the next line, the solid style carry over to every curve segment
        ' drawn below.
        CurrentPen.Width = 2
        gp.DrawLine(CurrentPen, xyorigin.X, xyorigin.Y, xypt2.X, xypt2.Y)


        CurrentPen.DashStyle = Drawing2D.DashStyle.Solid

        Dim i As Integer = 0
        If cbovalchar.Text <> "UsrTab" Then
            For i = 0 To nint - 1
                ' Joins 100 short segments across 0–100 %. For example, with i = 50 the point is x
                ' = 40 + 50*2.5 = 165, and a linear vpos of 50 gives y = 290 - 125 = 165.
                xyorigin.X = orgx + (i * 100) / nint * charw / 100
                xyorigin.Y = orgy + charh - calc_vpos((i * 100) / nint) * charh / 100
                xypt2.X = orgx + ((i + 1) * 100) / nint * charw / 100
                xypt2.Y = orgy + charh - calc_vpos(((i + 1) * 100) / nint) * charh / 100
                gp.DrawLine(CurrentPen, xyorigin.X, xyorigin.Y, xypt2.X, xypt2.Y)
            Next i
        Else
            'draw the user defined characteristic

            For i = 1 To ControlContext.Val.npts.Value
                If i = 1 Then
                    xyorigin.X = orgx + charw 'x 100 = charw
                    xyorigin.X = orgy
                Else
                    xyorigin.X = orgx + ControlContext.Val.posx(i - 1).Value * charw / 100
                    xyorigin.Y = orgy + charh - ControlContext.Val.cval(i - 1).Value * charh / 100
                End If

                ' Each user segment ends at table entry i, so the table is read from index 1
                ' through npts.
                xypt2.X = orgx + ControlContext.Val.posx(i).Value * charw / 100
                xypt2.Y = orgy + charh - ControlContext.Val.cval(i).Value * charh / 100
                gp.DrawLine(CurrentPen, xyorigin.X, xyorigin.Y, xypt2.X, xypt2.Y)

            Next i
            ' Closes the user curve with a segment from the last table point to the 100 %, 100 %
            ' corner at (290,40).
            xyorigin.X = orgx + 100 * charw / 100
            xyorigin.Y = orgy + charh - 100 * charh / 100
            gp.DrawLine(CurrentPen, xypt2.X, xypt2.Y, xyorigin.X, xyorigin.Y)

            xyorigin.X = orgx
            xyorigin.Y = orgy + charw
            xypt2.X = orgx + charw
            xypt2.Y = orgy

            ' Marks every user table point with a gray dot on top of the drawn segments.
            For i = 1 To ControlContext.Val.npts.Value
                xyorigin.X = orgx + ControlContext.Val.posx(i).Value * charw / 100
                xyorigin.Y = orgy + charh - ControlContext.Val.cval(i).Value * charh / 100
                gp.FillEllipse(New System.Drawing.SolidBrush(System.Drawing.Color.Gray), xyorigin.X - cptrad, xyorigin.Y - cptrad, cptsize, cptsize)
            Next i
        End If

        'draw the current point
        xyorigin.X = orgx + ControlContext.pos.Value * charw / 100
        ' The red dot is placed from ControlContext.pos and vpos, read directly as percentages on
        ' the same scale as the curve.
        xyorigin.Y = orgy + charh - ControlContext.vpos.Value * charh / 100
        gp.FillEllipse(New System.Drawing.SolidBrush(System.Drawing.Color.Red), xyorigin.X - cptrad, xyorigin.Y - cptrad, cptsize, cptsize)
        pctGraphChar.Image = bm
        ' Refresh forces an immediate repaint, so the new image shows without waiting for the next
        ' paint cycle.
        pctGraphChar.Refresh()
    End Sub

    ''' <summary>
    ''' Clicking the picture redraws it, which picks up any values changed since the last draw.
    ''' </summary>
    Private Sub pctGraphChar_Click() Handles pctGraphChar.Click
        GraphChar_update()
    End Sub

    ''' <summary>
    ''' Maps stem position percent to flow percent for the characteristic named in cbovalchar,
    ''' matched case-insensitively, and falls back to linear for unknown names. Each nonlinear
    ''' formula gives 0 at pos 0 and 100 at pos 100. For example, quick-opening gives
    ''' 10*100/sqrt(1+99) = 100, hyperbolic gives 10/sqrt(0.01) = 100, and equal-percentage gives
    ''' 100/sqrt(2-1) = 100. At mid-travel the shapes differ: parabolic(50) = 25, and
    ''' square-root(25) = 50.
    ''' </summary>
    Private Function calc_vpos(ByRef pos As Double) As Double
        'calculate the relationship between vpos and pos based on valve characteristic
        'note relationship is based on values defined here in PSVConf.pos, NOT pct based vpos (0-100) or pos (0-15000)
        '12/18/08 updated vchar definitions to match psv.f
        Select Case LCase(cbovalchar.Text)
            Case "linear"            'Segun ISA 75.11-01 2.2.1.1
                calc_vpos = pos
            Case "parabolic"         'Segun ISA 75.11-01 2.2.1.2
                calc_vpos = 0.01 * pos * pos
            Case "hyperbolic"        'Segun ISA 75.11-01 2.2.1.3
                calc_vpos = 0.1 * pos / Math.Sqrt(1 - 0.000099 * pos * pos)
            Case "square-root"       'Segun ISA 75.11-01 2.2.1.4
                calc_vpos = 10 * Math.Sqrt(pos)
            Case "quick-opening"     'Segun ISA 75.11-01 2.2.1.5
                calc_vpos = 10 * pos / Math.Sqrt(1 + 0.0099 * pos * pos)
            Case "equal-percentage"  'Segun ISA 75.11-01 2.2.1.6
                calc_vpos = 0.01 * pos * pos / Math.Sqrt(2 - 0.00000001 * pos ^ 4)
            Case Else
                calc_vpos = pos
        End Select

    End Function

    ''' <summary>
    ''' Pushes every keystroke straight into ControlContext without any checking.
    ''' </summary>
    Private Sub TxtFileName_Change() Handles txtFileName.TextChanged
        ControlContext.FileName.Value = txtFileName.Text
    End Sub

    ''' <summary>
    ''' CharTitle feeds the graph title suffix when "UsrTab" is selected.
    ''' </summary>
    Private Sub TxtCharTitle_Change() Handles txtCharTitle.TextChanged
        ControlContext.CharTitle.Value = txtCharTitle.Text
    End Sub

    Private Sub txtNumPoints_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumPoints.KeyPress
        ' Lets Utils filter the key against Val.npts, then rebuilds the user table on every
        ' keypress.
        Utils.Intbox_key(txtNumPoints, ControlContext.Resolve("Val.npts"), e)
        init_usertab()
    End Sub

    Private Sub txtNumPoints_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumPoints.LostFocus
        ' On leaving the box, the count is checked and stored, and the table is rebuilt again.
        Utils.Intbox_CheckandSet(txtNumPoints, ControlContext.Resolve("Val.npts"))
        init_usertab()
    End Sub

    Private Sub txtalpha1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtalpha1.KeyPress
        ' The same text box edits CD in single-phase mode and alpha_l otherwise, so single_phase
        ' decides which value a keystroke changes.
        If single_phase Then
            Utils.Numbox_key(txtalpha1, ControlContext.Resolve("CD"), e, "CurrentUnits")
        Else
            Utils.Numbox_key(txtalpha1, ControlContext.Resolve("alpha_l"), e, "CurrentUnits")
        End If
    End Sub

    Private Sub txtalpha1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtalpha1.LostFocus
        If single_phase Then
            Utils.Numbox_CheckandSet(txtalpha1, ControlContext.Resolve("CD"), "CurrentUnits")
        Else
            Utils.Numbox_CheckandSet(txtalpha1, ControlContext.Resolve("alpha_l"), "CurrentUnits")
        End If
    End Sub

    Private Sub txtalpha2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtalpha2.KeyPress
        Utils.Numbox_key(txtalpha2, ControlContext.Resolve("alpha_v"), e, "CurrentUnits")
    End Sub

    Private Sub txtalpha2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtalpha2.LostFocus
        Utils.Numbox_CheckandSet(txtalpha2, ControlContext.Resolve("alpha_v"), "CurrentUnits")
    End Sub

    Private Sub txtdiam_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdiam.KeyPress
        ' Diameter entries are interpreted in the unit chosen in the neighbouring combo box, while
        ' the alpha entries use "CurrentUnits".
        Utils.Numbox_key(txtdiam, ControlContext.Resolve("d0"), e, cbodiamuom.Text)
    End Sub

    Private Sub txtdiam_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdiam.LostFocus
        Utils.Numbox_CheckandSet(txtdiam, ControlContext.Resolve("d0"), cbodiamuom.Text)
    End Sub

    Private Sub txtdiamin_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdiamin.KeyPress
        Utils.Numbox_key(txtdiamin, ControlContext.Resolve("di"), e, cbodiaminuom.Text)
    End Sub

    Private Sub txtdiamin_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdiamin.LostFocus
        ' Same check-and-store path as d0, applied to di with its own unit combo.
        Utils.Numbox_CheckandSet(txtdiamin, ControlContext.Resolve("di"), cbodiaminuom.Text)
    End Sub

End Class

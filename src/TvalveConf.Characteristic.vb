' Manages the valve's flow characteristic: it loads and saves a user table of stem-position/flow
' pairs, checks that table, and draws the selected curve with the current operating point. Loading
' fills the grid UltraGrid_Grdusrtab from a text file and copies the pairs into ControlContext.Val
' posx/cval. Saving writes the grid back out in the same layout. The check handler switches
' between the table frame (Frame3) and the picture box pctGraphChar. The drawing takes curve
' points from calc_vpos for named curves, or from the posx/cval arrays when "UsrTab" is selected;
' the flags dontdoit and warned carry state between calls.
Imports FenneVo.GeneralCode
Imports DynamicsShared
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing
Partial Public Class TvalveConf
    Inherits DynamicsShared.UserControlBase

#Region "Line Characteristics"

    ''' <summary>
    ''' Reads a file with one skipped header line, then the title, then the point count, then two
    ''' lines per point (stem position, then value), and shows the title and count in the text
    ''' boxes.
    ''' </summary>
    Private Sub cmdLoad_Click() Handles cmdLoad.Click
        Dim openfiledialog1 As New OpenFileDialog()
        Dim sr As StreamReader = Nothing
        openfiledialog1.Title = "Load User Characteristics"
        openfiledialog1.Filter = "Data File (*.dat;*.txt)|*.dat;*.txt"
        openfiledialog1.DefaultExt = "dat"
        openfiledialog1.Multiselect = False
        If openfiledialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If File.Exists(openfiledialog1.FileName) Then
                sr = New StreamReader(openfiledialog1.FileName)
                txtFileName.Text = openfiledialog1.SafeFileName
                Try
                    Dim i, nrows As Integer
                    i = 0
                    ' The first line is discarded because it is the fixed header that
                    ' cmdsave_Click writes.
                    sr.ReadLine()
                    Me.ControlContext.CharTitle.Value = sr.ReadLine
                    txtCharTitle.Text = Me.ControlContext.CharTitle.Value
                    txtNumPoints.Text = sr.ReadLine

                    ' A non-numeric count or a short file throws inside the Try; the empty Catch
                    ' drops the error, so the grid and context keep whatever was written before
                    ' the failure, and execution continues to sr.Close.
                    nrows = CInt(txtNumPoints.Text)
                    ' npts is stored before init_usertab runs, and rows are then filled from index
                    ' 1 up to nrows.
                    Me.ControlContext.Val.npts.value = txtNumPoints.Text
                    init_usertab()
                    With Me.UltraGrid_Grdusrtab
                        For i = 1 To nrows
                            .Rows(i).Cells(1).Value = sr.ReadLine
                            .Rows(i).Cells(2).Value = sr.ReadLine
                        Next i
                        ' These loops copy the grid rows into the context arrays, which the UsrTab
                        ' branch of GraphChar_update reads when drawing.
                        For i = 1 To Me.ControlContext.Val.npts.value
                            Me.ControlContext.Val.posx(i).Value = .Rows(i).Cells(1).Value
                            Me.ControlContext.Val.cval(i).Value = .Rows(i).Cells(2).Value
                        Next i
                    End With
                Catch ex As Exception
                End Try
                sr.Close()

            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the same layout that cmdLoad_Click reads: a header line, the title, the count, then
    ''' position and value lines for rows 1 to npts.
    ''' </summary>
    Private Sub cmdsave_Click() Handles cmdsave.Click
        Dim savefiledialog1 As New SaveFileDialog()
        Dim ncrows As Int16
        Dim i As Integer

        ncrows = Me.ControlContext.Val.npts.value

        savefiledialog1.DefaultExt = "dat"
        savefiledialog1.Filter = "Data File (*.dat;*.txt)|*.dat;*.txt"
        ' The name of the last loaded file is offered as the default save name.
        savefiledialog1.FileName = txtFileName.Text

        If savefiledialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim myfile As String
            myfile = savefiledialog1.FileName.ToString
            Dim sw As StreamWriter = Nothing
            sw = File.CreateText(myfile)
            sw.WriteLine("RST valve characterisics data file")
            sw.WriteLine(Me.ControlContext.CharTitle.Value)
            sw.WriteLine(txtNumPoints.Text)
            With Me.UltraGrid_Grdusrtab
                For i = 1 To ncrows
                    sw.WriteLine(.Rows(i).Cells(1).Value)
                    sw.WriteLine(.Rows(i).Cells(2).Value)
                Next i
            End With
            sw.Close()
        End If
    End Sub
#End Region

#Region "Graphic"
    Private Sub FrmMain_DblClick() Handles FrmMain.DoubleClick
        ' Launch Main Config Form on double click 
        Init_Form()
    End Sub
    ''' <summary>
    ''' Renders the chart into a new bitmap the size of pctGraphChar, then makes that bitmap the
    ''' picture box image.
    ''' </summary>
    Private Sub GraphChar_update()
        Dim bm As Bitmap
        Dim gr As System.Drawing.Graphics
        Dim Chartext As String = ""

        bm = New Bitmap(Me.pctGraphChar.Width, Me.pctGraphChar.Height)
        gr = System.Drawing.Graphics.FromImage(bm)

        ' A percentage p maps to x = xo + p*wp/100 and y = yo + hp - p*hp/100, so y grows
        ' downward. For example, 50% gives x = 40 + 125 = 165 and y = 290 - 125 = 165, and 100%
        ' maps to y = 40.
        Dim hp As Double = 250 '250 the drawing height
        Dim wp As Double = 250 '250 the drawing width 
        ' -----------
        Dim xo As Double = 40
        Dim yo As Double = 40
        ' -----------
        Dim pt_start As New System.Drawing.PointF
        Dim pt_end As New System.Drawing.PointF
        Dim i, n As Integer

        n = 100 ' default number of line segments
        Dim mypen As New System.Drawing.Pen(Color.Black, 3)
        ' Create the dot diameter
        Dim DotSize As Integer = 10
        Dim DotOffset As Integer = CInt(DotSize / 2)

        ' Print the characteristics
        Chartext = "Valve Characteristics - " & cbovalchar.Text
        ' For a user table, the title loaded from the file is appended to the chart heading.
        If cbovalchar.Text = "UsrTab" Then Chartext = Chartext + " (" + Me.ControlContext.CharTitle.Value + ")"
        pt_start.X = (wp / 2) - xo
        pt_start.Y = 0
        gr.DrawString(Chartext, New System.Drawing.Font(PSVConf.FontName, PSVConf.FontSize - 1, FontStyle.Bold Or FontStyle.Underline), New System.Drawing.SolidBrush(System.Drawing.Color.Black), pt_start.X, pt_start.Y)

        Chartext = "(red dot shows current position)"
        pt_start.X = (wp / 2) - xo
        pt_start.Y = 12
        gr.DrawString(Chartext, New System.Drawing.Font(PSVConf.FontName, PSVConf.FontSize - 1, FontStyle.Regular), New System.Drawing.SolidBrush(System.Drawing.Color.Black), pt_start.X, pt_start.Y)

        'Create the Y qxis
        pt_start.X = xo - 2
        ' The axis is drawn from the bottom up, so the ArrowAnchor end cap lands at the top.
        pt_start.Y = yo + hp
        pt_end.X = pt_start.X
        pt_end.Y = yo
        mypen.EndCap = LineCap.ArrowAnchor
        gr.DrawLine(mypen, pt_start.X, pt_start.Y, pt_end.X, pt_end.Y)

        'Print Y qxis title
        pt_start.X = xo / 2
        pt_start.Y = yo / 2 + 3
        Chartext = "Max Flow %"
        gr.DrawString(Chartext, New System.Drawing.Font(PSVConf.FontName, PSVConf.FontSize, FontStyle.Bold), New System.Drawing.SolidBrush(System.Drawing.Color.Black), pt_start.X, pt_start.Y)

        'Create the X qxis
        pt_start.X = xo
        pt_start.Y = yo + wp
        ' The X axis runs 5 pixels past the plot width, so its arrowhead clears the 100% mark.
        pt_end.X = xo + wp + 5
        pt_end.Y = pt_start.Y
        mypen.EndCap = LineCap.ArrowAnchor
        gr.DrawLine(mypen, pt_start.X, pt_start.Y, pt_end.X, pt_end.Y)

        'Print X qxis title
        pt_start.X = wp
        pt_start.Y = yo + wp + yo / 4
        Chartext = "Stem Position %"
        gr.DrawString(Chartext, New System.Drawing.Font(PSVConf.FontName, PSVConf.FontSize, FontStyle.Bold), New System.Drawing.SolidBrush(System.Drawing.Color.Black), pt_start.X, pt_start.Y)

        'Now Draw the characteristics
        pt_start.X = xo
        ' A dotted diagonal from (0,0) to (100,100) shows the linear reference; the pen is then
        ' set back to solid for the curve.
        pt_start.Y = yo + wp
        pt_end.X = xo + wp
        pt_end.Y = yo
        mypen.EndCap = LineCap.Custom
        mypen.DashStyle = DashStyle.Dot
        mypen.Width = 2
        gr.DrawLine(mypen, pt_start.X, pt_start.Y, pt_end.X, pt_end.Y)
        mypen.DashStyle = DashStyle.Solid

        i = 0
        ' Named curves are drawn as 100 straight segments. Since n = 100, i*100/n is just i
        ' percent; for example, i = 10 on "parabolic" gives calc_vpos(10) = 1, so y = 290 - 2.5 =
        ' 287.5.
        If cbovalchar.Text <> "UsrTab" Then
            ' Standard characteristics
            For i = 0 To n - 1
                pt_start.X = xo + i * 100 / n * wp / 100
                pt_start.Y = yo + hp - calc_vpos(i * 100 / n) * hp / 100
                pt_end.X = xo + (i + 1) * 100 / n * wp / 100
                pt_end.Y = yo + hp - calc_vpos((i + 1) * 100 / n) * hp / 100
                gr.DrawLine(mypen, pt_start.X, pt_start.Y, pt_end.X, pt_end.Y)
            Next i
        Else
            For i = 1 To Me.ControlContext.Val.npts.value
                If i = 1 Then
                    pt_start.X = xo + wp
                    pt_start.X = yo
                Else
                    pt_start.X = xo + Me.ControlContext.Val.posx(i - 1).Value * wp / 100
                    pt_start.Y = yo + hp - Me.ControlContext.Val.cval(i - 1).Value * hp / 100
                End If

                ' Each segment ends at user point i and starts from point i-1.
                pt_end.X = xo + Me.ControlContext.Val.posx(i).Value * wp / 100
                pt_end.Y = yo + hp - Me.ControlContext.Val.cval(i).Value * hp / 100
                gr.DrawLine(mypen, pt_start.X, pt_start.Y, pt_end.X, pt_end.Y)
            Next i
            ' Draw last point to 100,100
            pt_start.X = xo + 100 * wp / 100
            pt_start.Y = yo + hp - 100 * hp / 100
            gr.DrawLine(mypen, pt_end.X, pt_end.Y, pt_start.X, pt_start.Y)

            ' Draw the user points
            pt_start.X = xo
            pt_start.Y = yo + wp
            pt_end.X = xo + wp
            pt_end.Y = yo
            ' A gray 10-pixel dot marks each user point; DotOffset of 5 centres the dot on the
            ' point.
            For i = 1 To Me.ControlContext.Val.npts.value
                pt_start.X = xo + Me.ControlContext.Val.posx(i).Value * wp / 100
                pt_start.Y = yo + hp - Me.ControlContext.Val.cval(i).Value * hp / 100
                gr.FillEllipse(New System.Drawing.SolidBrush(System.Drawing.Color.Gray), pt_start.X - DotOffset, pt_start.Y - DotOffset, DotSize, DotSize)
            Next i

        End If
        ' Draw the current valve position
        pt_start.X = xo + Me.ControlContext.pos.Value * wp / 100
        ' pos is the stem percentage and vpos is the flow percentage; together they place the red
        ' dot in the same coordinates as the curve.
        pt_start.Y = yo + hp - Me.ControlContext.vpos.Value * hp / 100
        gr.FillEllipse(New System.Drawing.SolidBrush(System.Drawing.Color.Red), pt_start.X - DotOffset, pt_start.Y - DotOffset, DotSize, DotSize)

        Me.pctGraphChar.Image = bm
        Me.pctGraphChar.Refresh()

    End Sub
    ''' <summary>
    ''' Hides the graph and shows Frame3, which holds the table for editing.
    ''' </summary>
    Private Sub cmdUConf_Click() Handles cmdUConf.Click
        Me.cmdUConf.Visible = False
        Me.pctGraphChar.Visible = False
        Me.Frame3.Visible = True
    End Sub
    ''' <summary>
    ''' Checks the grid before showing the graph. Both columns must not decrease from row to row,
    ''' and the endpoints draw a one-time warning if they are not 0,0 and 100,100.
    ''' </summary>
    Private Sub CmdUDiag_Click() Handles cmdUDiag.Click
        Dim chrOK As Boolean
        Dim i As Short
        ' While dontdoit is set, the handler skips all checks and jumps straight to showing the
        ' graph.
        If (dontdoit) Then GoTo showlbl
        chrOK = True
        With Me.UltraGrid_Grdusrtab
            If .Rows.Count >= 2 Then

                ' Rows 1 to Count-1 are compared in pairs. For example, positions 0, 50, 40 fail,
                ' because 50 > 40.
                For i = 1 To .Rows.Count - 2
                    If Val(.Rows(i).Cells(1).Value) > Val(.Rows(i + 1).Cells(1).Value) Or Val(.Rows(i).Cells(2).Value) > Val(.Rows(i + 1).Cells(2).Value) Then

                        chrOK = False
                    End If
                Next i
                ' warned makes this endpoint warning appear at most once; it does not block
                ' drawing.
                If warned = False And (Val(.Rows(1).Cells(1).Value) <> 0 Or Val(.Rows(1).Cells(2).Value) <> 0 _
                    Or Val(.Rows(.Rows.Count - 1).Cells(1).Value) <> 100 _
                    Or Val(.Rows(.Rows.Count - 1).Cells(2).Value) <> 100) Then
                    ' dontdoit stays True while the message box is open, so a re-entry into this
                    ' handler during that time goes to showlbl without checking again.
                    dontdoit = True
                    VBUtils_class.ADMsgBox("Warning, should start with 0,0 and end with 100,100", vbExclamation, Nothing)
                    warned = True
                    dontdoit = False

                End If


            End If
        End With
        ' An invalid table returns the view to the edit frame, and the graph is not redrawn.
        If chrOK = False Then
            dontdoit = True
            VBUtils_class.ADMsgBox("Values are not valid, please correct them", vbExclamation, Nothing)
            dontdoit = False
            cmdUConf_Click()
            Exit Sub
        End If
' Swaps back to the graph view and redraws it.
showlbl:
        Me.cmdUConf.Visible = True
        pctGraphChar.Visible = True
        Me.Frame3.Visible = False
        GraphChar_update()
    End Sub
    Private Sub lblrunstat_Click() Handles lblrunstat.Click
        Update_values()
    End Sub
    Private Sub pctGraphChar_Click() Handles pctGraphChar.Click
        GraphChar_update()
    End Sub


    ''' <summary>
    ''' Converts a stem position percentage into a flow percentage for the named curve; the name
    ''' match ignores case, and any unknown name is treated as linear. Every curve gives 100 at pos
    ''' = 100. At pos = 50, the results are: parabolic 25, square-root about 70.7, quick-opening
    ''' about 98.5, hyperbolic about 5.76, and equal-percentage about 18.
    ''' </summary>
    Private Function calc_vpos(ByRef pos As Double) As Double
        Select Case LCase(cbovalchar.Text)

            Case "linear"
                calc_vpos = pos

            Case "parabolic"
                calc_vpos = 0.01 * pos * pos

            Case "hyperbolic"
                ' At pos = 100, the root is sqrt(1 - 0.99) = 0.1, so the result is 10/0.1 = 100.
                calc_vpos = 0.1 * pos / Math.Sqrt(1 - 0.000099 * pos * pos)

            Case "square-root"
                calc_vpos = 10 * Math.Sqrt(pos)

            Case "quick-opening"
                calc_vpos = 10 * pos / Math.Sqrt(1 + 0.0099 * pos * pos)

            Case "equal-percentage"
                ' At pos = 100, the root is sqrt(2 - 1) = 1, which gives 100.
                calc_vpos = 0.01 * pos * pos / Math.Sqrt(2 - 0.00000001 * pos ^ 4)

            Case Else
                calc_vpos = pos
        End Select

    End Function
#End Region

End Class

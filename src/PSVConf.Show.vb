' Shows and edits the settings of a PSV or PSV2 block inside a user control. On show,
' UserControl_Show builds a fresh VBUtils_class bound to the context, resets the edit flags and
' calls Init_Form. Init_Form fills the lists and unit combos first, then Update_values copies the
' stored values into the text boxes, and the chart and dots are drawn last. init_usertab builds
' the stem position and flow table, with a fixed header row of units, from the context's point
' arrays. Edits and key presses in that table are passed to shared grid helpers and to
' Table1_ValidateEdit, and two helpers take tab pages out of the tab control or put them back.
Imports DynamicsShared

Partial Class PSVConf
	Inherits DynamicsShared.UserControlBase

	Private Sub Update_values()

		'******************************************
		'this routine is called from click events (cbovsprg) or from reset presses  it updates the screen to reflect the current values
		'******************************************
		cbovalidphases.Text = ControlContext.ValidPhases.Value
		' The click handler is called directly, so anything it derives from the selection follows
		' the text set above, just as a user pick would.
		Call cbovalidphases_Click()
		cbovalchar.Text = ControlContext.CHAR_EQN.Value
		Call cbovalchar_Click()
		cbovsprg.Text = ControlContext.springtype.Value
		' Each measured value is read in the unit its combo currently shows, so the unit combos
		' must already be filled before this runs.
		txtkv.Text = VBUtils_class.FormatAsString(ControlContext.Kv.Value, Utils.numform)
		txtdiam.Text = VBUtils_class.FormatAsString(ControlContext.d0.Value(cbodiamuom.Text), Utils.numform)
		txtdiamin.Text = VBUtils_class.FormatAsString(ControlContext.di.Value(cbodiaminuom.Text), Utils.numform)
		txtdiamout.Text = VBUtils_class.FormatAsString(ControlContext.d_o.Value(cbodiamoutuom.Text), Utils.numform)
		txtpres1.Text = VBUtils_class.FormatAsString(ControlContext.Pres1.Value(cbopres1uom.Text), Utils.numform)
		txtpres2.Text = VBUtils_class.FormatAsString(ControlContext.Pres2.Value(cbopres2uom.Text), Utils.numform)
		txtpres3.Text = VBUtils_class.FormatAsString(ControlContext.Pres3.Value(cbopres3uom.Text), Utils.numform)
		txtpres4.Text = VBUtils_class.FormatAsString(ControlContext.Pres4.Value(cbopres4uom.Text), Utils.numform)
		' Pres5 exists only on a PSV2, and its field is grayed out for any other type.
		If ControlContext.TypeName = "PSV2" Then txtpres5.Text = VBUtils_class.FormatAsString(ControlContext.Pres5.Value(cbopres5uom.Text), Utils.numform)
		txtpos1.Text = VBUtils_class.FormatAsString(ControlContext.Pos1.Value(cbopos1uom.Text), Utils.numform)
		txtpos2.Text = VBUtils_class.FormatAsString(ControlContext.Pos2.Value(cbopos2uom.Text), Utils.numform)
		' The leak position is always read and shown in percent, whatever any combo says.
		txtleakpos.Text = VBUtils_class.FormatAsString(ControlContext.LEAK_POS.Value("%"), Utils.numform)
		' The viscosity values are assigned as they are, without the numeric format the other
		' fields get.
		txtVisA.Text = ControlContext.viscA.Value
		txtVisB.Text = ControlContext.viscB.Value
		txtVapVisc.Text = ControlContext.vapvisc.Value
		' Runs after every pressure box is filled, so the check sees the complete set.
		Call pres_check()
	End Sub
	''''''''''''''''''''
	Public Sub init_usertab()
		Dim t As Short
		Dim i As Integer
		' A stored point count of zero is raised to one and written back to the context, so the
		' table always has at least one data row.
		t = ControlContext.Val.npts.Value
		If t = 0 Then
			ControlContext.Val.npts.Value = 1
			txtNumPoints.Text = 1
			t = 1
		End If
		t = ControlContext.Val.npts.Value
		With ultraDataSource_General
			.Reset()
			.Band.Columns.Add("N", GetType(String))
			.Band.Columns.Add("Stem Pos", GetType(String))
			.Band.Columns.Add("% Max Flow", GetType(String))
			' Row 0 holds the units and rows 1 to t hold the points; for example, npts = 3 gives 4
			' rows, numbered 1, 2 and 3 below the units row.
			.Rows.SetCount(t + 1)
		End With

		With UltraGrid_Grdusrtab
			' The data source is cleared and then set again so that the grid picks up the columns
			' and row count just rebuilt.
			.DataSource = Nothing
			.DataSource = ultraDataSource_General

			' If binding produced no columns or rows, the indexed writes below would fail, so
			' setup stops here.
			If UltraGrid_Grdusrtab.DisplayLayout.Bands(0).Columns.Count = 0 Then Exit Sub
			If .Rows.Count = 0 Then Exit Sub
			If .Rows(0).Cells.Count = 0 Then Exit Sub

			.DisplayLayout.Bands(0).Columns(0).Header.Caption = "N"
			.DisplayLayout.Bands(0).Columns(0).Header.Appearance.BackColor = System.Drawing.SystemColors.Control
			.DisplayLayout.Bands(0).Columns(0).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
			.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Stem Pos"
			.DisplayLayout.Bands(0).Columns(1).Header.Appearance.BackColor = System.Drawing.SystemColors.Control
			.DisplayLayout.Bands(0).Columns(1).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
			.DisplayLayout.Bands(0).Columns(2).Header.Caption = "% Max Flow"
			.DisplayLayout.Bands(0).Columns(2).Header.Appearance.BackColor = System.Drawing.SystemColors.Control
			.DisplayLayout.Bands(0).Columns(2).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center

			' The N column only numbers the rows; it is disabled but keeps black text so the
			' numbers stay readable.
			.DisplayLayout.Bands(0).Columns(0).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
			.DisplayLayout.Bands(0).Columns(0).CellAppearance.BackColor = System.Drawing.SystemColors.Control
			.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColorDisabled = System.Drawing.Color.Black
			For i = 1 To t
				.Rows(i).Cells(0).Value = i
				.Rows(i).Cells(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Center
			Next i

			'Fix the 0th rows Cells and fix that row so we can keep them for later use

			.Rows(0).Cells(1).Value = "%"
			.Rows(0).Cells(1).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Default
			.Rows(0).Cells(1).Appearance.ForeColorDisabled = System.Drawing.Color.Black
			.Rows(0).Cells(1).Appearance.BackColor = System.Drawing.SystemColors.Control
			.Rows(0).Cells(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Center
			.Rows(0).Cells(1).Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled

			.Rows(0).Cells(2).Value = "%"
			.Rows(0).Cells(2).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Default
			.Rows(0).Cells(2).Appearance.ForeColorDisabled = System.Drawing.Color.Black
			.Rows(0).Cells(2).Appearance.BackColor = System.Drawing.SystemColors.Control
			.Rows(0).Cells(2).Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled

			.Rows(0).Cells(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Center

			' Fixing row 0 keeps the units row pinned at the top while the data rows scroll.
			.Rows.FixedRows.Add(.Rows(0))
			.Rows(0).Fixed = True

			For i = 1 To t

				.Rows(i).Cells(1).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Default
				' posx and cval are read from index 1, so table row i shows context point i.
				.Rows(i).Cells(1).Value = ControlContext.Val.posx(i).Value
				.Rows(i).Cells(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Left

				.Rows(i).Cells(2).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Default
				.Rows(i).Cells(2).Value = ControlContext.Val.cval(i).Value
				.Rows(i).Cells(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Left
			Next i

		End With

	End Sub
	Private Sub UltraGrid_General_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Grdusrtab.InitializeLayout
		' The shared layout is applied whenever the grid initializes its layout, which happens
		' again after each rebind.
		DynamicsShared.VBUtils_class.Set_Grid_Layout(e.Layout)
	End Sub

	Private Sub UltraGrid_Grdusrtab_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid_Grdusrtab.DoubleClickCell
		' A double click on column 0, the row numbers, does not start editing.
		If e.Cell.Column.Index > 0 Then Call DynamicsShared.VBUtils_class.EnterGridEditMode(UltraGrid_Grdusrtab)
	End Sub

	Protected Overrides Sub UserControl_Show()
		If ControlContext Is Nothing Then Exit Sub
		' Without a context path there is no block to show.
		If ControlContext.GetPath = "" Then Exit Sub
		' A new VBUtils_class is made on every show and bound to the current context.
		Utils = New VBUtils_class
		Utils.ControlContext = ControlContext
		' The caption is set on the first show only; it names the block's type, PSV or PSV2.
		If Not blSized Then
			VBConstants.SetWindowText(Utils.GetOCXWhWnd(Me.Handle), ControlContext.TypeName & " Configure : " & ControlContext.name)
			blSized = True
		End If
		' The warning and edit flags are cleared so that nothing carries over from an earlier
		' show.
		warned = False
		dontdoit = False
		usrtabchar = False
		' Read as a .NET custom format, this keeps at least one decimal and at most seven, so 3
		' shows as 3.0 and 2.25 as 2.25.
		Utils.numform = "#0.0######"
		Init_Form()
	End Sub

	Private Sub Init_Form()
		' Init stays True for the whole load, so the checkbox handlers take the stored values.
		init = True
		' The lists and unit combos are filled before Update_values, which shows each value in the
		' unit its combo shows.
		Utils.compset = ControlContext.ComponentList.Components
		Utils.InitCbo(cbocomponentlist, ControlContext.ComponentList)
		Utils.InitCbo(cbovalidphases, ControlContext.ValidPhases)
		Utils.InitCbo(cboFlash, ControlContext.flash_calc)
		Utils.InitCbo(cbovalchar, ControlContext.CHAR_EQN)
		Utils.InitCbo(cbostagcalc, ControlContext.stagcalc)
		Utils.InitCbo(cbovsprg, ControlContext.springtype)
		Utils.InitCboUOM(cbodiamuom, ControlContext.d0)
		Utils.InitCboUOM(cbodiaminuom, ControlContext.di)
		Utils.InitCboUOM(cbodiamoutuom, ControlContext.d_o)
		Utils.InitCboUOM(cbopres1uom, ControlContext.Pres1)
		Utils.InitCboUOM(cbopres2uom, ControlContext.Pres2)
		Utils.InitCboUOM(cbopres3uom, ControlContext.Pres3)
		Utils.InitCboUOM(cbopres4uom, ControlContext.Pres4)
		Utils.InitCboUOM(cbopos1uom, ControlContext.Pos1)
		Utils.InitCboUOM(cbopos2uom, ControlContext.Pos2)
		' Only a PSV2 has the primary lift pressure.
		If ControlContext.TypeName = "PSV2" Then
			Utils.InitCboUOM(cbopres5uom, ControlContext.Pres5)
		Else
			Utils.GrayOut(lblPres5, True)
			Utils.GrayOut(txtpres5, True)
			Utils.GrayOut(cbopres5uom, True)
		End If
		Call Update_values()
		' The characteristic graph and its dots are drawn only after Update_values has set the
		' selected equation and values.
		Call GraphChar_update()
		Call DrawDots()
		' From here on, handlers treat changes as user edits rather than loading.
		init = False
	End Sub

	Function UserShutdownControl() As Object
		' The tab and component set references are cleared before the utilities object is
		' returned.
		Utils.MyTab = Nothing
		Utils.compset = Nothing
		UserShutdownControl = Utils
	End Function

#Region " Tab manipulation functions "

	''' <summary>
	''' Only the first page with the given name is removed.
	''' </summary>
	Private Sub HideTab(ByVal tab As TabControl, ByVal pageName As String)
		For Each page As TabPage In tab.TabPages
			If page.Name = pageName Then
				tab.TabPages.Remove(page)
				' Leaving the loop right after removal avoids going on through a collection that
				' has just changed.
				Exit For
			End If
		Next
	End Sub

	''' <summary>
	''' Does nothing if the page is already shown, so it can be called repeatedly.
	''' </summary>
	Private Sub ShowTab(ByVal tab As TabControl, ByVal pageName As String, ByVal index As Short)
		For Each page As TabPage In tab.TabPages
			If page.Name = pageName Then Return
		Next
		' Hidden pages are found by name among these five known pages, because a removed page is
		' no longer in the tab control.
		Dim pages As List(Of TabPage) = New List(Of TabPage)
		pages.Add(TabPage1)
		pages.Add(TabPage2)
		pages.Add(TabPage3)
		pages.Add(TabPage4)
		pages.Add(TabPage5)
		For Each page As TabPage In pages
			If page.Name = pageName Then
				' An index past the end appends the page; for example, with three pages shown,
				' index 5 inserts at position 3.
				If index <= tab.TabPages.Count Then
					tab.TabPages.Insert(index, page)
				Else
					tab.TabPages.Insert(tab.TabPages.Count, page)
				End If
				Exit For
			End If
		Next
	End Sub

#End Region

	Private Sub UltraGrid_Grdusrtab_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Grdusrtab.AfterExitEditMode
		' ActiveCell can be empty here, for example when Delete is pressed before a cell enters
		' edit mode.
		If Not UltraGrid_Grdusrtab.ActiveCell Is Nothing Then ' it occurs when press the delete key before enter cell edit mode
			If Not UltraGrid_Grdusrtab.ActiveCell.Value Is Nothing Then
				' The current _saveChange value goes with this edit, and the flag is then set back
				' to True for the next one.
				Call Table1_ValidateEdit(UltraGrid_Grdusrtab.ActiveCell, UltraGrid_Grdusrtab.ActiveCell.Column.Index, UltraGrid_Grdusrtab.ActiveCell.Row.Index, _saveChange)
				_saveChange = True
				' The warning flag is cleared after each validated edit.
				warned = False
			End If
		End If
	End Sub

	Private Sub UltraGrid_Grdusrtab_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid_Grdusrtab.KeyDown
		Dim oCell As Infragistics.Win.UltraWinGrid.UltraGridCell
		oCell = UltraGrid_Grdusrtab.ActiveCell
		If oCell Is Nothing Then Exit Sub
		' Keys on the row number column are ignored; other cells go to the shared grid key handler
		' with this grid's save flag.
		If oCell.Column.Index > 0 Then VBUtils_class.UltraGrid_KeyDown(oCell, UltraGrid_Grdusrtab, e, _saveChangeforUltraGrid_Grdusrtab)
	End Sub
End Class

' Loads a valve configuration control's widgets from the ControlContext model when it is shown,
' and passes user edits back through the shared Utils helper. UserControl_Show stops early if
' there is no context or its path is empty. Otherwise it binds a new Utils to the context, sets
' the window title once, resets the edit flags and calls Init_Form. Init_Form fills the lists and
' unit combos, then copies model values into the widgets with init held True throughout.
' init_usertab builds the stem position / flow table grid from Val.npts, posx and cval, and grid
' edits go through Table1_ValidateEdit when an edit ends.
Option Strict Off
Option Explicit On

Imports System
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid
Partial Public Class TvalveConf
    Inherits DynamicsShared.UserControlBase

    '---------------------------------------------------------------
    'Validate CHANGE PROCEDURE
    '---------------------------------------------------------------
    Private Sub txtkv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtkv.LostFocus
        ' Kv has no unit combo, so it is checked and stored against the fixed "CurrentUnits"
        ' string rather than a selected unit.
        Utils.Numbox_CheckandSet(txtkv, ControlContext.Resolve("Kv"), "CurrentUnits")
    End Sub
    Private Sub txttpos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttpos.KeyPress
        ' Each keystroke is checked against the unit currently picked in cbotposuom, the same unit
        ' the box's text is displayed in.
        Utils.Numbox_key(txttpos, ControlContext.Resolve("target_pos"), e, cbotposuom.Text)
    End Sub
    Private Sub txttpos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttpos.LostFocus
        ' Validation runs only when the text differs from the stored value in the box's unit, so
        ' leaving the box without an edit leaves the model alone.
        If Val(txttpos.Text) <> ControlContext.target_pos.Value(cbotposuom.Text) Then
            Utils.Numbox_CheckandSet(txttpos, ControlContext.Resolve("target_pos"), cbotposuom.Text)
        End If
    End Sub
    '-----------------------------------------------------------------------------------------------
    '   These Sub routines set up and get Values from GUI
    '-----------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------
    '   USER PROCEDURES
    '-----------------------------------------------------------------------------------------------
    Protected Overrides Sub UserControl_Show()
        ' Holds the host window handle returned by GetOCXWhWnd; it is used only to set the title.
        Dim hwnd As Integer
        If ControlContext Is Nothing Then
            Exit Sub
        End If
        ' An empty path exits before Utils is replaced, so nothing on the form is reloaded for
        ' such a context.
        If ControlContext.GetPath = "" Then Exit Sub
        ' A new helper is made on every show and bound to the current context, so later calls
        ' through Utils act on this object.
        Utils = New DynamicsShared.VBUtils_class
        Utils.ControlContext = Me.ControlContext
        ' blSized is set after the first pass, so the window title is written once even if the
        ' control is shown again.
        If Not blSized Then
            hwnd = Utils.GetOCXWhWnd(Me.Handle)
            DynamicsShared.VBConstants.SetWindowText(hwnd, ("TValve Configure : " + ControlContext.name))
            blSized = True
        End If
        ' These flags are cleared on every show so no state from an earlier session carries into
        ' the new edits.
        warned = False
        dontdoit = False
        usrtabchar = False
        ' With this format 2 shows as "2.0" and 0.123456789 as "0.1234568": at least one digit
        ' before and one after the point, and at most seven decimals.
        Utils.numform = "#0.0######"
        Init_Form()
    End Sub
    Private Sub Init_Form()
        ' init stays True for the whole load, including the click handlers that Update_values
        ' calls directly.
        init = True
        ' compset is assigned before the combos are filled so it already holds this context's
        ' component set.
        Utils.compset = ControlContext.ComponentList.Components
        Utils.InitCbo(cbocomponentlist, ControlContext.ComponentList)
        Utils.InitCbo(cbovalidphases, ControlContext.ValidPhases)
        Utils.InitCbo(cboFlash, ControlContext.flash_calc)
        Utils.InitCbo(cbovalchar, ControlContext.CHAR_EQN)
        Utils.InitCbo(cbostagcalc, ControlContext.stagcalc)
        ' The unit combos must be filled before Update_values, which reads each diameter and
        ' position in the unit text these combos hold.
        Utils.InitCboUOM(cbodiamuom, ControlContext.d0)
        Utils.InitCboUOM(cbodiaminuom, ControlContext.di)
        Utils.InitCboUOM(cbodiamoutuom, ControlContext.d_o)
        Utils.InitCboUOM(cbotposuom, ControlContext.target_pos)

        Call Update_values()
        Call GraphChar_update()
        init = False
    End Sub

    Private Sub Update_values()
        ' Only the exact string "Yes" ticks the box; any other value, including empty, leaves it
        ' clear.
        If (ControlContext.ViscCorr.Value = "Yes") Then
            chkKv.Checked = True
        Else
            chkKv.Checked = False
        End If

        cbocomponentlist.Text = ControlContext.ComponentList.Value
        cbovalidphases.Text = ControlContext.ValidPhases.Value
        ' The phase handler is called directly after the text is set so that its work runs for the
        ' loaded value.
        Call cbovalidphases_Click()

        cbovalchar.Text = ControlContext.CHAR_EQN.Value
        ' The characteristic handler is run the same way, right after its combo text comes from
        ' CHAR_EQN.
        Call cbovalchar_Click()

        ' Kv is formatted as stored, with no unit conversion, unlike the diameters below.
        txtkv.Text = DynamicsShared.VBUtils_class.FormatAsString(ControlContext.Kv.Value, Utils.numform)
        txtdiam.Text = Utils.FormatAsString(ControlContext.d0.Value(cbodiamuom.Text), Utils.numform)
        txtdiamin.Text = Utils.FormatAsString(ControlContext.di.Value(cbodiaminuom.Text), Utils.numform)
        txtdiamout.Text = Utils.FormatAsString(ControlContext.d_o.Value(cbodiamoutuom.Text), Utils.numform)
        txttpos.Text = Utils.FormatAsString(ControlContext.target_pos.Value(cbotposuom.Text), Utils.numform)

        txtVisA.Text = ControlContext.viscA.Value
        txtVisB.Text = ControlContext.viscB.Value

        txtVapVisc.Text = ControlContext.vapvisc.Value
    End Sub

    Public Sub init_usertab()

        Dim i As Integer
        Dim temp_npts As Short

        ' npts is read into a Short. A zero count is raised to 1 in both the model and the points
        ' box, so the grid always has at least one data row.
        temp_npts = ControlContext.Val.npts.Value
        If temp_npts = 0 Then
            ControlContext.Val.npts.Value = 1
            txtNumPoints.Text = 1
            temp_npts = 1
        End If

        With UltraGrid_Grdusrtab
            ' The count is read again from the model, which after the fix above is at least 1.
            temp_npts = ControlContext.Val.npts.Value
            ultraDataSource_General.Reset()
            ultraDataSource_General.Band.Columns.Add("N", GetType(String))
            ultraDataSource_General.Band.Columns.Add("Stem Pos", GetType(String))
            ultraDataSource_General.Band.Columns.Add("% Max Flow", GetType(String))
            ' Row 0 is a unit row and rows 1..npts hold data. For example, npts = 3 gives 4 rows.
            ultraDataSource_General.Rows.SetCount(temp_npts + 1)

            ' Clearing and then setting DataSource makes the grid rebind to the data source it has
            ' just reset and rebuilt.
            .DataSource = Nothing
            .DataSource = ultraDataSource_General
            ' If binding produced no columns or rows, the layout and data steps below are skipped.
            If .DisplayLayout.Bands(0).Columns.Count = 0 OrElse .Rows.Count = 0 Then
                Exit Sub
            End If

            If .Rows(0).Cells.Count <> 0 Then
                .DisplayLayout.Bands(0).Columns(0).Header.Caption = "N"
                .DisplayLayout.Bands(0).Columns(0).Header.Appearance.BackColor = SystemColors.Control
                .DisplayLayout.Bands(0).Columns(0).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                .DisplayLayout.Bands(0).Columns(1).Header.Caption = "Stem Pos"
                .DisplayLayout.Bands(0).Columns(1).Header.Appearance.BackColor = SystemColors.Control
                .DisplayLayout.Bands(0).Columns(1).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                .DisplayLayout.Bands(0).Columns(2).Header.Caption = "% Max Flow"
                .DisplayLayout.Bands(0).Columns(2).Header.Appearance.BackColor = SystemColors.Control
                .DisplayLayout.Bands(0).Columns(2).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center

                ' The index column is disabled, so row numbers cannot be edited.
                .DisplayLayout.Bands(0).Columns(0).CellActivation = Activation.Disabled
                .DisplayLayout.Bands(0).Columns(0).CellAppearance.BackColor = SystemColors.Control
                .DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColorDisabled = System.Drawing.Color.Black
                .DisplayLayout.Bands(0).Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                For i = 1 To temp_npts
                    .Rows(i).Cells(0).Value = i
                    .Rows(i).Cells(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                Next

                ' Row 0 shows "%" as the unit for both value columns and is disabled, so only rows
                ' 1..npts accept input.
                .Rows(0).Cells(1).Value = "%"
                .Rows(0).Cells(1).Style = ColumnStyle.Default
                .Rows(0).Cells(1).Appearance.ForeColorDisabled = System.Drawing.Color.Black
                .Rows(0).Cells(1).Appearance.BackColor = SystemColors.Control
                .Rows(0).Cells(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Rows(0).Cells(1).Activation = Activation.Disabled
                .Rows(0).Cells(2).Value = "%"
                .Rows(0).Cells(2).Style = ColumnStyle.Default
                .Rows(0).Cells(2).Appearance.ForeColorDisabled = System.Drawing.Color.Black
                .Rows(0).Cells(2).Appearance.BackColor = SystemColors.Control
                .Rows(0).Cells(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Rows(0).Cells(2).Activation = Activation.Disabled

                ' Row 0 is pinned as a fixed row, so the unit labels stay in view when the table
                ' scrolls.
                .Rows.FixedRows.Add(.Rows(0))
                .Rows(0).Fixed = True

                For i = 1 To temp_npts

                    .Rows(i).Cells(1).Style = ColumnStyle.Default
                    ' posx and cval are read from index 1 up, so grid row i shows model point i.
                    .Rows(i).Cells(1).Value = ControlContext.Val.posx(i).Value
                    .Rows(i).Cells(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Left

                    .Rows(i).Cells(2).Style = ColumnStyle.Default
                    .Rows(i).Cells(2).Value = ControlContext.Val.cval(i).Value
                    .Rows(i).Cells(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Left
                Next
            End If
        End With
    End Sub

    Private Sub UltraGrid_General_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Grdusrtab.InitializeLayout
        ' Every layout this grid initializes goes through the shared Set_Grid_Layout routine.
        DynamicsShared.VBUtils_class.Set_Grid_Layout(e.Layout)
    End Sub

    Private Sub UltraGrid_Grdusrtab_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid_Grdusrtab.DoubleClickCell
        ' Double-clicking the index column does nothing; only the value columns enter edit mode.
        If e.Cell.Column.Index <= 0 Then Exit Sub
        DynamicsShared.VBUtils_class.EnterGridEditMode(UltraGrid_Grdusrtab)
    End Sub
    ''' <summary>
    ''' Clears the tab and component references held by Utils and hands the helper back to the
    ''' caller.
    ''' </summary>
    Public Function UserShutdownControl() As Object
        Utils.MyTab = Nothing
        Utils.compset = Nothing
        Return Utils
    End Function

    'UPGRADE_WARNING: Event UltraGrid_Grdusrtab.AfterExitEditMode may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub UltraGrid_Grdusrtab_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Grdusrtab.AfterExitEditMode
        'MSFLEXGRID FIX-- Remove actcellpos portion of code.
        If Not UltraGrid_Grdusrtab.ActiveCell Is Nothing AndAlso Not UltraGrid_Grdusrtab.ActiveCell.Value Is Nothing Then
            ' The current _saveChange value goes to validation first. It is then set True and
            ' warned is cleared, so the next edit starts fresh.
            Table1_ValidateEdit(UltraGrid_Grdusrtab.ActiveCell, UltraGrid_Grdusrtab.ActiveCell.Column.Index, UltraGrid_Grdusrtab.ActiveCell.Row.Index, _saveChange)
            _saveChange = True
            warned = False
        End If
    End Sub
End Class

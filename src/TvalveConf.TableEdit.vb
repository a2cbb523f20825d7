' Handles editing of a user table of position and value pairs shown in a grid. Key presses in the
' grid are passed to a shared helper. Each checked edit is limited to 0–100, and then every row is
' copied back into ControlContext. Opening the third tab while "UsrTab" is chosen runs
' CmdUDiag_Click.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports DynamicsShared

Partial Public Class TvalveConf
    Inherits UserControlBase

    Private Sub UltraGrid_Grdusrtab_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid_Grdusrtab.KeyDown

        Dim gridActiveCell As UltraGridCell = UltraGrid_Grdusrtab.ActiveCell
        ' Cells in column 0 are skipped, so only columns 1 and later reach the helper along with
        ' the grid's save flag.
        If Not gridActiveCell Is Nothing AndAlso gridActiveCell.Column.Index > 0 Then
            VBUtils_class.UltraGrid_KeyDown(gridActiveCell, UltraGrid_Grdusrtab, e, _saveChangeforUltraGrid_Grdusrtab)
        End If
    End Sub

    Public Sub Table1_ValidateEdit(ByRef gridEdit As UltraGridCell, ByVal column As Integer, ByVal Row As Integer, ByVal saveChanges As Boolean)

        Dim val
        Dim loc As Integer
        ' Column 1 is checked against posx and any other column against cval, for the same row.
        If column = 1 Then
            val = ControlContext.Val.posx(Row)
        Else
            val = ControlContext.Val.cval(Row)
        End If
        Utils.Numbox_CheckandSet_lim(gridEdit, val, "CurrentUnits", 0, 100, saveChanges)

        ' Both arrays are refilled from grid rows 1 to npts after every edit, not just the edited
        ' cell.
        For loc = 1 To ControlContext.Val.npts.Value
            ControlContext.Val.posx(loc).Value = UltraGrid_Grdusrtab.Rows(loc).Cells(1).Value
            ControlContext.Val.cval(loc).Value = UltraGrid_Grdusrtab.Rows(loc).Cells(2).Value
        Next
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl.SelectedIndexChanged
        ' "And" evaluates both conditions; the diagram runs only on tab index 2.
        If TabControl.SelectedIndex = 2 And cbovalchar.Text = "UsrTab" Then
            CmdUDiag_Click()
        End If
    End Sub

#Region "   Designer Variables  "
#End Region

    Public Delegate Sub ControlContextChangeEventHandler()
End Class

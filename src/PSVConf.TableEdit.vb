' Keeps a user-table grid and a points model in step, and reacts to two UI events: an edited cell
' is checked against the position or value entry it belongs to, then the whole grid is copied back
' into posx and cval.
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Math
Imports FenneVo.ADPUnits
Partial Public Class PSVConf
    Inherits DynamicsShared.UserControlBase

    Public Sub Table1_ValidateEdit(ByRef gridEdit As Infragistics.Win.UltraWinGrid.UltraGridCell, ByVal column As Integer, ByVal Row As Integer, ByVal saveChanges As Boolean)
        Dim datapoints As Integer, i As Integer
        Dim x As Object
        ' Column 1 holds positions; any other column is treated as the value column.
        If (column = 1) Then
            x = ControlContext.Val.posx(Row)
        Else
            x = ControlContext.Val.cval(Row)
        End If
        ' The edited cell is checked with limits 0 and 100.
        Utils.Numbox_CheckandSet_lim(gridEdit, x, "CurrentUnits", 0, 100, saveChanges)
        With UltraGrid_Grdusrtab
            datapoints = ControlContext.Val.npts.Value
            ' Copies every row from 1 to npts rather than only the edited one.
            For i = 1 To datapoints
                ControlContext.Val.posx(i).Value = .Rows(i).Cells(1).Value
                ControlContext.Val.cval(i).Value = .Rows(i).Cells(2).Value
            Next
        End With
    End Sub

    Private Sub FrmDblClicklbl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrmDblClicklbl.DoubleClick
        Graph_update()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Only the fourth tab (index 3) with UsrTab selected runs CmdUDiag_Click.
        If (TabControl1.SelectedIndex = 3 And cbovalchar.Text = "UsrTab") Then
            CmdUDiag_Click()
        End If
    End Sub

    Public Delegate Sub ControlContextChangeEventHandler()
End Class

Imports System.Windows.Forms
Imports DynamicsShared
Partial Public Class PSVConf
  Inherits UserControlBase

  ''' <summary>
  ''' KeyPress and LostFocus must name the same model key and unit, here "d_o" with the diameter
  ''' combo, or typing and storing would act on different values.
  ''' </summary>
  Private Sub txtdiamout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdiamout.KeyPress
    Utils.Numbox_key(txtdiamout, ControlContext.Resolve("d_o"), e, cbodiamoutuom.Text)
  End Sub

  Private Sub txtdiamout_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdiamout.LostFocus
    Utils.Numbox_CheckandSet(txtdiamout, ControlContext.Resolve("d_o"), cbodiamoutuom.Text)
  End Sub

  Private Sub txtkv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkv.KeyPress
    ' Kv has no unit combo, so the literal "CurrentUnits" is passed.
    Utils.Numbox_key(txtkv, ControlContext.Resolve("Kv"), e, "CurrentUnits")
  End Sub

  Private Sub txtkv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtkv.LostFocus
    Utils.Numbox_CheckandSet(txtkv, ControlContext.Resolve("Kv"), "CurrentUnits")
  End Sub

  Private Sub txtpos1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpos1.KeyPress
    Utils.Numbox_key(txtpos1, ControlContext.Resolve("Pos1"), e, cbopos1uom.Text)
  End Sub

  Private Sub txtpos1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpos1.LostFocus
    Utils.Numbox_CheckandSet(txtpos1, ControlContext.Resolve("Pos1"), cbopos1uom.Text)
  End Sub

  Private Sub txtpos2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpos2.KeyPress
    Utils.Numbox_key(txtpos2, ControlContext.Resolve("Pos2"), e, cbopos2uom.Text)
  End Sub
  Private Sub txtpos2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpos2.LostFocus
    Utils.Numbox_CheckandSet(txtpos2, ControlContext.Resolve("Pos2"), cbopos2uom.Text)
  End Sub

  Private Sub txtleakpos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtleakpos.KeyPress
    ' Leak position is always handled in "%", with no unit choice.
    Utils.Numbox_key(txtleakpos, ControlContext.Resolve("LEAK_POS"), e, "%")
  End Sub

  Private Sub txtleakpos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtleakpos.LostFocus
    Utils.Numbox_CheckandSet(txtleakpos, ControlContext.Resolve("LEAK_POS"), "%")
  End Sub

  Private Sub txtpres1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpres1.KeyPress
    Utils.Numbox_key(txtpres1, ControlContext.Resolve("Pres1"), e, cbopres1uom.Text)
    ' The mod routine also runs on every keypress, not only on LostFocus, so it must stay
    ' repeatable and quick.
    pres1_mod()
  End Sub

  Private Sub txtpres1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpres1.LostFocus
    Utils.Numbox_CheckandSet(txtpres1, ControlContext.Resolve("Pres1"), cbopres1uom.Text)
    pres1_mod()
  End Sub

  Private Sub txtpres2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpres2.KeyPress
    Utils.Numbox_key(txtpres2, ControlContext.Resolve("Pres2"), e, cbopres2uom.Text)
    pres2_mod()
  End Sub

  Private Sub txtpres2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpres2.LostFocus
    Utils.Numbox_CheckandSet(txtpres2, ControlContext.Resolve("Pres2"), cbopres2uom.Text)
    pres2_mod()
  End Sub

  Private Sub txtpres3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpres3.KeyPress
    Utils.Numbox_key(txtpres3, ControlContext.Resolve("Pres3"), e, cbopres3uom.Text)
    pres3_mod()
  End Sub

  Private Sub txtpres3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpres3.LostFocus
    Utils.Numbox_CheckandSet(txtpres3, ControlContext.Resolve("Pres3"), cbopres3uom.Text)
    pres3_mod()
  End Sub

  Private Sub txtpres4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpres4.KeyPress
    Utils.Numbox_key(txtpres4, ControlContext.Resolve("Pres4"), e, cbopres4uom.Text)
    pres4_mod()
  End Sub

  Private Sub txtpres4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpres4.LostFocus
    Utils.Numbox_CheckandSet(txtpres4, ControlContext.Resolve("Pres4"), cbopres4uom.Text)
    pres4_mod()
  End Sub

  Private Sub txtpres5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpres5.KeyPress
    Utils.Numbox_key(txtpres5, ControlContext.Resolve("Pres5"), e, cbopres5uom.Text)
    pres5_mod()
  End Sub

  Private Sub txtpres5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpres5.LostFocus
    Utils.Numbox_CheckandSet(txtpres5, ControlContext.Resolve("Pres5"), cbopres5uom.Text)
    pres5_mod()
  End Sub
  ''' <summary>
  ''' After Pres1 changes, Pres2 to Pres4 are re-read from the model in each field's selected unit,
  ''' so the boxes show what the model now holds.
  ''' </summary>
  Private Sub pres1_mod()
    txtpres2.Text = VBUtils_class.FormatAsString(ControlContext.Pres2.Value(cbopres2uom.Text), Utils.numform)
    txtpres3.Text = VBUtils_class.FormatAsString(ControlContext.Pres3.Value(cbopres3uom.Text), Utils.numform)
    txtpres4.Text = VBUtils_class.FormatAsString(ControlContext.Pres4.Value(cbopres4uom.Text), Utils.numform)

    ' Only type "PSV2" uses Pres5; for other types txtpres5 is left as it is.
    If ControlContext.TypeName = "PSV2" Then
      txtpres5.Text = VBUtils_class.FormatAsString(ControlContext.Pres5.Value(cbopres5uom.Text), Utils.numform)
    End If
    pres_check()

  End Sub
  ''' <summary>
  ''' Keeps Pres2 at or above Pres1 and refreshes Pres5 for PSV2.
  ''' </summary>
  Private Sub pres2_mod()
    ' Compares the stored values rather than the box text, so the rule holds whatever unit each
    ' combo shows.
    If (ControlContext.Pres2.Value < ControlContext.Pres1.Value) Then
      ' Pres2 may never be below Pres1: a lower entry is raised to Pres1, rewritten in its box,
      ' and signalled by a beep.
      ControlContext.Pres2.Value = ControlContext.Pres1.Value
      txtpres2.Text = VBUtils_class.FormatAsString(ControlContext.Pres2.Value(cbopres2uom.Text), Utils.numform)
      Beep()
    End If
    If ControlContext.TypeName = "PSV2" Then
      txtpres5.Text = VBUtils_class.FormatAsString(ControlContext.Pres5.Value(cbopres5uom.Text), Utils.numform)
    End If
    pres_check()

  End Sub
End Class

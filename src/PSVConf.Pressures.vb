Imports System.Windows.Forms
Imports DynamicsShared
Partial Public Class PSVConf
  Inherits UserControlBase

  ''' <summary>
  ''' Each box's KeyPress and LostFocus handlers pass Utils the same resolved value and the same
  ''' unit, so typed text is read and set in the unit its combo shows at that moment.
  ''' </summary>
  Private Sub txtdiamout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdiamout.KeyPress
    Utils.Numbox_key(txtdiamout, ControlContext.Resolve("d_o"), e, cbodiamoutuom.Text)
  End Sub

  Private Sub txtdiamout_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdiamout.LostFocus
    Utils.Numbox_CheckandSet(txtdiamout, ControlContext.Resolve("d_o"), cbodiamoutuom.Text)
  End Sub

  ''' <summary>
  ''' Kv has no unit combo; the fixed string "CurrentUnits" is passed where the other boxes pass a
  ''' combo's text.
  ''' </summary>
  Private Sub txtkv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkv.KeyPress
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

  ''' <summary>
  ''' The leak position is likewise always handled in the fixed unit "%".
  ''' </summary>
  Private Sub txtleakpos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtleakpos.KeyPress
    Utils.Numbox_key(txtleakpos, ControlContext.Resolve("LEAK_POS"), e, "%")
  End Sub

  Private Sub txtleakpos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtleakpos.LostFocus
    Utils.Numbox_CheckandSet(txtleakpos, ControlContext.Resolve("LEAK_POS"), "%")
  End Sub

  Private Sub txtpres1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpres1.KeyPress
    Utils.Numbox_key(txtpres1, ControlContext.Resolve("Pres1"), e, cbopres1uom.Text)
    ' The mod routine runs once the box is committed, by Enter (which Numbox_key stores) or on
    ' LostFocus, so that it never rewrites a box while it is typed in.
    If e.KeyChar = vbCr Then pres1_mod()
  End Sub

  ''' <summary>
  ''' Numbox_CheckandSet runs before pres1_mod, so the mod routine and pres_check read the value
  ''' just left in the box rather than the earlier one.
  ''' </summary>
  Private Sub txtpres1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpres1.LostFocus
    Utils.Numbox_CheckandSet(txtpres1, ControlContext.Resolve("Pres1"), cbopres1uom.Text)
    pres1_mod()
  End Sub

  Private Sub txtpres2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpres2.KeyPress
    Utils.Numbox_key(txtpres2, ControlContext.Resolve("Pres2"), e, cbopres2uom.Text)
    If e.KeyChar = vbCr Then pres2_mod()
  End Sub

  Private Sub txtpres2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpres2.LostFocus
    Utils.Numbox_CheckandSet(txtpres2, ControlContext.Resolve("Pres2"), cbopres2uom.Text)
    pres2_mod()
  End Sub

  Private Sub txtpres3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpres3.KeyPress
    Utils.Numbox_key(txtpres3, ControlContext.Resolve("Pres3"), e, cbopres3uom.Text)
    If e.KeyChar = vbCr Then pres3_mod()
  End Sub

  Private Sub txtpres3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpres3.LostFocus
    Utils.Numbox_CheckandSet(txtpres3, ControlContext.Resolve("Pres3"), cbopres3uom.Text)
    pres3_mod()
  End Sub

  Private Sub txtpres4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpres4.KeyPress
    Utils.Numbox_key(txtpres4, ControlContext.Resolve("Pres4"), e, cbopres4uom.Text)
    If e.KeyChar = vbCr Then pres4_mod()
  End Sub

  Private Sub txtpres4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpres4.LostFocus
    Utils.Numbox_CheckandSet(txtpres4, ControlContext.Resolve("Pres4"), cbopres4uom.Text)
    pres4_mod()
  End Sub

  Private Sub txtpres5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpres5.KeyPress
    Utils.Numbox_key(txtpres5, ControlContext.Resolve("Pres5"), e, cbopres5uom.Text)
    If e.KeyChar = vbCr Then pres5_mod()
  End Sub

  Private Sub txtpres5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpres5.LostFocus
    Utils.Numbox_CheckandSet(txtpres5, ControlContext.Resolve("Pres5"), cbopres5uom.Text)
    pres5_mod()
  End Sub
  ''' <summary>
  ''' No stored value changes here: Pres2, Pres3 and Pres4 are written back into their boxes from
  ''' the stored values, each in its own combo's unit, and Pres5 only for a PSV2.
  ''' </summary>
  Private Sub pres1_mod()
    txtpres2.Text = VBUtils_class.FormatAsString(ControlContext.Pres2.Value(cbopres2uom.Text), Utils.numform)
    txtpres3.Text = VBUtils_class.FormatAsString(ControlContext.Pres3.Value(cbopres3uom.Text), Utils.numform)
    txtpres4.Text = VBUtils_class.FormatAsString(ControlContext.Pres4.Value(cbopres4uom.Text), Utils.numform)

    If ControlContext.TypeName = "PSV2" Then
      txtpres5.Text = VBUtils_class.FormatAsString(ControlContext.Pres5.Value(cbopres5uom.Text), Utils.numform)
    End If
    pres_check()

  End Sub
  ''' <summary>
  ''' Pres2 may not lie below Pres1; for example Pres1 = 10 and a new Pres2 of 8 sets Pres2 to 10,
  ''' shows it again and beeps. Pres2 has no upper bound here.
  ''' </summary>
  Private Sub pres2_mod()
    ' The values are compared without a unit argument, so the result does not depend on the units
    ' shown in the two combos.
    If (ControlContext.Pres2.Value < ControlContext.Pres1.Value) Then
      ControlContext.Pres2.Value = ControlContext.Pres1.Value
      txtpres2.Text = VBUtils_class.FormatAsString(ControlContext.Pres2.Value(cbopres2uom.Text), Utils.numform)
      Beep()
    End If
    ' Pres5 is only redisplayed, for a PSV2, and its stored value is left as it is; pres_check
    ' reports it if it now exceeds Pres2.
    If ControlContext.TypeName = "PSV2" Then
      txtpres5.Text = VBUtils_class.FormatAsString(ControlContext.Pres5.Value(cbopres5uom.Text), Utils.numform)
    End If
    pres_check()

  End Sub

  Private Sub pres3_mod()
    ' Pres3, the reseating pressure, is the lowest: at most Pres1 and Pres4.
    pres_limit(ControlContext.Pres3, txtpres3, cbopres3uom, Double.MinValue, Math.Min(ControlContext.Pres1.Value, ControlContext.Pres4.Value))
  End Sub

  ''' <summary>
  ''' Pres4 is kept between Pres3 and Pres2, the same pairs pres_check tests for it.
  ''' </summary>
  Private Sub pres4_mod()
    pres_limit(ControlContext.Pres4, txtpres4, cbopres4uom, ControlContext.Pres3.Value, ControlContext.Pres2.Value)
  End Sub

  ''' <summary>
  ''' Pres5 is kept between Pres1 and Pres2; this runs for any type, while pres_check tests Pres5
  ''' only for a PSV2.
  ''' </summary>
  Private Sub pres5_mod()
    pres_limit(ControlContext.Pres5, txtpres5, cbopres5uom, ControlContext.Pres1.Value, ControlContext.Pres2.Value)
  End Sub

  ''' <summary>
  ''' As pres2_mod does for Pres2: a stored pressure outside low..high is moved to the nearer bound,
  ''' shown again in its box's unit and signalled by a beep; then the whole order is checked.
  ''' </summary>
  Private Sub pres_limit(ByVal pressure As Object, ByVal box As TextBox, ByVal unitCombo As ComboBox, ByVal low As Double, ByVal high As Double)
    ' pressure is declared as Object, so Value and Value(unit) are bound late at run time; the
    ' bounds are compared with this stored value, read without a unit.
    Dim stored As Double = pressure.Value
    If stored < low Or stored > high Then
      ' Clamping is Max then Min: with low 5 and high 10, a stored 12 gives Max(12, 5) = 12 and
      ' then Min(12, 10) = 10, and a stored 3 gives 5. With Double.MinValue as low, as pres3_mod
      ' passes, only the upper bound acts.
      pressure.Value = Math.Min(Math.Max(stored, low), high)
      box.Text = VBUtils_class.FormatAsString(pressure.Value(unitCombo.Text), Utils.numform)
      Beep()
    End If
    pres_check()
  End Sub

  ''' <summary>
  ''' Checks the order of the stored pressures that the hysteresis diagram rests on: Pres3 &lt;=
  ''' Pres1 &lt;= Pres2, Pres3 &lt;= Pres4 &lt;= Pres2 and, for a PSV2, Pres1 &lt;= Pres5 &lt;= Pres2.
  ''' The pairs out of order are named in lblrunstat, in red; that message is cleared when all hold.
  ''' </summary>
  Private Sub pres_check()
    ' Each pair holds two names for ControlContext.Resolve, the first expected not to exceed the
    ' second; equal values pass because only a strict greater-than is reported.
    Dim order As New List(Of String()) From {({"Pres3", "Pres1"}), ({"Pres1", "Pres2"}), ({"Pres3", "Pres4"}), ({"Pres4", "Pres2"})}
    If ControlContext.TypeName = "PSV2" Then
      order.Add({"Pres1", "Pres5"})
      order.Add({"Pres5", "Pres2"})
    End If
    Dim wrong As New List(Of String)
    For Each pair In order
      ' Every pair is tested, so several faults are listed together; for example Pres1 = 10 and
      ' Pres2 = 9, with the rest in order, gives "Pressures out of order: Pres1 > Pres2".
      If ControlContext.Resolve(pair(0)).Value > ControlContext.Resolve(pair(1)).Value Then wrong.Add(pair(0) & " > " & pair(1))
    Next
    If wrong.Count > 0 Then
      lblrunstat.ForeColor = Color.Red
      lblrunstat.Text = "Pressures out of order: " & String.Join(", ", wrong)
    ElseIf lblrunstat.Text.StartsWith("Pressures out of order") Then
      lblrunstat.Text = ""
    End If
  End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Runtime.InteropServices.ProgId("FenneVo38_0.TeeSplitterConf")> Partial Class TeeSplitterConf
    Inherits DynamicsShared.UserControlBase


    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmdhelp = New System.Windows.Forms.Button()
        Me.cmdinitial = New System.Windows.Forms.Button()
        Me.txtdiameter = New System.Windows.Forms.TextBox()
        Me.Frmariables = New System.Windows.Forms.GroupBox()
        Me.txtkhead = New System.Windows.Forms.TextBox()
        Me.txtkheadrev = New System.Windows.Forms.TextBox()
        Me.txtsplitleg = New System.Windows.Forms.TextBox()
        Me.cbodiamuom = New System.Windows.Forms.ComboBox()
        Me.lbldiameter = New System.Windows.Forms.Label()
        Me.lblkhead = New System.Windows.Forms.Label()
        Me.lblkheadrev = New System.Windows.Forms.Label()
        Me.lblsplitleg = New System.Windows.Forms.Label()
        Me.lblvalidphase = New System.Windows.Forms.Label()
        Me.cbocomponentlist = New System.Windows.Forms.ComboBox()
        Me.cbovalidphases = New System.Windows.Forms.ComboBox()
        Me.FrmProps = New System.Windows.Forms.GroupBox()
        Me.lblcomponentlist = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FrmMain = New System.Windows.Forms.Panel()
        Me.lblrunstat = New System.Windows.Forms.Label()
        Me.Frmariables.SuspendLayout()
        Me.FrmProps.SuspendLayout()
        Me.FrmMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdhelp
        '
        Me.cmdhelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdhelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdhelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdhelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdhelp.Location = New System.Drawing.Point(328, 325)
        Me.cmdhelp.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdhelp.Name = "cmdhelp"
        Me.cmdhelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdhelp.Size = New System.Drawing.Size(52, 23)
        Me.cmdhelp.TabIndex = 16
        Me.cmdhelp.Text = "&Help"
        Me.cmdhelp.UseVisualStyleBackColor = False
        '
        'cmdinitial
        '
        Me.cmdinitial.BackColor = System.Drawing.SystemColors.Control
        Me.cmdinitial.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdinitial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdinitial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdinitial.Location = New System.Drawing.Point(233, 325)
        Me.cmdinitial.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdinitial.Name = "cmdinitial"
        Me.cmdinitial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdinitial.Size = New System.Drawing.Size(84, 23)
        Me.cmdinitial.TabIndex = 17
        Me.cmdinitial.Text = "&Initialize"
        Me.cmdinitial.UseVisualStyleBackColor = False
        '
        'txtdiameter
        '
        Me.txtdiameter.AcceptsReturn = True
        Me.txtdiameter.BackColor = System.Drawing.SystemColors.Window
        Me.txtdiameter.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdiameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdiameter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdiameter.Location = New System.Drawing.Point(227, 30)
        Me.txtdiameter.Margin = New System.Windows.Forms.Padding(4)
        Me.txtdiameter.MaxLength = 0
        Me.txtdiameter.Name = "txtdiameter"
        Me.txtdiameter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdiameter.Size = New System.Drawing.Size(71, 20)
        Me.txtdiameter.TabIndex = 11
        '
        'Frmariables
        '
        Me.Frmariables.BackColor = System.Drawing.SystemColors.Control
        Me.Frmariables.Controls.Add(Me.txtdiameter)
        Me.Frmariables.Controls.Add(Me.txtkhead)
        Me.Frmariables.Controls.Add(Me.txtkheadrev)
        Me.Frmariables.Controls.Add(Me.txtsplitleg)
        Me.Frmariables.Controls.Add(Me.cbodiamuom)
        Me.Frmariables.Controls.Add(Me.lbldiameter)
        Me.Frmariables.Controls.Add(Me.lblkhead)
        Me.Frmariables.Controls.Add(Me.lblkheadrev)
        Me.Frmariables.Controls.Add(Me.lblsplitleg)
        Me.Frmariables.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frmariables.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frmariables.Location = New System.Drawing.Point(7, 118)
        Me.Frmariables.Margin = New System.Windows.Forms.Padding(4)
        Me.Frmariables.Name = "Frmariables"
        Me.Frmariables.Padding = New System.Windows.Forms.Padding(0)
        Me.Frmariables.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frmariables.Size = New System.Drawing.Size(375, 198)
        Me.Frmariables.TabIndex = 6
        Me.Frmariables.TabStop = False
        Me.Frmariables.Text = "Model Parameters"
        '
        'txtkhead
        '
        Me.txtkhead.AcceptsReturn = True
        Me.txtkhead.BackColor = System.Drawing.SystemColors.Window
        Me.txtkhead.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtkhead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtkhead.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtkhead.Location = New System.Drawing.Point(227, 69)
        Me.txtkhead.Margin = New System.Windows.Forms.Padding(4)
        Me.txtkhead.MaxLength = 0
        Me.txtkhead.Name = "txtkhead"
        Me.txtkhead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtkhead.Size = New System.Drawing.Size(71, 20)
        Me.txtkhead.TabIndex = 12
        '
        'txtkheadrev
        '
        Me.txtkheadrev.AcceptsReturn = True
        Me.txtkheadrev.BackColor = System.Drawing.SystemColors.Window
        Me.txtkheadrev.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtkheadrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtkheadrev.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtkheadrev.Location = New System.Drawing.Point(227, 108)
        Me.txtkheadrev.Margin = New System.Windows.Forms.Padding(4)
        Me.txtkheadrev.MaxLength = 0
        Me.txtkheadrev.Name = "txtkheadrev"
        Me.txtkheadrev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtkheadrev.Size = New System.Drawing.Size(71, 20)
        Me.txtkheadrev.TabIndex = 13
        '
        'txtsplitleg
        '
        Me.txtsplitleg.AcceptsReturn = True
        Me.txtsplitleg.BackColor = System.Drawing.SystemColors.Window
        Me.txtsplitleg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtsplitleg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsplitleg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtsplitleg.Location = New System.Drawing.Point(227, 148)
        Me.txtsplitleg.Margin = New System.Windows.Forms.Padding(4)
        Me.txtsplitleg.MaxLength = 0
        Me.txtsplitleg.Name = "txtsplitleg"
        Me.txtsplitleg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtsplitleg.Size = New System.Drawing.Size(71, 20)
        Me.txtsplitleg.TabIndex = 10
        '
        'cbodiamuom
        '
        Me.cbodiamuom.BackColor = System.Drawing.SystemColors.Window
        Me.cbodiamuom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbodiamuom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbodiamuom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbodiamuom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbodiamuom.Location = New System.Drawing.Point(299, 29)
        Me.cbodiamuom.Margin = New System.Windows.Forms.Padding(4)
        Me.cbodiamuom.Name = "cbodiamuom"
        Me.cbodiamuom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbodiamuom.Size = New System.Drawing.Size(53, 21)
        Me.cbodiamuom.TabIndex = 15
        '
        'lbldiameter
        '
        Me.lbldiameter.BackColor = System.Drawing.SystemColors.Control
        Me.lbldiameter.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbldiameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldiameter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldiameter.Location = New System.Drawing.Point(21, 30)
        Me.lbldiameter.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbldiameter.Name = "lbldiameter"
        Me.lbldiameter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbldiameter.Size = New System.Drawing.Size(161, 21)
        Me.lbldiameter.TabIndex = 7
        Me.lbldiameter.Text = "Effective diameter:"
        '
        'lblkhead
        '
        Me.lblkhead.BackColor = System.Drawing.SystemColors.Control
        Me.lblkhead.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblkhead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkhead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkhead.Location = New System.Drawing.Point(21, 66)
        Me.lblkhead.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblkhead.Name = "lblkhead"
        Me.lblkhead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblkhead.Size = New System.Drawing.Size(204, 33)
        Me.lblkhead.TabIndex = 8
        Me.lblkhead.Text = "Number of velocity heads for forward flow from leg:"
        '
        'lblkheadrev
        '
        Me.lblkheadrev.BackColor = System.Drawing.SystemColors.Control
        Me.lblkheadrev.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblkheadrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkheadrev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkheadrev.Location = New System.Drawing.Point(21, 108)
        Me.lblkheadrev.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblkheadrev.Name = "lblkheadrev"
        Me.lblkheadrev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblkheadrev.Size = New System.Drawing.Size(204, 29)
        Me.lblkheadrev.TabIndex = 9
        Me.lblkheadrev.Text = "Number of velocity heads for reverse flow into leg:"
        '
        'lblsplitleg
        '
        Me.lblsplitleg.BackColor = System.Drawing.SystemColors.Control
        Me.lblsplitleg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblsplitleg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsplitleg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblsplitleg.Location = New System.Drawing.Point(21, 148)
        Me.lblsplitleg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblsplitleg.Name = "lblsplitleg"
        Me.lblsplitleg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblsplitleg.Size = New System.Drawing.Size(198, 34)
        Me.lblsplitleg.TabIndex = 10
        Me.lblsplitleg.Text = "Split fraction into leg (flow driven case):"
        '
        'lblvalidphase
        '
        Me.lblvalidphase.BackColor = System.Drawing.SystemColors.Control
        Me.lblvalidphase.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblvalidphase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblvalidphase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblvalidphase.Location = New System.Drawing.Point(21, 59)
        Me.lblvalidphase.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblvalidphase.Name = "lblvalidphase"
        Me.lblvalidphase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblvalidphase.Size = New System.Drawing.Size(119, 21)
        Me.lblvalidphase.TabIndex = 3
        Me.lblvalidphase.Text = "Valid phases:"
        '
        'cbocomponentlist
        '
        Me.cbocomponentlist.BackColor = System.Drawing.SystemColors.Window
        Me.cbocomponentlist.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbocomponentlist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocomponentlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocomponentlist.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbocomponentlist.Location = New System.Drawing.Point(213, 30)
        Me.cbocomponentlist.Margin = New System.Windows.Forms.Padding(4)
        Me.cbocomponentlist.Name = "cbocomponentlist"
        Me.cbocomponentlist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbocomponentlist.Size = New System.Drawing.Size(139, 21)
        Me.cbocomponentlist.TabIndex = 4
        '
        'cbovalidphases
        '
        Me.cbovalidphases.BackColor = System.Drawing.SystemColors.Window
        Me.cbovalidphases.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbovalidphases.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbovalidphases.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbovalidphases.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbovalidphases.Location = New System.Drawing.Point(213, 59)
        Me.cbovalidphases.Margin = New System.Windows.Forms.Padding(4)
        Me.cbovalidphases.Name = "cbovalidphases"
        Me.cbovalidphases.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbovalidphases.Size = New System.Drawing.Size(139, 21)
        Me.cbovalidphases.TabIndex = 5
        '
        'FrmProps
        '
        Me.FrmProps.BackColor = System.Drawing.SystemColors.Control
        Me.FrmProps.Controls.Add(Me.cbocomponentlist)
        Me.FrmProps.Controls.Add(Me.cbovalidphases)
        Me.FrmProps.Controls.Add(Me.lblcomponentlist)
        Me.FrmProps.Controls.Add(Me.lblvalidphase)
        Me.FrmProps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmProps.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrmProps.Location = New System.Drawing.Point(7, 10)
        Me.FrmProps.Margin = New System.Windows.Forms.Padding(4)
        Me.FrmProps.Name = "FrmProps"
        Me.FrmProps.Padding = New System.Windows.Forms.Padding(0)
        Me.FrmProps.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrmProps.Size = New System.Drawing.Size(375, 100)
        Me.FrmProps.TabIndex = 1
        Me.FrmProps.TabStop = False
        Me.FrmProps.Text = "Model Properties"
        '
        'lblcomponentlist
        '
        Me.lblcomponentlist.BackColor = System.Drawing.SystemColors.Control
        Me.lblcomponentlist.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblcomponentlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcomponentlist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblcomponentlist.Location = New System.Drawing.Point(21, 30)
        Me.lblcomponentlist.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblcomponentlist.Name = "lblcomponentlist"
        Me.lblcomponentlist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblcomponentlist.Size = New System.Drawing.Size(161, 21)
        Me.lblcomponentlist.TabIndex = 2
        Me.lblcomponentlist.Text = "Property component list:"
        '
        'FrmMain
        '
        Me.FrmMain.BackColor = System.Drawing.SystemColors.Control
        Me.FrmMain.Controls.Add(Me.lblrunstat)
        Me.FrmMain.Controls.Add(Me.FrmProps)
        Me.FrmMain.Controls.Add(Me.Frmariables)
        Me.FrmMain.Controls.Add(Me.cmdhelp)
        Me.FrmMain.Controls.Add(Me.cmdinitial)
        Me.FrmMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrmMain.Location = New System.Drawing.Point(15, 5)
        Me.FrmMain.Margin = New System.Windows.Forms.Padding(4)
        Me.FrmMain.Name = "FrmMain"
        Me.FrmMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrmMain.Size = New System.Drawing.Size(398, 386)
        Me.FrmMain.TabIndex = 0
        Me.FrmMain.Text = "Frame1"
        '
        'lblrunstat
        '
        Me.lblrunstat.BackColor = System.Drawing.SystemColors.Control
        Me.lblrunstat.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblrunstat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrunstat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblrunstat.Location = New System.Drawing.Point(16, 325)
        Me.lblrunstat.Name = "lblrunstat"
        Me.lblrunstat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblrunstat.Size = New System.Drawing.Size(210, 50)
        Me.lblrunstat.TabIndex = 6
        '
        'TeeSplitterConf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FrmMain)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "TeeSplitterConf"
        Me.Size = New System.Drawing.Size(418, 403)
        Me.Frmariables.ResumeLayout(False)
        Me.Frmariables.PerformLayout()
        Me.FrmProps.ResumeLayout(False)
        Me.FrmMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents cmdhelp As System.Windows.Forms.Button
    Public WithEvents cmdinitial As System.Windows.Forms.Button
    Public WithEvents txtdiameter As System.Windows.Forms.TextBox
    Public WithEvents Frmariables As System.Windows.Forms.GroupBox
    Public WithEvents txtkhead As System.Windows.Forms.TextBox
    Public WithEvents txtkheadrev As System.Windows.Forms.TextBox
    Public WithEvents txtsplitleg As System.Windows.Forms.TextBox
    Public WithEvents cbodiamuom As System.Windows.Forms.ComboBox
    Public WithEvents lbldiameter As System.Windows.Forms.Label
    Public WithEvents lblkhead As System.Windows.Forms.Label
    Public WithEvents lblkheadrev As System.Windows.Forms.Label
    Public WithEvents lblsplitleg As System.Windows.Forms.Label
    Public WithEvents lblvalidphase As System.Windows.Forms.Label
    Public WithEvents cbocomponentlist As System.Windows.Forms.ComboBox
    Public WithEvents cbovalidphases As System.Windows.Forms.ComboBox
    Public WithEvents FrmProps As System.Windows.Forms.GroupBox
    Public WithEvents lblcomponentlist As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents FrmMain As System.Windows.Forms.Panel
    Public WithEvents lblrunstat As System.Windows.Forms.Label

End Class

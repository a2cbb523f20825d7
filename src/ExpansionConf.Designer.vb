<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpansionConf
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.lbldiamin = New System.Windows.Forms.Label()
		Me.lbldiamout = New System.Windows.Forms.Label()
		Me.cbocomponentlist = New System.Windows.Forms.ComboBox()
		Me.cbovalidphases = New System.Windows.Forms.ComboBox()
		Me.cbofitmode = New System.Windows.Forms.ComboBox()
		Me.CboCalcMethod = New System.Windows.Forms.ComboBox()
		Me.lblcomponentlist = New System.Windows.Forms.Label()
		Me.lblvalidphase = New System.Windows.Forms.Label()
		Me.cbodiaminuom = New System.Windows.Forms.ComboBox()
		Me.txtdiamout = New System.Windows.Forms.TextBox()
		Me.cbodiamoutuom = New System.Windows.Forms.ComboBox()
		Me.lblfitmode = New System.Windows.Forms.Label()
		Me.LblCalcMethod = New System.Windows.Forms.Label()
		Me.Frmparam = New System.Windows.Forms.GroupBox()
		Me.FrmMain = New System.Windows.Forms.Panel()
		Me.Frmsettings = New System.Windows.Forms.GroupBox()
		Me.txtdiamin = New System.Windows.Forms.TextBox()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdinitial = New System.Windows.Forms.Button()
		Me.cmdhelp = New System.Windows.Forms.Button()
		Me.lblrunstat = New System.Windows.Forms.Label()
		Me.Frmparam.SuspendLayout()
		Me.FrmMain.SuspendLayout()
		Me.Frmsettings.SuspendLayout()
		Me.SuspendLayout()
		'
		'lbldiamin
		'
		Me.lbldiamin.BackColor = System.Drawing.SystemColors.Control
		Me.lbldiamin.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbldiamin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbldiamin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbldiamin.Location = New System.Drawing.Point(16, 24)
		Me.lbldiamin.Name = "lbldiamin"
		Me.lbldiamin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbldiamin.Size = New System.Drawing.Size(101, 17)
		Me.lbldiamin.TabIndex = 11
		Me.lbldiamin.Text = "Inlet diameter:"
		'
		'lbldiamout
		'
		Me.lbldiamout.BackColor = System.Drawing.SystemColors.Control
		Me.lbldiamout.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbldiamout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbldiamout.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbldiamout.Location = New System.Drawing.Point(18, 48)
		Me.lbldiamout.Name = "lbldiamout"
		Me.lbldiamout.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbldiamout.Size = New System.Drawing.Size(105, 17)
		Me.lbldiamout.TabIndex = 14
		Me.lbldiamout.Text = "Outlet diameter:"
		'
		'cbocomponentlist
		'
		Me.cbocomponentlist.BackColor = System.Drawing.SystemColors.Window
		Me.cbocomponentlist.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbocomponentlist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbocomponentlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbocomponentlist.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbocomponentlist.Location = New System.Drawing.Point(147, 26)
		Me.cbocomponentlist.Name = "cbocomponentlist"
		Me.cbocomponentlist.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbocomponentlist.Size = New System.Drawing.Size(169, 21)
		Me.cbocomponentlist.TabIndex = 2
		'
		'cbovalidphases
		'
		Me.cbovalidphases.BackColor = System.Drawing.SystemColors.Window
		Me.cbovalidphases.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbovalidphases.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbovalidphases.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbovalidphases.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbovalidphases.Location = New System.Drawing.Point(147, 50)
		Me.cbovalidphases.Name = "cbovalidphases"
		Me.cbovalidphases.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbovalidphases.Size = New System.Drawing.Size(169, 21)
		Me.cbovalidphases.TabIndex = 4
		'
		'cbofitmode
		'
		Me.cbofitmode.BackColor = System.Drawing.SystemColors.Window
		Me.cbofitmode.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbofitmode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbofitmode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbofitmode.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbofitmode.Location = New System.Drawing.Point(147, 98)
		Me.cbofitmode.Name = "cbofitmode"
		Me.cbofitmode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbofitmode.Size = New System.Drawing.Size(169, 21)
		Me.cbofitmode.TabIndex = 6
		'
		'CboCalcMethod
		'
		Me.CboCalcMethod.BackColor = System.Drawing.SystemColors.Window
		Me.CboCalcMethod.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboCalcMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboCalcMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CboCalcMethod.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboCalcMethod.Location = New System.Drawing.Point(147, 74)
		Me.CboCalcMethod.Name = "CboCalcMethod"
		Me.CboCalcMethod.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboCalcMethod.Size = New System.Drawing.Size(169, 21)
		Me.CboCalcMethod.TabIndex = 18
		'
		'lblcomponentlist
		'
		Me.lblcomponentlist.BackColor = System.Drawing.SystemColors.Control
		Me.lblcomponentlist.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblcomponentlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblcomponentlist.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblcomponentlist.Location = New System.Drawing.Point(16, 28)
		Me.lblcomponentlist.Name = "lblcomponentlist"
		Me.lblcomponentlist.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblcomponentlist.Size = New System.Drawing.Size(125, 17)
		Me.lblcomponentlist.TabIndex = 3
		Me.lblcomponentlist.Text = "Property componentlist:"
		'
		'lblvalidphase
		'
		Me.lblvalidphase.BackColor = System.Drawing.SystemColors.Control
		Me.lblvalidphase.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblvalidphase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblvalidphase.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblvalidphase.Location = New System.Drawing.Point(16, 52)
		Me.lblvalidphase.Name = "lblvalidphase"
		Me.lblvalidphase.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblvalidphase.Size = New System.Drawing.Size(99, 17)
		Me.lblvalidphase.TabIndex = 5
		Me.lblvalidphase.Text = "Valid phases:"
		'
		'cbodiaminuom
		'
		Me.cbodiaminuom.BackColor = System.Drawing.SystemColors.Window
		Me.cbodiaminuom.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbodiaminuom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbodiaminuom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbodiaminuom.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbodiaminuom.Location = New System.Drawing.Point(243, 20)
		Me.cbodiaminuom.Name = "cbodiaminuom"
		Me.cbodiaminuom.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbodiaminuom.Size = New System.Drawing.Size(73, 21)
		Me.cbodiaminuom.TabIndex = 10
		'
		'txtdiamout
		'
		Me.txtdiamout.AcceptsReturn = True
		Me.txtdiamout.BackColor = System.Drawing.SystemColors.Window
		Me.txtdiamout.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtdiamout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtdiamout.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtdiamout.Location = New System.Drawing.Point(147, 44)
		Me.txtdiamout.MaxLength = 0
		Me.txtdiamout.Name = "txtdiamout"
		Me.txtdiamout.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtdiamout.Size = New System.Drawing.Size(93, 20)
		Me.txtdiamout.TabIndex = 12
		'
		'cbodiamoutuom
		'
		Me.cbodiamoutuom.BackColor = System.Drawing.SystemColors.Window
		Me.cbodiamoutuom.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbodiamoutuom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbodiamoutuom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbodiamoutuom.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbodiamoutuom.Location = New System.Drawing.Point(243, 44)
		Me.cbodiamoutuom.Name = "cbodiamoutuom"
		Me.cbodiamoutuom.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbodiamoutuom.Size = New System.Drawing.Size(73, 21)
		Me.cbodiamoutuom.TabIndex = 13
		'
		'lblfitmode
		'
		Me.lblfitmode.BackColor = System.Drawing.SystemColors.Control
		Me.lblfitmode.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblfitmode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblfitmode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblfitmode.Location = New System.Drawing.Point(16, 102)
		Me.lblfitmode.Name = "lblfitmode"
		Me.lblfitmode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblfitmode.Size = New System.Drawing.Size(111, 17)
		Me.lblfitmode.TabIndex = 7
		Me.lblfitmode.Text = "Fitting option:"
		'
		'LblCalcMethod
		'
		Me.LblCalcMethod.BackColor = System.Drawing.SystemColors.Control
		Me.LblCalcMethod.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblCalcMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblCalcMethod.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblCalcMethod.Location = New System.Drawing.Point(16, 78)
		Me.LblCalcMethod.Name = "LblCalcMethod"
		Me.LblCalcMethod.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblCalcMethod.Size = New System.Drawing.Size(101, 17)
		Me.LblCalcMethod.TabIndex = 19
		Me.LblCalcMethod.Text = "Calculation option:"
		'
		'Frmparam
		'
		Me.Frmparam.BackColor = System.Drawing.SystemColors.Control
		Me.Frmparam.Controls.Add(Me.cbocomponentlist)
		Me.Frmparam.Controls.Add(Me.cbovalidphases)
		Me.Frmparam.Controls.Add(Me.cbofitmode)
		Me.Frmparam.Controls.Add(Me.CboCalcMethod)
		Me.Frmparam.Controls.Add(Me.lblcomponentlist)
		Me.Frmparam.Controls.Add(Me.lblvalidphase)
		Me.Frmparam.Controls.Add(Me.lblfitmode)
		Me.Frmparam.Controls.Add(Me.LblCalcMethod)
		Me.Frmparam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frmparam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frmparam.Location = New System.Drawing.Point(9, 8)
		Me.Frmparam.Name = "Frmparam"
		Me.Frmparam.Padding = New System.Windows.Forms.Padding(0)
		Me.Frmparam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frmparam.Size = New System.Drawing.Size(353, 137)
		Me.Frmparam.TabIndex = 1
		Me.Frmparam.TabStop = False
		Me.Frmparam.Text = "Model Parameters"
		'
		'FrmMain
		'
		Me.FrmMain.BackColor = System.Drawing.SystemColors.Control
		Me.FrmMain.Controls.Add(Me.Frmparam)
		Me.FrmMain.Controls.Add(Me.Frmsettings)
		Me.FrmMain.Cursor = System.Windows.Forms.Cursors.Default
		Me.FrmMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FrmMain.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FrmMain.Location = New System.Drawing.Point(8, 4)
		Me.FrmMain.Name = "FrmMain"
		Me.FrmMain.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FrmMain.Size = New System.Drawing.Size(368, 245)
		Me.FrmMain.TabIndex = 0
		Me.FrmMain.Text = "Expansion/Contraction Configuration"
		'
		'Frmsettings
		'
		Me.Frmsettings.BackColor = System.Drawing.SystemColors.Control
		Me.Frmsettings.Controls.Add(Me.txtdiamin)
		Me.Frmsettings.Controls.Add(Me.cbodiaminuom)
		Me.Frmsettings.Controls.Add(Me.txtdiamout)
		Me.Frmsettings.Controls.Add(Me.cbodiamoutuom)
		Me.Frmsettings.Controls.Add(Me.lbldiamin)
		Me.Frmsettings.Controls.Add(Me.lbldiamout)
		Me.Frmsettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frmsettings.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frmsettings.Location = New System.Drawing.Point(7, 156)
		Me.Frmsettings.Name = "Frmsettings"
		Me.Frmsettings.Padding = New System.Windows.Forms.Padding(0)
		Me.Frmsettings.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frmsettings.Size = New System.Drawing.Size(355, 77)
		Me.Frmsettings.TabIndex = 8
		Me.Frmsettings.TabStop = False
		Me.Frmsettings.Text = "Dimensions"
		'
		'txtdiamin
		'
		Me.txtdiamin.AcceptsReturn = True
		Me.txtdiamin.BackColor = System.Drawing.SystemColors.Window
		Me.txtdiamin.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtdiamin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtdiamin.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtdiamin.Location = New System.Drawing.Point(147, 20)
		Me.txtdiamin.MaxLength = 0
		Me.txtdiamin.Name = "txtdiamin"
		Me.txtdiamin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtdiamin.Size = New System.Drawing.Size(93, 20)
		Me.txtdiamin.TabIndex = 7
		'
		'cmdinitial
		'
		Me.cmdinitial.BackColor = System.Drawing.SystemColors.Control
		Me.cmdinitial.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdinitial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdinitial.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdinitial.Location = New System.Drawing.Point(224, 260)
		Me.cmdinitial.Name = "cmdinitial"
		Me.cmdinitial.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdinitial.Size = New System.Drawing.Size(77, 23)
		Me.cmdinitial.TabIndex = 18
		Me.cmdinitial.Text = "&Initialize"
		Me.cmdinitial.UseVisualStyleBackColor = False
		'
		'cmdhelp
		'
		Me.cmdhelp.BackColor = System.Drawing.SystemColors.Control
		Me.cmdhelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdhelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdhelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdhelp.Location = New System.Drawing.Point(306, 260)
		Me.cmdhelp.Name = "cmdhelp"
		Me.cmdhelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdhelp.Size = New System.Drawing.Size(65, 23)
		Me.cmdhelp.TabIndex = 20
		Me.cmdhelp.Text = "&Help"
		Me.cmdhelp.UseVisualStyleBackColor = False
		'
		'lblrunstat
		'
		Me.lblrunstat.BackColor = System.Drawing.SystemColors.Control
		Me.lblrunstat.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblrunstat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblrunstat.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblrunstat.Location = New System.Drawing.Point(19, 260)
		Me.lblrunstat.Name = "lblrunstat"
		Me.lblrunstat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblrunstat.Size = New System.Drawing.Size(199, 57)
		Me.lblrunstat.TabIndex = 19
		'
		'ExpansionConf
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.cmdinitial)
		Me.Controls.Add(Me.cmdhelp)
		Me.Controls.Add(Me.lblrunstat)
		Me.Controls.Add(Me.FrmMain)
		Me.Name = "ExpansionConf"
		Me.Size = New System.Drawing.Size(382, 321)
		Me.Frmparam.ResumeLayout(False)
		Me.FrmMain.ResumeLayout(False)
		Me.Frmsettings.ResumeLayout(False)
		Me.Frmsettings.PerformLayout()
		Me.ResumeLayout(False)
	End Sub
	Public WithEvents lbldiamin As System.Windows.Forms.Label
	Public WithEvents lbldiamout As System.Windows.Forms.Label
	Public WithEvents cbocomponentlist As System.Windows.Forms.ComboBox
	Public WithEvents cbovalidphases As System.Windows.Forms.ComboBox
	Public WithEvents cbofitmode As System.Windows.Forms.ComboBox
    Public WithEvents CboCalcMethod As System.Windows.Forms.ComboBox
    Public WithEvents lblcomponentlist As System.Windows.Forms.Label
	Public WithEvents lblvalidphase As System.Windows.Forms.Label
	Public WithEvents cbodiaminuom As System.Windows.Forms.ComboBox
	Public WithEvents txtdiamout As System.Windows.Forms.TextBox
	Public WithEvents cbodiamoutuom As System.Windows.Forms.ComboBox
	Public WithEvents lblfitmode As System.Windows.Forms.Label
    Public WithEvents LblCalcMethod As System.Windows.Forms.Label
    Public WithEvents Frmparam As System.Windows.Forms.GroupBox
	Public WithEvents FrmMain As System.Windows.Forms.Panel
	Public WithEvents Frmsettings As System.Windows.Forms.GroupBox
	Public WithEvents txtdiamin As System.Windows.Forms.TextBox
	Public WithEvents cmdinitial As System.Windows.Forms.Button
	Public WithEvents cmdhelp As System.Windows.Forms.Button
	Public WithEvents lblrunstat As System.Windows.Forms.Label
#End Region 

End Class

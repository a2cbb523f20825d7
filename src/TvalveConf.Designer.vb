Partial Class TvalveConf
    Inherits DynamicsShared.UserControlBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.FrmMain = New System.Windows.Forms.Panel()
        Me.lblrunstat = New System.Windows.Forms.Label()
        Me.cmdinitial = New System.Windows.Forms.Button()
        Me.cmdhelp = New System.Windows.Forms.Button()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Frmpsvparam = New System.Windows.Forms.GroupBox()
        Me.cbovalchar = New System.Windows.Forms.ComboBox()
        Me.cbovalidphases = New System.Windows.Forms.ComboBox()
        Me.cbocomponentlist = New System.Windows.Forms.ComboBox()
        Me.cboFlash = New System.Windows.Forms.ComboBox()
        Me.lblvalchar = New System.Windows.Forms.Label()
        Me.lblvalidphase = New System.Windows.Forms.Label()
        Me.lblcomponentlist = New System.Windows.Forms.Label()
        Me.lblFlash = New System.Windows.Forms.Label()
        Me.Frmhyspec = New System.Windows.Forms.GroupBox()
        Me.txttpos = New System.Windows.Forms.TextBox()
        Me.cbotposuom = New System.Windows.Forms.ComboBox()
        Me.lbltpos = New System.Windows.Forms.Label()
        Me.Frmdim = New System.Windows.Forms.GroupBox()
        Me.cbodiamuom = New System.Windows.Forms.ComboBox()
        Me.txtdiam = New System.Windows.Forms.TextBox()
        Me.txtdiamout = New System.Windows.Forms.TextBox()
        Me.cbodiamoutuom = New System.Windows.Forms.ComboBox()
        Me.txtdiamin = New System.Windows.Forms.TextBox()
        Me.cbodiaminuom = New System.Windows.Forms.ComboBox()
        Me.lbldiam = New System.Windows.Forms.Label()
        Me.lbldiamout = New System.Windows.Forms.Label()
        Me.lbldiamin = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.txtkv = New System.Windows.Forms.TextBox()
        Me.cboflwmeth = New System.Windows.Forms.ComboBox()
        Me.txtalpha2 = New System.Windows.Forms.TextBox()
        Me.txtalpha1 = New System.Windows.Forms.TextBox()
        Me.lblkv = New System.Windows.Forms.Label()
        Me.lblflwmeth = New System.Windows.Forms.Label()
        Me.lblalpha2 = New System.Windows.Forms.Label()
        Me.lblalpha1 = New System.Windows.Forms.Label()
        Me.FrmStag = New System.Windows.Forms.GroupBox()
        Me.ChkInStagP = New System.Windows.Forms.CheckBox()
        Me.cbostagcalc = New System.Windows.Forms.ComboBox()
        Me.LblInStagP = New System.Windows.Forms.Label()
        Me.lblStagCalc = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Frame3 = New System.Windows.Forms.Panel()
        Me.UltraGrid_Grdusrtab = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.cmdsave = New System.Windows.Forms.Button()
        Me.cmdLoad = New System.Windows.Forms.Button()
        Me.txtNumPoints = New System.Windows.Forms.TextBox()
        Me.txtCharTitle = New System.Windows.Forms.TextBox()
        Me.cmdUDiag = New System.Windows.Forms.Button()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.lblNumPoints = New System.Windows.Forms.Label()
        Me.lbluchardesc = New System.Windows.Forms.Label()
        Me.cmdUConf = New System.Windows.Forms.Button()
        Me.pctGraphChar = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.chkKv = New System.Windows.Forms.CheckBox()
        Me.frmVapVisc = New System.Windows.Forms.GroupBox()
        Me.chkVapVisc = New System.Windows.Forms.CheckBox()
        Me.txtVapVisc = New System.Windows.Forms.TextBox()
        Me.lblVapVisc = New System.Windows.Forms.Label()
        Me.frmviscosity = New System.Windows.Forms.GroupBox()
        Me.txtVisA = New System.Windows.Forms.TextBox()
        Me.chkLiqVisc = New System.Windows.Forms.CheckBox()
        Me.txtVisB = New System.Windows.Forms.TextBox()
        Me.lblA = New System.Windows.Forms.Label()
        Me.lblB = New System.Windows.Forms.Label()
        Me.FrmMain.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Frmpsvparam.SuspendLayout()
        Me.Frmhyspec.SuspendLayout()
        Me.Frmdim.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.FrmStag.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.UltraGrid_Grdusrtab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctGraphChar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.frmVapVisc.SuspendLayout()
        Me.frmviscosity.SuspendLayout()
        Me.SuspendLayout()
        '
        'FrmMain
        '
        Me.FrmMain.Controls.Add(Me.lblrunstat)
        Me.FrmMain.Controls.Add(Me.cmdinitial)
        Me.FrmMain.Controls.Add(Me.cmdhelp)
        Me.FrmMain.Controls.Add(Me.TabControl)
        Me.FrmMain.Location = New System.Drawing.Point(3, 1)
        Me.FrmMain.Name = "FrmMain"
        Me.FrmMain.Size = New System.Drawing.Size(421, 479)
        Me.FrmMain.TabIndex = 0
        '
        'lblrunstat
        '
        Me.lblrunstat.BackColor = System.Drawing.SystemColors.Control
        Me.lblrunstat.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblrunstat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrunstat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblrunstat.Location = New System.Drawing.Point(21, 409)
        Me.lblrunstat.Name = "lblrunstat"
        Me.lblrunstat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblrunstat.Size = New System.Drawing.Size(253, 50)
        Me.lblrunstat.TabIndex = 2
        '
        'cmdinitial
        '
        Me.cmdinitial.BackColor = System.Drawing.SystemColors.Control
        Me.cmdinitial.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdinitial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdinitial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdinitial.Location = New System.Drawing.Point(280, 408)
        Me.cmdinitial.Name = "cmdinitial"
        Me.cmdinitial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdinitial.Size = New System.Drawing.Size(75, 23)
        Me.cmdinitial.TabIndex = 1
        Me.cmdinitial.Text = "Initialize"
        Me.cmdinitial.UseVisualStyleBackColor = False
        '
        'cmdhelp
        '
        Me.cmdhelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdhelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdhelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdhelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdhelp.Location = New System.Drawing.Point(360, 408)
        Me.cmdhelp.Name = "cmdhelp"
        Me.cmdhelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdhelp.Size = New System.Drawing.Size(59, 23)
        Me.cmdhelp.TabIndex = 3
        Me.cmdhelp.Text = "&Help"
        Me.cmdhelp.UseVisualStyleBackColor = False
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabControl.Location = New System.Drawing.Point(3, 1)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(419, 405)
        Me.TabControl.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Frmpsvparam)
        Me.TabPage1.Controls.Add(Me.Frmhyspec)
        Me.TabPage1.Controls.Add(Me.Frmdim)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(411, 379)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Type"
        '
        'Frmpsvparam
        '
        Me.Frmpsvparam.BackColor = System.Drawing.SystemColors.Control
        Me.Frmpsvparam.Controls.Add(Me.cbovalchar)
        Me.Frmpsvparam.Controls.Add(Me.cbovalidphases)
        Me.Frmpsvparam.Controls.Add(Me.cbocomponentlist)
        Me.Frmpsvparam.Controls.Add(Me.cboFlash)
        Me.Frmpsvparam.Controls.Add(Me.lblvalchar)
        Me.Frmpsvparam.Controls.Add(Me.lblvalidphase)
        Me.Frmpsvparam.Controls.Add(Me.lblcomponentlist)
        Me.Frmpsvparam.Controls.Add(Me.lblFlash)
        Me.Frmpsvparam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frmpsvparam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frmpsvparam.Location = New System.Drawing.Point(28, 23)
        Me.Frmpsvparam.Name = "Frmpsvparam"
        Me.Frmpsvparam.Padding = New System.Windows.Forms.Padding(0)
        Me.Frmpsvparam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frmpsvparam.Size = New System.Drawing.Size(339, 119)
        Me.Frmpsvparam.TabIndex = 9
        Me.Frmpsvparam.TabStop = False
        Me.Frmpsvparam.Text = "Model Parameters"
        '
        'cbovalchar
        '
        Me.cbovalchar.BackColor = System.Drawing.SystemColors.Window
        Me.cbovalchar.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbovalchar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbovalchar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbovalchar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbovalchar.Location = New System.Drawing.Point(136, 68)
        Me.cbovalchar.Name = "cbovalchar"
        Me.cbovalchar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbovalchar.Size = New System.Drawing.Size(169, 21)
        Me.cbovalchar.TabIndex = 10
        '
        'cbovalidphases
        '
        Me.cbovalidphases.BackColor = System.Drawing.SystemColors.Window
        Me.cbovalidphases.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbovalidphases.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbovalidphases.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbovalidphases.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbovalidphases.Location = New System.Drawing.Point(136, 44)
        Me.cbovalidphases.Name = "cbovalidphases"
        Me.cbovalidphases.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbovalidphases.Size = New System.Drawing.Size(169, 21)
        Me.cbovalidphases.TabIndex = 11
        '
        'cbocomponentlist
        '
        Me.cbocomponentlist.BackColor = System.Drawing.SystemColors.Window
        Me.cbocomponentlist.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbocomponentlist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocomponentlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocomponentlist.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbocomponentlist.Location = New System.Drawing.Point(136, 20)
        Me.cbocomponentlist.Name = "cbocomponentlist"
        Me.cbocomponentlist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbocomponentlist.Size = New System.Drawing.Size(169, 21)
        Me.cbocomponentlist.TabIndex = 12
        '
        'cboFlash
        '
        Me.cboFlash.BackColor = System.Drawing.SystemColors.Window
        Me.cboFlash.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFlash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFlash.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFlash.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFlash.Location = New System.Drawing.Point(136, 92)
        Me.cboFlash.Name = "cboFlash"
        Me.cboFlash.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFlash.Size = New System.Drawing.Size(169, 21)
        Me.cboFlash.TabIndex = 53
        '
        'lblvalchar
        '
        Me.lblvalchar.BackColor = System.Drawing.SystemColors.Control
        Me.lblvalchar.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblvalchar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblvalchar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblvalchar.Location = New System.Drawing.Point(16, 72)
        Me.lblvalchar.Name = "lblvalchar"
        Me.lblvalchar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblvalchar.Size = New System.Drawing.Size(161, 17)
        Me.lblvalchar.TabIndex = 14
        Me.lblvalchar.Text = "Valve characteristics:"
        '
        'lblvalidphase
        '
        Me.lblvalidphase.BackColor = System.Drawing.SystemColors.Control
        Me.lblvalidphase.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblvalidphase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblvalidphase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblvalidphase.Location = New System.Drawing.Point(16, 48)
        Me.lblvalidphase.Name = "lblvalidphase"
        Me.lblvalidphase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblvalidphase.Size = New System.Drawing.Size(161, 17)
        Me.lblvalidphase.TabIndex = 15
        Me.lblvalidphase.Text = "Valid phases:"
        '
        'lblcomponentlist
        '
        Me.lblcomponentlist.BackColor = System.Drawing.SystemColors.Control
        Me.lblcomponentlist.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblcomponentlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcomponentlist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblcomponentlist.Location = New System.Drawing.Point(16, 24)
        Me.lblcomponentlist.Name = "lblcomponentlist"
        Me.lblcomponentlist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblcomponentlist.Size = New System.Drawing.Size(169, 17)
        Me.lblcomponentlist.TabIndex = 16
        Me.lblcomponentlist.Text = "Property componentlist:"
        '
        'lblFlash
        '
        Me.lblFlash.BackColor = System.Drawing.SystemColors.Control
        Me.lblFlash.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFlash.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlash.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFlash.Location = New System.Drawing.Point(16, 96)
        Me.lblFlash.Name = "lblFlash"
        Me.lblFlash.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFlash.Size = New System.Drawing.Size(113, 17)
        Me.lblFlash.TabIndex = 17
        Me.lblFlash.Text = "Flash calculation:"
        '
        'Frmhyspec
        '
        Me.Frmhyspec.BackColor = System.Drawing.SystemColors.Control
        Me.Frmhyspec.Controls.Add(Me.txttpos)
        Me.Frmhyspec.Controls.Add(Me.cbotposuom)
        Me.Frmhyspec.Controls.Add(Me.lbltpos)
        Me.Frmhyspec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frmhyspec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frmhyspec.Location = New System.Drawing.Point(28, 277)
        Me.Frmhyspec.Name = "Frmhyspec"
        Me.Frmhyspec.Padding = New System.Windows.Forms.Padding(0)
        Me.Frmhyspec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frmhyspec.Size = New System.Drawing.Size(339, 53)
        Me.Frmhyspec.TabIndex = 5
        Me.Frmhyspec.TabStop = False
        Me.Frmhyspec.Text = "Valve Opening"
        '
        'txttpos
        '
        Me.txttpos.AcceptsReturn = True
        Me.txttpos.BackColor = System.Drawing.SystemColors.Window
        Me.txttpos.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txttpos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttpos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txttpos.Location = New System.Drawing.Point(136, 20)
        Me.txttpos.MaxLength = 0
        Me.txttpos.Name = "txttpos"
        Me.txttpos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttpos.Size = New System.Drawing.Size(95, 20)
        Me.txttpos.TabIndex = 63
        '
        'cbotposuom
        '
        Me.cbotposuom.BackColor = System.Drawing.SystemColors.Window
        Me.cbotposuom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbotposuom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbotposuom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbotposuom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbotposuom.Location = New System.Drawing.Point(234, 20)
        Me.cbotposuom.Name = "cbotposuom"
        Me.cbotposuom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbotposuom.Size = New System.Drawing.Size(71, 21)
        Me.cbotposuom.TabIndex = 7
        '
        'lbltpos
        '
        Me.lbltpos.BackColor = System.Drawing.SystemColors.Control
        Me.lbltpos.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbltpos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltpos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbltpos.Location = New System.Drawing.Point(16, 24)
        Me.lbltpos.Name = "lbltpos"
        Me.lbltpos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbltpos.Size = New System.Drawing.Size(119, 17)
        Me.lbltpos.TabIndex = 8
        Me.lbltpos.Text = "Valve position:"
        '
        'Frmdim
        '
        Me.Frmdim.BackColor = System.Drawing.SystemColors.Control
        Me.Frmdim.Controls.Add(Me.cbodiamuom)
        Me.Frmdim.Controls.Add(Me.txtdiam)
        Me.Frmdim.Controls.Add(Me.txtdiamout)
        Me.Frmdim.Controls.Add(Me.cbodiamoutuom)
        Me.Frmdim.Controls.Add(Me.txtdiamin)
        Me.Frmdim.Controls.Add(Me.cbodiaminuom)
        Me.Frmdim.Controls.Add(Me.lbldiam)
        Me.Frmdim.Controls.Add(Me.lbldiamout)
        Me.Frmdim.Controls.Add(Me.lbldiamin)
        Me.Frmdim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frmdim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frmdim.Location = New System.Drawing.Point(28, 159)
        Me.Frmdim.Name = "Frmdim"
        Me.Frmdim.Padding = New System.Windows.Forms.Padding(0)
        Me.Frmdim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frmdim.Size = New System.Drawing.Size(339, 101)
        Me.Frmdim.TabIndex = 18
        Me.Frmdim.TabStop = False
        Me.Frmdim.Text = "Dimensions"
        '
        'cbodiamuom
        '
        Me.cbodiamuom.BackColor = System.Drawing.SystemColors.Window
        Me.cbodiamuom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbodiamuom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbodiamuom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbodiamuom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbodiamuom.Location = New System.Drawing.Point(232, 18)
        Me.cbodiamuom.Name = "cbodiamuom"
        Me.cbodiamuom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbodiamuom.Size = New System.Drawing.Size(73, 21)
        Me.cbodiamuom.TabIndex = 19
        '
        'txtdiam
        '
        Me.txtdiam.AcceptsReturn = True
        Me.txtdiam.BackColor = System.Drawing.SystemColors.Window
        Me.txtdiam.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdiam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdiam.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdiam.Location = New System.Drawing.Point(136, 18)
        Me.txtdiam.MaxLength = 0
        Me.txtdiam.Name = "txtdiam"
        Me.txtdiam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdiam.Size = New System.Drawing.Size(93, 20)
        Me.txtdiam.TabIndex = 20
        '
        'txtdiamout
        '
        Me.txtdiamout.AcceptsReturn = True
        Me.txtdiamout.BackColor = System.Drawing.SystemColors.Window
        Me.txtdiamout.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdiamout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdiamout.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdiamout.Location = New System.Drawing.Point(136, 66)
        Me.txtdiamout.MaxLength = 0
        Me.txtdiamout.Name = "txtdiamout"
        Me.txtdiamout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdiamout.Size = New System.Drawing.Size(93, 20)
        Me.txtdiamout.TabIndex = 46
        '
        'cbodiamoutuom
        '
        Me.cbodiamoutuom.BackColor = System.Drawing.SystemColors.Window
        Me.cbodiamoutuom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbodiamoutuom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbodiamoutuom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbodiamoutuom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbodiamoutuom.Location = New System.Drawing.Point(232, 66)
        Me.cbodiamoutuom.Name = "cbodiamoutuom"
        Me.cbodiamoutuom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbodiamoutuom.Size = New System.Drawing.Size(73, 21)
        Me.cbodiamoutuom.TabIndex = 22
        '
        'txtdiamin
        '
        Me.txtdiamin.AcceptsReturn = True
        Me.txtdiamin.BackColor = System.Drawing.SystemColors.Window
        Me.txtdiamin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdiamin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdiamin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdiamin.Location = New System.Drawing.Point(136, 42)
        Me.txtdiamin.MaxLength = 0
        Me.txtdiamin.Name = "txtdiamin"
        Me.txtdiamin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdiamin.Size = New System.Drawing.Size(93, 20)
        Me.txtdiamin.TabIndex = 23
        '
        'cbodiaminuom
        '
        Me.cbodiaminuom.BackColor = System.Drawing.SystemColors.Window
        Me.cbodiaminuom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbodiaminuom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbodiaminuom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbodiaminuom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbodiaminuom.Location = New System.Drawing.Point(232, 42)
        Me.cbodiaminuom.Name = "cbodiaminuom"
        Me.cbodiaminuom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbodiaminuom.Size = New System.Drawing.Size(73, 21)
        Me.cbodiaminuom.TabIndex = 24
        '
        'lbldiam
        '
        Me.lbldiam.BackColor = System.Drawing.SystemColors.Control
        Me.lbldiam.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbldiam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldiam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldiam.Location = New System.Drawing.Point(16, 20)
        Me.lbldiam.Name = "lbldiam"
        Me.lbldiam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbldiam.Size = New System.Drawing.Size(97, 17)
        Me.lbldiam.TabIndex = 25
        Me.lbldiam.Text = "Throat diameter:"
        '
        'lbldiamout
        '
        Me.lbldiamout.BackColor = System.Drawing.SystemColors.Control
        Me.lbldiamout.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbldiamout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldiamout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldiamout.Location = New System.Drawing.Point(16, 68)
        Me.lbldiamout.Name = "lbldiamout"
        Me.lbldiamout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbldiamout.Size = New System.Drawing.Size(111, 17)
        Me.lbldiamout.TabIndex = 26
        Me.lbldiamout.Text = "Outlet diameter:"
        '
        'lbldiamin
        '
        Me.lbldiamin.BackColor = System.Drawing.SystemColors.Control
        Me.lbldiamin.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbldiamin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldiamin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldiamin.Location = New System.Drawing.Point(16, 44)
        Me.lbldiamin.Name = "lbldiamin"
        Me.lbldiamin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbldiamin.Size = New System.Drawing.Size(111, 17)
        Me.lbldiamin.TabIndex = 27
        Me.lbldiamin.Text = "Inlet diameter:"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.Frame1)
        Me.TabPage2.Controls.Add(Me.FrmStag)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(411, 379)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Flow Calculations"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txtkv)
        Me.Frame1.Controls.Add(Me.cboflwmeth)
        Me.Frame1.Controls.Add(Me.txtalpha2)
        Me.Frame1.Controls.Add(Me.txtalpha1)
        Me.Frame1.Controls.Add(Me.lblkv)
        Me.Frame1.Controls.Add(Me.lblflwmeth)
        Me.Frame1.Controls.Add(Me.lblalpha2)
        Me.Frame1.Controls.Add(Me.lblalpha1)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(27, 26)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(339, 203)
        Me.Frame1.TabIndex = 28
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Flow Calculation"
        '
        'txtkv
        '
        Me.txtkv.AcceptsReturn = True
        Me.txtkv.BackColor = System.Drawing.SystemColors.Window
        Me.txtkv.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtkv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtkv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtkv.Location = New System.Drawing.Point(176, 108)
        Me.txtkv.MaxLength = 0
        Me.txtkv.Name = "txtkv"
        Me.txtkv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtkv.Size = New System.Drawing.Size(97, 20)
        Me.txtkv.TabIndex = 29
        '
        'cboflwmeth
        '
        Me.cboflwmeth.BackColor = System.Drawing.SystemColors.Window
        Me.cboflwmeth.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboflwmeth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboflwmeth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboflwmeth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboflwmeth.Location = New System.Drawing.Point(146, 24)
        Me.cboflwmeth.Name = "cboflwmeth"
        Me.cboflwmeth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboflwmeth.Size = New System.Drawing.Size(129, 21)
        Me.cboflwmeth.TabIndex = 30
        '
        'txtalpha2
        '
        Me.txtalpha2.AcceptsReturn = True
        Me.txtalpha2.BackColor = System.Drawing.SystemColors.Window
        Me.txtalpha2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtalpha2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtalpha2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtalpha2.Location = New System.Drawing.Point(176, 84)
        Me.txtalpha2.MaxLength = 0
        Me.txtalpha2.Name = "txtalpha2"
        Me.txtalpha2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtalpha2.Size = New System.Drawing.Size(97, 20)
        Me.txtalpha2.TabIndex = 33
        '
        'txtalpha1
        '
        Me.txtalpha1.AcceptsReturn = True
        Me.txtalpha1.BackColor = System.Drawing.SystemColors.Window
        Me.txtalpha1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtalpha1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtalpha1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtalpha1.Location = New System.Drawing.Point(176, 60)
        Me.txtalpha1.MaxLength = 0
        Me.txtalpha1.Name = "txtalpha1"
        Me.txtalpha1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtalpha1.Size = New System.Drawing.Size(97, 20)
        Me.txtalpha1.TabIndex = 34
        '
        'lblkv
        '
        Me.lblkv.BackColor = System.Drawing.SystemColors.Control
        Me.lblkv.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblkv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkv.Location = New System.Drawing.Point(14, 114)
        Me.lblkv.Name = "lblkv"
        Me.lblkv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblkv.Size = New System.Drawing.Size(185, 17)
        Me.lblkv.TabIndex = 35
        Me.lblkv.Text = "Flow coefficient:"
        '
        'lblflwmeth
        '
        Me.lblflwmeth.BackColor = System.Drawing.SystemColors.Control
        Me.lblflwmeth.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblflwmeth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblflwmeth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblflwmeth.Location = New System.Drawing.Point(14, 28)
        Me.lblflwmeth.Name = "lblflwmeth"
        Me.lblflwmeth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblflwmeth.Size = New System.Drawing.Size(135, 17)
        Me.lblflwmeth.TabIndex = 36
        Me.lblflwmeth.Text = "Flow calculation method:"
        '
        'lblalpha2
        '
        Me.lblalpha2.BackColor = System.Drawing.SystemColors.Control
        Me.lblalpha2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblalpha2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblalpha2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblalpha2.Location = New System.Drawing.Point(14, 90)
        Me.lblalpha2.Name = "lblalpha2"
        Me.lblalpha2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblalpha2.Size = New System.Drawing.Size(193, 17)
        Me.lblalpha2.TabIndex = 38
        Me.lblalpha2.Text = "Discharge Coefficient (Vapor):"
        '
        'lblalpha1
        '
        Me.lblalpha1.BackColor = System.Drawing.SystemColors.Control
        Me.lblalpha1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblalpha1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblalpha1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblalpha1.Location = New System.Drawing.Point(14, 64)
        Me.lblalpha1.Name = "lblalpha1"
        Me.lblalpha1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblalpha1.Size = New System.Drawing.Size(213, 17)
        Me.lblalpha1.TabIndex = 39
        Me.lblalpha1.Text = "Discharge Coefficient (Liquid):"
        '
        'FrmStag
        '
        Me.FrmStag.BackColor = System.Drawing.SystemColors.Control
        Me.FrmStag.Controls.Add(Me.ChkInStagP)
        Me.FrmStag.Controls.Add(Me.cbostagcalc)
        Me.FrmStag.Controls.Add(Me.LblInStagP)
        Me.FrmStag.Controls.Add(Me.lblStagCalc)
        Me.FrmStag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmStag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrmStag.Location = New System.Drawing.Point(29, 251)
        Me.FrmStag.Name = "FrmStag"
        Me.FrmStag.Padding = New System.Windows.Forms.Padding(0)
        Me.FrmStag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrmStag.Size = New System.Drawing.Size(337, 97)
        Me.FrmStag.TabIndex = 64
        Me.FrmStag.TabStop = False
        Me.FrmStag.Text = "Stagnation Pressure"
        '
        'ChkInStagP
        '
        Me.ChkInStagP.BackColor = System.Drawing.SystemColors.Control
        Me.ChkInStagP.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkInStagP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkInStagP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkInStagP.Location = New System.Drawing.Point(202, 24)
        Me.ChkInStagP.Name = "ChkInStagP"
        Me.ChkInStagP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkInStagP.Size = New System.Drawing.Size(25, 25)
        Me.ChkInStagP.TabIndex = 65
        Me.ChkInStagP.UseVisualStyleBackColor = False
        '
        'cbostagcalc
        '
        Me.cbostagcalc.BackColor = System.Drawing.SystemColors.Window
        Me.cbostagcalc.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbostagcalc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbostagcalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbostagcalc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbostagcalc.Location = New System.Drawing.Point(202, 54)
        Me.cbostagcalc.Name = "cbostagcalc"
        Me.cbostagcalc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbostagcalc.Size = New System.Drawing.Size(121, 21)
        Me.cbostagcalc.TabIndex = 2
        '
        'LblInStagP
        '
        Me.LblInStagP.BackColor = System.Drawing.SystemColors.Control
        Me.LblInStagP.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInStagP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInStagP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblInStagP.Location = New System.Drawing.Point(16, 30)
        Me.LblInStagP.Name = "LblInStagP"
        Me.LblInStagP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInStagP.Size = New System.Drawing.Size(198, 19)
        Me.LblInStagP.TabIndex = 67
        Me.LblInStagP.Text = "PSV connected directly to vessel:"
        '
        'lblStagCalc
        '
        Me.lblStagCalc.BackColor = System.Drawing.SystemColors.Control
        Me.lblStagCalc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStagCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStagCalc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStagCalc.Location = New System.Drawing.Point(16, 56)
        Me.lblStagCalc.Name = "lblStagCalc"
        Me.lblStagCalc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStagCalc.Size = New System.Drawing.Size(174, 25)
        Me.lblStagCalc.TabIndex = 68
        Me.lblStagCalc.Text = "Stagnation pressure calculation:"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.Frame3)
        Me.TabPage3.Controls.Add(Me.cmdUConf)
        Me.TabPage3.Controls.Add(Me.pctGraphChar)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(411, 379)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Characteristics"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.UltraGrid_Grdusrtab)
        Me.Frame3.Controls.Add(Me.txtFileName)
        Me.Frame3.Controls.Add(Me.cmdsave)
        Me.Frame3.Controls.Add(Me.cmdLoad)
        Me.Frame3.Controls.Add(Me.txtNumPoints)
        Me.Frame3.Controls.Add(Me.txtCharTitle)
        Me.Frame3.Controls.Add(Me.cmdUDiag)
        Me.Frame3.Controls.Add(Me.lblFileName)
        Me.Frame3.Controls.Add(Me.lblNumPoints)
        Me.Frame3.Controls.Add(Me.lbluchardesc)
        Me.Frame3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(-4, 3)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(417, 404)
        Me.Frame3.TabIndex = 42
        Me.Frame3.Visible = False
        '
        'UltraGrid_Grdusrtab
        '
        Me.UltraGrid_Grdusrtab.Location = New System.Drawing.Point(7, 122)
        Me.UltraGrid_Grdusrtab.Name = "UltraGrid_Grdusrtab"
        Me.UltraGrid_Grdusrtab.Size = New System.Drawing.Size(407, 248)
        Me.UltraGrid_Grdusrtab.TabIndex = 49
        '
        'txtFileName
        '
        Me.txtFileName.AcceptsReturn = True
        Me.txtFileName.BackColor = System.Drawing.SystemColors.Window
        Me.txtFileName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFileName.Location = New System.Drawing.Point(78, 68)
        Me.txtFileName.MaxLength = 0
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFileName.Size = New System.Drawing.Size(205, 20)
        Me.txtFileName.TabIndex = 43
        '
        'cmdsave
        '
        Me.cmdsave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdsave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdsave.Location = New System.Drawing.Point(234, 96)
        Me.cmdsave.Name = "cmdsave"
        Me.cmdsave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdsave.Size = New System.Drawing.Size(49, 23)
        Me.cmdsave.TabIndex = 44
        Me.cmdsave.Text = "Save"
        Me.cmdsave.UseVisualStyleBackColor = False
        '
        'cmdLoad
        '
        Me.cmdLoad.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLoad.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLoad.Location = New System.Drawing.Point(289, 96)
        Me.cmdLoad.Name = "cmdLoad"
        Me.cmdLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLoad.Size = New System.Drawing.Size(49, 23)
        Me.cmdLoad.TabIndex = 45
        Me.cmdLoad.Text = "Load"
        Me.cmdLoad.UseVisualStyleBackColor = False
        '
        'txtNumPoints
        '
        Me.txtNumPoints.AcceptsReturn = True
        Me.txtNumPoints.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumPoints.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumPoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumPoints.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNumPoints.Location = New System.Drawing.Point(130, 96)
        Me.txtNumPoints.MaxLength = 0
        Me.txtNumPoints.Name = "txtNumPoints"
        Me.txtNumPoints.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNumPoints.Size = New System.Drawing.Size(97, 20)
        Me.txtNumPoints.TabIndex = 46
        '
        'txtCharTitle
        '
        Me.txtCharTitle.AcceptsReturn = True
        Me.txtCharTitle.BackColor = System.Drawing.SystemColors.Window
        Me.txtCharTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCharTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCharTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCharTitle.Location = New System.Drawing.Point(78, 40)
        Me.txtCharTitle.MaxLength = 0
        Me.txtCharTitle.Name = "txtCharTitle"
        Me.txtCharTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCharTitle.Size = New System.Drawing.Size(205, 20)
        Me.txtCharTitle.TabIndex = 47
        '
        'cmdUDiag
        '
        Me.cmdUDiag.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUDiag.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUDiag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUDiag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUDiag.Location = New System.Drawing.Point(3, 6)
        Me.cmdUDiag.Name = "cmdUDiag"
        Me.cmdUDiag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUDiag.Size = New System.Drawing.Size(89, 21)
        Me.cmdUDiag.TabIndex = 48
        Me.cmdUDiag.Text = "Diagram"
        Me.cmdUDiag.UseVisualStyleBackColor = False
        '
        'lblFileName
        '
        Me.lblFileName.BackColor = System.Drawing.SystemColors.Control
        Me.lblFileName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFileName.Location = New System.Drawing.Point(14, 72)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFileName.Size = New System.Drawing.Size(77, 17)
        Me.lblFileName.TabIndex = 50
        Me.lblFileName.Text = "File name:"
        '
        'lblNumPoints
        '
        Me.lblNumPoints.BackColor = System.Drawing.SystemColors.Control
        Me.lblNumPoints.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNumPoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumPoints.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumPoints.Location = New System.Drawing.Point(14, 98)
        Me.lblNumPoints.Name = "lblNumPoints"
        Me.lblNumPoints.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNumPoints.Size = New System.Drawing.Size(97, 17)
        Me.lblNumPoints.TabIndex = 51
        Me.lblNumPoints.Text = "Number of points:"
        '
        'lbluchardesc
        '
        Me.lbluchardesc.BackColor = System.Drawing.SystemColors.Control
        Me.lbluchardesc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbluchardesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluchardesc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbluchardesc.Location = New System.Drawing.Point(14, 44)
        Me.lbluchardesc.Name = "lbluchardesc"
        Me.lbluchardesc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbluchardesc.Size = New System.Drawing.Size(77, 17)
        Me.lbluchardesc.TabIndex = 52
        Me.lbluchardesc.Text = "Description:"
        '
        'cmdUConf
        '
        Me.cmdUConf.Location = New System.Drawing.Point(3, 6)
        Me.cmdUConf.Name = "cmdUConf"
        Me.cmdUConf.Size = New System.Drawing.Size(88, 21)
        Me.cmdUConf.TabIndex = 41
        Me.cmdUConf.Text = "Configure"
        Me.cmdUConf.UseVisualStyleBackColor = True
        Me.cmdUConf.Visible = False
        '
        'pctGraphChar
        '
        Me.pctGraphChar.BackColor = System.Drawing.SystemColors.Control
        Me.pctGraphChar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pctGraphChar.Cursor = System.Windows.Forms.Cursors.Default
        Me.pctGraphChar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pctGraphChar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pctGraphChar.Location = New System.Drawing.Point(-5, 33)
        Me.pctGraphChar.Name = "pctGraphChar"
        Me.pctGraphChar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pctGraphChar.Size = New System.Drawing.Size(420, 350)
        Me.pctGraphChar.TabIndex = 40
        Me.pctGraphChar.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.chkKv)
        Me.TabPage4.Controls.Add(Me.frmVapVisc)
        Me.TabPage4.Controls.Add(Me.frmviscosity)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(411, 379)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Viscosity"
        '
        'chkKv
        '
        Me.chkKv.BackColor = System.Drawing.SystemColors.Control
        Me.chkKv.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkKv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkKv.Location = New System.Drawing.Point(27, 35)
        Me.chkKv.Name = "chkKv"
        Me.chkKv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkKv.Size = New System.Drawing.Size(197, 17)
        Me.chkKv.TabIndex = 57
        Me.chkKv.Text = "Apply API viscosity correction factor"
        Me.chkKv.UseVisualStyleBackColor = False
        '
        'frmVapVisc
        '
        Me.frmVapVisc.BackColor = System.Drawing.SystemColors.Control
        Me.frmVapVisc.Controls.Add(Me.chkVapVisc)
        Me.frmVapVisc.Controls.Add(Me.txtVapVisc)
        Me.frmVapVisc.Controls.Add(Me.lblVapVisc)
        Me.frmVapVisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmVapVisc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmVapVisc.Location = New System.Drawing.Point(27, 201)
        Me.frmVapVisc.Name = "frmVapVisc"
        Me.frmVapVisc.Padding = New System.Windows.Forms.Padding(0)
        Me.frmVapVisc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmVapVisc.Size = New System.Drawing.Size(337, 85)
        Me.frmVapVisc.TabIndex = 53
        Me.frmVapVisc.TabStop = False
        Me.frmVapVisc.Text = "Vapor Viscosity"
        '
        'chkVapVisc
        '
        Me.chkVapVisc.BackColor = System.Drawing.SystemColors.Control
        Me.chkVapVisc.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkVapVisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVapVisc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkVapVisc.Location = New System.Drawing.Point(16, 26)
        Me.chkVapVisc.Name = "chkVapVisc"
        Me.chkVapVisc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkVapVisc.Size = New System.Drawing.Size(177, 17)
        Me.chkVapVisc.TabIndex = 55
        Me.chkVapVisc.Text = "Fix vapor viscosity"
        Me.chkVapVisc.UseVisualStyleBackColor = False
        '
        'txtVapVisc
        '
        Me.txtVapVisc.AcceptsReturn = True
        Me.txtVapVisc.BackColor = System.Drawing.SystemColors.Window
        Me.txtVapVisc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVapVisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVapVisc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVapVisc.Location = New System.Drawing.Point(132, 52)
        Me.txtVapVisc.MaxLength = 54
        Me.txtVapVisc.Name = "txtVapVisc"
        Me.txtVapVisc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVapVisc.Size = New System.Drawing.Size(77, 20)
        Me.txtVapVisc.TabIndex = 71
        '
        'lblVapVisc
        '
        Me.lblVapVisc.BackColor = System.Drawing.SystemColors.Control
        Me.lblVapVisc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVapVisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVapVisc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVapVisc.Location = New System.Drawing.Point(18, 56)
        Me.lblVapVisc.Name = "lblVapVisc"
        Me.lblVapVisc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVapVisc.Size = New System.Drawing.Size(113, 17)
        Me.lblVapVisc.TabIndex = 56
        Me.lblVapVisc.Text = "Vapor viscosity in cP:"
        '
        'frmviscosity
        '
        Me.frmviscosity.BackColor = System.Drawing.SystemColors.Control
        Me.frmviscosity.Controls.Add(Me.txtVisA)
        Me.frmviscosity.Controls.Add(Me.chkLiqVisc)
        Me.frmviscosity.Controls.Add(Me.txtVisB)
        Me.frmviscosity.Controls.Add(Me.lblA)
        Me.frmviscosity.Controls.Add(Me.lblB)
        Me.frmviscosity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmviscosity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmviscosity.Location = New System.Drawing.Point(27, 70)
        Me.frmviscosity.Name = "frmviscosity"
        Me.frmviscosity.Padding = New System.Windows.Forms.Padding(0)
        Me.frmviscosity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmviscosity.Size = New System.Drawing.Size(337, 113)
        Me.frmviscosity.TabIndex = 58
        Me.frmviscosity.TabStop = False
        Me.frmviscosity.Text = "Liquid Viscosity"
        '
        'txtVisA
        '
        Me.txtVisA.AcceptsReturn = True
        Me.txtVisA.BackColor = System.Drawing.SystemColors.Window
        Me.txtVisA.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVisA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVisA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVisA.Location = New System.Drawing.Point(40, 54)
        Me.txtVisA.MaxLength = 0
        Me.txtVisA.Name = "txtVisA"
        Me.txtVisA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVisA.Size = New System.Drawing.Size(77, 20)
        Me.txtVisA.TabIndex = 61
        '
        'chkLiqVisc
        '
        Me.chkLiqVisc.BackColor = System.Drawing.SystemColors.Control
        Me.chkLiqVisc.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLiqVisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLiqVisc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLiqVisc.Location = New System.Drawing.Point(16, 24)
        Me.chkLiqVisc.Name = "chkLiqVisc"
        Me.chkLiqVisc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLiqVisc.Size = New System.Drawing.Size(253, 17)
        Me.chkLiqVisc.TabIndex = 60
        Me.chkLiqVisc.Text = "Liquid viscosity in cP = exp (A+B/T), T in Kelvin"
        Me.chkLiqVisc.UseVisualStyleBackColor = False
        '
        'txtVisB
        '
        Me.txtVisB.AcceptsReturn = True
        Me.txtVisB.BackColor = System.Drawing.SystemColors.Window
        Me.txtVisB.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVisB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVisB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVisB.Location = New System.Drawing.Point(40, 78)
        Me.txtVisB.MaxLength = 0
        Me.txtVisB.Name = "txtVisB"
        Me.txtVisB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVisB.Size = New System.Drawing.Size(77, 20)
        Me.txtVisB.TabIndex = 59
        '
        'lblA
        '
        Me.lblA.BackColor = System.Drawing.SystemColors.Control
        Me.lblA.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblA.Location = New System.Drawing.Point(16, 58)
        Me.lblA.Name = "lblA"
        Me.lblA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblA.Size = New System.Drawing.Size(17, 19)
        Me.lblA.TabIndex = 63
        Me.lblA.Text = "A:"
        '
        'lblB
        '
        Me.lblB.BackColor = System.Drawing.SystemColors.Control
        Me.lblB.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblB.Location = New System.Drawing.Point(16, 82)
        Me.lblB.Name = "lblB"
        Me.lblB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblB.Size = New System.Drawing.Size(17, 17)
        Me.lblB.TabIndex = 62
        Me.lblB.Text = "B:"
        '
        'TvalveConf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FrmMain)
        Me.Name = "TvalveConf"
        Me.Size = New System.Drawing.Size(427, 483)
        Me.FrmMain.ResumeLayout(False)
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Frmpsvparam.ResumeLayout(False)
        Me.Frmhyspec.ResumeLayout(False)
        Me.Frmhyspec.PerformLayout()
        Me.Frmdim.ResumeLayout(False)
        Me.Frmdim.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.FrmStag.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        CType(Me.UltraGrid_Grdusrtab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctGraphChar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.frmVapVisc.ResumeLayout(False)
        Me.frmVapVisc.PerformLayout()
        Me.frmviscosity.ResumeLayout(False)
        Me.frmviscosity.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

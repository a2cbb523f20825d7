Partial Class PSVConf
    Inherits DynamicsShared.UserControlBase

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FrmMain = New System.Windows.Forms.Panel()
        Me.cmdinitial = New System.Windows.Forms.Button()
        Me.lblrunstat = New System.Windows.Forms.Label()
        Me.cmdhelp = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Frmdim = New System.Windows.Forms.GroupBox()
        Me.txtdiamout = New System.Windows.Forms.TextBox()
        Me.cbodiamoutuom = New System.Windows.Forms.ComboBox()
        Me.txtdiamin = New System.Windows.Forms.TextBox()
        Me.cbodiaminuom = New System.Windows.Forms.ComboBox()
        Me.cbodiamuom = New System.Windows.Forms.ComboBox()
        Me.txtdiam = New System.Windows.Forms.TextBox()
        Me.lbldiamout = New System.Windows.Forms.Label()
        Me.lbldiamin = New System.Windows.Forms.Label()
        Me.lbldiam = New System.Windows.Forms.Label()
        Me.Frmpsvparam = New System.Windows.Forms.GroupBox()
        Me.cboFlash = New System.Windows.Forms.ComboBox()
        Me.cbovalchar = New System.Windows.Forms.ComboBox()
        Me.cbovalidphases = New System.Windows.Forms.ComboBox()
        Me.cbocomponentlist = New System.Windows.Forms.ComboBox()
        Me.lblFlash = New System.Windows.Forms.Label()
        Me.lblvalchar = New System.Windows.Forms.Label()
        Me.lblvalidphase = New System.Windows.Forms.Label()
        Me.lblcomponentlist = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.txtalpha1 = New System.Windows.Forms.TextBox()
        Me.txtalpha2 = New System.Windows.Forms.TextBox()
        Me.cboflwmeth = New System.Windows.Forms.ComboBox()
        Me.txtkv = New System.Windows.Forms.TextBox()
        Me.lblalpha1 = New System.Windows.Forms.Label()
        Me.lblalpha2 = New System.Windows.Forms.Label()
        Me.lblflwmeth = New System.Windows.Forms.Label()
        Me.lblkv = New System.Windows.Forms.Label()
        Me.FrmStag = New System.Windows.Forms.GroupBox()
        Me.ChkInStagP = New System.Windows.Forms.CheckBox()
        Me.cbostagcalc = New System.Windows.Forms.ComboBox()
        Me.LblInStagP = New System.Windows.Forms.Label()
        Me.lblStagCalc = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Frmvset = New System.Windows.Forms.GroupBox()
        Me.cbopos2uom = New System.Windows.Forms.ComboBox()
        Me.txtpos2 = New System.Windows.Forms.TextBox()
        Me.cbopos1uom = New System.Windows.Forms.ComboBox()
        Me.txtpos1 = New System.Windows.Forms.TextBox()
        Me.cbopres4uom = New System.Windows.Forms.ComboBox()
        Me.txtpres4 = New System.Windows.Forms.TextBox()
        Me.cbopres3uom = New System.Windows.Forms.ComboBox()
        Me.txtpres3 = New System.Windows.Forms.TextBox()
        Me.cbopres2uom = New System.Windows.Forms.ComboBox()
        Me.txtpres2 = New System.Windows.Forms.TextBox()
        Me.cbopres1uom = New System.Windows.Forms.ComboBox()
        Me.txtpres1 = New System.Windows.Forms.TextBox()
        Me.cbovsprg = New System.Windows.Forms.ComboBox()
        Me.txtpres5 = New System.Windows.Forms.TextBox()
        Me.cbopres5uom = New System.Windows.Forms.ComboBox()
        Me.PctBoxDots = New System.Windows.Forms.PictureBox()
        Me.txtleakpos = New System.Windows.Forms.TextBox()
        Me.lblpos2 = New System.Windows.Forms.Label()
        Me.lblpos1 = New System.Windows.Forms.Label()
        Me.lblpres3 = New System.Windows.Forms.Label()
        Me.lblpres2 = New System.Windows.Forms.Label()
        Me.lblpres1 = New System.Windows.Forms.Label()
        Me.lblvsprg = New System.Windows.Forms.Label()
        Me.lblpres4 = New System.Windows.Forms.Label()
        Me.lblPres5 = New System.Windows.Forms.Label()
        Me.lblleakpos = New System.Windows.Forms.Label()
        Me.pctGraph = New System.Windows.Forms.PictureBox()
        Me.FrmDblClicklbl = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmdHDiag = New System.Windows.Forms.Button()
        Me.cmdHconf = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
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
        Me.pctGraphChar = New System.Windows.Forms.PictureBox()
        Me.cmdUConf = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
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
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FrmMain.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Frmdim.SuspendLayout()
        Me.Frmpsvparam.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.FrmStag.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Frmvset.SuspendLayout()
        CType(Me.PctBoxDots, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmDblClicklbl.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.UltraGrid_Grdusrtab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctGraphChar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.frmVapVisc.SuspendLayout()
        Me.frmviscosity.SuspendLayout()
        Me.SuspendLayout()
        '
        'FrmMain
        '
        Me.FrmMain.Controls.Add(Me.cmdinitial)
        Me.FrmMain.Controls.Add(Me.lblrunstat)
        Me.FrmMain.Controls.Add(Me.cmdhelp)
        Me.FrmMain.Controls.Add(Me.TabControl1)
        Me.FrmMain.Location = New System.Drawing.Point(0, 3)
        Me.FrmMain.Name = "FrmMain"
        Me.FrmMain.Size = New System.Drawing.Size(398, 451)
        Me.FrmMain.TabIndex = 0
        '
        'cmdinitial
        '
        Me.cmdinitial.BackColor = System.Drawing.SystemColors.Control
        Me.cmdinitial.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdinitial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdinitial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdinitial.Location = New System.Drawing.Point(240, 393)
        Me.cmdinitial.Name = "cmdinitial"
        Me.cmdinitial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdinitial.Size = New System.Drawing.Size(77, 23)
        Me.cmdinitial.TabIndex = 1
        Me.cmdinitial.Text = "&Initialize"
        Me.cmdinitial.UseVisualStyleBackColor = False
        '
        'lblrunstat
        '
        Me.lblrunstat.BackColor = System.Drawing.SystemColors.Control
        Me.lblrunstat.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblrunstat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrunstat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblrunstat.Location = New System.Drawing.Point(6, 395)
        Me.lblrunstat.Name = "lblrunstat"
        Me.lblrunstat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblrunstat.Size = New System.Drawing.Size(228, 46)
        Me.lblrunstat.TabIndex = 2
        '
        'cmdhelp
        '
        Me.cmdhelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdhelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdhelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdhelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdhelp.Location = New System.Drawing.Point(326, 393)
        Me.cmdhelp.Name = "cmdhelp"
        Me.cmdhelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdhelp.Size = New System.Drawing.Size(66, 23)
        Me.cmdhelp.TabIndex = 3
        Me.cmdhelp.Text = "&Help"
        Me.cmdhelp.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(5, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(394, 392)
        Me.TabControl1.TabIndex = 104
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Frmdim)
        Me.TabPage1.Controls.Add(Me.Frmpsvparam)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(386, 366)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Type"
        '
        'Frmdim
        '
        Me.Frmdim.BackColor = System.Drawing.SystemColors.Control
        Me.Frmdim.Controls.Add(Me.txtdiamout)
        Me.Frmdim.Controls.Add(Me.cbodiamoutuom)
        Me.Frmdim.Controls.Add(Me.txtdiamin)
        Me.Frmdim.Controls.Add(Me.cbodiaminuom)
        Me.Frmdim.Controls.Add(Me.cbodiamuom)
        Me.Frmdim.Controls.Add(Me.txtdiam)
        Me.Frmdim.Controls.Add(Me.lbldiamout)
        Me.Frmdim.Controls.Add(Me.lbldiamin)
        Me.Frmdim.Controls.Add(Me.lbldiam)
        Me.Frmdim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frmdim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frmdim.Location = New System.Drawing.Point(15, 184)
        Me.Frmdim.Name = "Frmdim"
        Me.Frmdim.Padding = New System.Windows.Forms.Padding(0)
        Me.Frmdim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frmdim.Size = New System.Drawing.Size(337, 127)
        Me.Frmdim.TabIndex = 14
        Me.Frmdim.TabStop = False
        Me.Frmdim.Text = "Dimensions"
        '
        'txtdiamout
        '
        Me.txtdiamout.AcceptsReturn = True
        Me.txtdiamout.BackColor = System.Drawing.SystemColors.Window
        Me.txtdiamout.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdiamout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdiamout.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdiamout.Location = New System.Drawing.Point(136, 72)
        Me.txtdiamout.MaxLength = 0
        Me.txtdiamout.Name = "txtdiamout"
        Me.txtdiamout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdiamout.Size = New System.Drawing.Size(93, 20)
        Me.txtdiamout.TabIndex = 15
        '
        'cbodiamoutuom
        '
        Me.cbodiamoutuom.BackColor = System.Drawing.SystemColors.Window
        Me.cbodiamoutuom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbodiamoutuom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbodiamoutuom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbodiamoutuom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbodiamoutuom.Location = New System.Drawing.Point(232, 72)
        Me.cbodiamoutuom.Name = "cbodiamoutuom"
        Me.cbodiamoutuom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbodiamoutuom.Size = New System.Drawing.Size(73, 21)
        Me.cbodiamoutuom.TabIndex = 16
        '
        'txtdiamin
        '
        Me.txtdiamin.AcceptsReturn = True
        Me.txtdiamin.BackColor = System.Drawing.SystemColors.Window
        Me.txtdiamin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdiamin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdiamin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdiamin.Location = New System.Drawing.Point(136, 48)
        Me.txtdiamin.MaxLength = 0
        Me.txtdiamin.Name = "txtdiamin"
        Me.txtdiamin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdiamin.Size = New System.Drawing.Size(93, 20)
        Me.txtdiamin.TabIndex = 17
        '
        'cbodiaminuom
        '
        Me.cbodiaminuom.BackColor = System.Drawing.SystemColors.Window
        Me.cbodiaminuom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbodiaminuom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbodiaminuom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbodiaminuom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbodiaminuom.Location = New System.Drawing.Point(232, 48)
        Me.cbodiaminuom.Name = "cbodiaminuom"
        Me.cbodiaminuom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbodiaminuom.Size = New System.Drawing.Size(73, 21)
        Me.cbodiaminuom.TabIndex = 18
        '
        'cbodiamuom
        '
        Me.cbodiamuom.BackColor = System.Drawing.SystemColors.Window
        Me.cbodiamuom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbodiamuom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbodiamuom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbodiamuom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbodiamuom.Location = New System.Drawing.Point(232, 24)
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
        Me.txtdiam.Location = New System.Drawing.Point(136, 24)
        Me.txtdiam.MaxLength = 0
        Me.txtdiam.Name = "txtdiam"
        Me.txtdiam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdiam.Size = New System.Drawing.Size(93, 20)
        Me.txtdiam.TabIndex = 20
        '
        'lbldiamout
        '
        Me.lbldiamout.BackColor = System.Drawing.SystemColors.Control
        Me.lbldiamout.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbldiamout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldiamout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldiamout.Location = New System.Drawing.Point(16, 74)
        Me.lbldiamout.Name = "lbldiamout"
        Me.lbldiamout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbldiamout.Size = New System.Drawing.Size(111, 17)
        Me.lbldiamout.TabIndex = 21
        Me.lbldiamout.Text = "Outlet diameter:"
        '
        'lbldiamin
        '
        Me.lbldiamin.BackColor = System.Drawing.SystemColors.Control
        Me.lbldiamin.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbldiamin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldiamin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldiamin.Location = New System.Drawing.Point(16, 50)
        Me.lbldiamin.Name = "lbldiamin"
        Me.lbldiamin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbldiamin.Size = New System.Drawing.Size(111, 17)
        Me.lbldiamin.TabIndex = 22
        Me.lbldiamin.Text = "Inlet diameter:"
        '
        'lbldiam
        '
        Me.lbldiam.BackColor = System.Drawing.SystemColors.Control
        Me.lbldiam.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbldiam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldiam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldiam.Location = New System.Drawing.Point(16, 24)
        Me.lbldiam.Name = "lbldiam"
        Me.lbldiam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbldiam.Size = New System.Drawing.Size(111, 17)
        Me.lbldiam.TabIndex = 23
        Me.lbldiam.Text = "Throat diameter:"
        '
        'Frmpsvparam
        '
        Me.Frmpsvparam.BackColor = System.Drawing.SystemColors.Control
        Me.Frmpsvparam.Controls.Add(Me.cboFlash)
        Me.Frmpsvparam.Controls.Add(Me.cbovalchar)
        Me.Frmpsvparam.Controls.Add(Me.cbovalidphases)
        Me.Frmpsvparam.Controls.Add(Me.cbocomponentlist)
        Me.Frmpsvparam.Controls.Add(Me.lblFlash)
        Me.Frmpsvparam.Controls.Add(Me.lblvalchar)
        Me.Frmpsvparam.Controls.Add(Me.lblvalidphase)
        Me.Frmpsvparam.Controls.Add(Me.lblcomponentlist)
        Me.Frmpsvparam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frmpsvparam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frmpsvparam.Location = New System.Drawing.Point(15, 26)
        Me.Frmpsvparam.Name = "Frmpsvparam"
        Me.Frmpsvparam.Padding = New System.Windows.Forms.Padding(0)
        Me.Frmpsvparam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frmpsvparam.Size = New System.Drawing.Size(337, 129)
        Me.Frmpsvparam.TabIndex = 5
        Me.Frmpsvparam.TabStop = False
        Me.Frmpsvparam.Text = "Model Parameters"
        '
        'cboFlash
        '
        Me.cboFlash.BackColor = System.Drawing.SystemColors.Window
        Me.cboFlash.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFlash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFlash.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFlash.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFlash.Location = New System.Drawing.Point(145, 92)
        Me.cboFlash.Name = "cboFlash"
        Me.cboFlash.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFlash.Size = New System.Drawing.Size(169, 21)
        Me.cboFlash.TabIndex = 6
        '
        'cbovalchar
        '
        Me.cbovalchar.BackColor = System.Drawing.SystemColors.Window
        Me.cbovalchar.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbovalchar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbovalchar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbovalchar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbovalchar.Location = New System.Drawing.Point(145, 68)
        Me.cbovalchar.Name = "cbovalchar"
        Me.cbovalchar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbovalchar.Size = New System.Drawing.Size(169, 21)
        Me.cbovalchar.TabIndex = 7
        '
        'cbovalidphases
        '
        Me.cbovalidphases.BackColor = System.Drawing.SystemColors.Window
        Me.cbovalidphases.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbovalidphases.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbovalidphases.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbovalidphases.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbovalidphases.Location = New System.Drawing.Point(145, 44)
        Me.cbovalidphases.Name = "cbovalidphases"
        Me.cbovalidphases.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbovalidphases.Size = New System.Drawing.Size(169, 21)
        Me.cbovalidphases.TabIndex = 8
        '
        'cbocomponentlist
        '
        Me.cbocomponentlist.BackColor = System.Drawing.SystemColors.Window
        Me.cbocomponentlist.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbocomponentlist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocomponentlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocomponentlist.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbocomponentlist.Location = New System.Drawing.Point(145, 20)
        Me.cbocomponentlist.Name = "cbocomponentlist"
        Me.cbocomponentlist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbocomponentlist.Size = New System.Drawing.Size(169, 21)
        Me.cbocomponentlist.TabIndex = 9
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
        Me.lblFlash.TabIndex = 10
        Me.lblFlash.Text = "Flash calculation:"
        '
        'lblvalchar
        '
        Me.lblvalchar.BackColor = System.Drawing.SystemColors.Control
        Me.lblvalchar.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblvalchar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblvalchar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblvalchar.Location = New System.Drawing.Point(16, 70)
        Me.lblvalchar.Name = "lblvalchar"
        Me.lblvalchar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblvalchar.Size = New System.Drawing.Size(113, 17)
        Me.lblvalchar.TabIndex = 11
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
        Me.lblvalidphase.Size = New System.Drawing.Size(107, 17)
        Me.lblvalidphase.TabIndex = 12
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
        Me.lblcomponentlist.Size = New System.Drawing.Size(123, 17)
        Me.lblcomponentlist.TabIndex = 13
        Me.lblcomponentlist.Text = "Property componentlist:"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.Frame1)
        Me.TabPage2.Controls.Add(Me.FrmStag)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(386, 366)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Flow Calculations"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txtalpha1)
        Me.Frame1.Controls.Add(Me.txtalpha2)
        Me.Frame1.Controls.Add(Me.cboflwmeth)
        Me.Frame1.Controls.Add(Me.txtkv)
        Me.Frame1.Controls.Add(Me.lblalpha1)
        Me.Frame1.Controls.Add(Me.lblalpha2)
        Me.Frame1.Controls.Add(Me.lblflwmeth)
        Me.Frame1.Controls.Add(Me.lblkv)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(20, 20)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(337, 203)
        Me.Frame1.TabIndex = 44
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Flow Calculation"
        '
        'txtalpha1
        '
        Me.txtalpha1.AcceptsReturn = True
        Me.txtalpha1.BackColor = System.Drawing.SystemColors.Window
        Me.txtalpha1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtalpha1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtalpha1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtalpha1.Location = New System.Drawing.Point(186, 60)
        Me.txtalpha1.MaxLength = 0
        Me.txtalpha1.Name = "txtalpha1"
        Me.txtalpha1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtalpha1.Size = New System.Drawing.Size(97, 20)
        Me.txtalpha1.TabIndex = 45
        '
        'txtalpha2
        '
        Me.txtalpha2.AcceptsReturn = True
        Me.txtalpha2.BackColor = System.Drawing.SystemColors.Window
        Me.txtalpha2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtalpha2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtalpha2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtalpha2.Location = New System.Drawing.Point(186, 84)
        Me.txtalpha2.MaxLength = 0
        Me.txtalpha2.Name = "txtalpha2"
        Me.txtalpha2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtalpha2.Size = New System.Drawing.Size(97, 20)
        Me.txtalpha2.TabIndex = 46
        '
        'cboflwmeth
        '
        Me.cboflwmeth.BackColor = System.Drawing.SystemColors.Window
        Me.cboflwmeth.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboflwmeth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboflwmeth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboflwmeth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboflwmeth.Location = New System.Drawing.Point(152, 24)
        Me.cboflwmeth.Name = "cboflwmeth"
        Me.cboflwmeth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboflwmeth.Size = New System.Drawing.Size(129, 21)
        Me.cboflwmeth.TabIndex = 49
        '
        'txtkv
        '
        Me.txtkv.AcceptsReturn = True
        Me.txtkv.BackColor = System.Drawing.SystemColors.Window
        Me.txtkv.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtkv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtkv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtkv.Location = New System.Drawing.Point(186, 108)
        Me.txtkv.MaxLength = 0
        Me.txtkv.Name = "txtkv"
        Me.txtkv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtkv.Size = New System.Drawing.Size(97, 20)
        Me.txtkv.TabIndex = 50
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
        Me.lblalpha1.TabIndex = 51
        Me.lblalpha1.Text = "Discharge Coefficient (Liquid):"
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
        Me.lblalpha2.TabIndex = 52
        Me.lblalpha2.Text = "Discharge Coefficient (Vapor):"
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
        Me.lblflwmeth.Size = New System.Drawing.Size(132, 17)
        Me.lblflwmeth.TabIndex = 54
        Me.lblflwmeth.Text = "Flow calculation method:"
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
        Me.lblkv.TabIndex = 55
        Me.lblkv.Text = "Flow coefficient:"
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
        Me.FrmStag.Location = New System.Drawing.Point(20, 238)
        Me.FrmStag.Name = "FrmStag"
        Me.FrmStag.Padding = New System.Windows.Forms.Padding(0)
        Me.FrmStag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrmStag.Size = New System.Drawing.Size(337, 85)
        Me.FrmStag.TabIndex = 86
        Me.FrmStag.TabStop = False
        Me.FrmStag.Text = "Stagnation Pressure"
        '
        'ChkInStagP
        '
        Me.ChkInStagP.BackColor = System.Drawing.SystemColors.Control
        Me.ChkInStagP.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkInStagP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkInStagP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkInStagP.Location = New System.Drawing.Point(193, 24)
        Me.ChkInStagP.Name = "ChkInStagP"
        Me.ChkInStagP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkInStagP.Size = New System.Drawing.Size(25, 25)
        Me.ChkInStagP.TabIndex = 87
        Me.ChkInStagP.UseVisualStyleBackColor = False
        '
        'cbostagcalc
        '
        Me.cbostagcalc.BackColor = System.Drawing.SystemColors.Window
        Me.cbostagcalc.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbostagcalc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbostagcalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbostagcalc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbostagcalc.Location = New System.Drawing.Point(193, 54)
        Me.cbostagcalc.Name = "cbostagcalc"
        Me.cbostagcalc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbostagcalc.Size = New System.Drawing.Size(121, 21)
        Me.cbostagcalc.TabIndex = 90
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
        Me.LblInStagP.Size = New System.Drawing.Size(183, 25)
        Me.LblInStagP.TabIndex = 88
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
        Me.lblStagCalc.Size = New System.Drawing.Size(166, 25)
        Me.lblStagCalc.TabIndex = 89
        Me.lblStagCalc.Text = "Stagnation pressure calculation:"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.Frmvset)
        Me.TabPage3.Controls.Add(Me.pctGraph)
        Me.TabPage3.Controls.Add(Me.FrmDblClicklbl)
        Me.TabPage3.Controls.Add(Me.CmdHDiag)
        Me.TabPage3.Controls.Add(Me.cmdHconf)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(386, 366)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Hysteresis"
        '
        'Frmvset
        '
        Me.Frmvset.BackColor = System.Drawing.SystemColors.Control
        Me.Frmvset.Controls.Add(Me.cbopos2uom)
        Me.Frmvset.Controls.Add(Me.txtpos2)
        Me.Frmvset.Controls.Add(Me.cbopos1uom)
        Me.Frmvset.Controls.Add(Me.txtpos1)
        Me.Frmvset.Controls.Add(Me.cbopres4uom)
        Me.Frmvset.Controls.Add(Me.txtpres4)
        Me.Frmvset.Controls.Add(Me.cbopres3uom)
        Me.Frmvset.Controls.Add(Me.txtpres3)
        Me.Frmvset.Controls.Add(Me.cbopres2uom)
        Me.Frmvset.Controls.Add(Me.txtpres2)
        Me.Frmvset.Controls.Add(Me.cbopres1uom)
        Me.Frmvset.Controls.Add(Me.txtpres1)
        Me.Frmvset.Controls.Add(Me.cbovsprg)
        Me.Frmvset.Controls.Add(Me.txtpres5)
        Me.Frmvset.Controls.Add(Me.cbopres5uom)
        Me.Frmvset.Controls.Add(Me.PctBoxDots)
        Me.Frmvset.Controls.Add(Me.txtleakpos)
        Me.Frmvset.Controls.Add(Me.lblpos2)
        Me.Frmvset.Controls.Add(Me.lblpos1)
        Me.Frmvset.Controls.Add(Me.lblpres3)
        Me.Frmvset.Controls.Add(Me.lblpres2)
        Me.Frmvset.Controls.Add(Me.lblpres1)
        Me.Frmvset.Controls.Add(Me.lblvsprg)
        Me.Frmvset.Controls.Add(Me.lblpres4)
        Me.Frmvset.Controls.Add(Me.lblPres5)
        Me.Frmvset.Controls.Add(Me.lblleakpos)
        Me.Frmvset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frmvset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frmvset.Location = New System.Drawing.Point(18, 66)
        Me.Frmvset.Name = "Frmvset"
        Me.Frmvset.Padding = New System.Windows.Forms.Padding(0)
        Me.Frmvset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frmvset.Size = New System.Drawing.Size(337, 265)
        Me.Frmvset.TabIndex = 25
        Me.Frmvset.TabStop = False
        Me.Frmvset.Text = "Valve Settings"
        '
        'cbopos2uom
        '
        Me.cbopos2uom.BackColor = System.Drawing.SystemColors.Window
        Me.cbopos2uom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbopos2uom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbopos2uom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopos2uom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbopos2uom.Location = New System.Drawing.Point(252, 202)
        Me.cbopos2uom.Name = "cbopos2uom"
        Me.cbopos2uom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbopos2uom.Size = New System.Drawing.Size(71, 21)
        Me.cbopos2uom.TabIndex = 26
        '
        'txtpos2
        '
        Me.txtpos2.AcceptsReturn = True
        Me.txtpos2.BackColor = System.Drawing.SystemColors.Window
        Me.txtpos2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpos2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpos2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtpos2.Location = New System.Drawing.Point(160, 202)
        Me.txtpos2.MaxLength = 0
        Me.txtpos2.Name = "txtpos2"
        Me.txtpos2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtpos2.Size = New System.Drawing.Size(89, 20)
        Me.txtpos2.TabIndex = 27
        '
        'cbopos1uom
        '
        Me.cbopos1uom.BackColor = System.Drawing.SystemColors.Window
        Me.cbopos1uom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbopos1uom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbopos1uom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopos1uom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbopos1uom.Location = New System.Drawing.Point(252, 178)
        Me.cbopos1uom.Name = "cbopos1uom"
        Me.cbopos1uom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbopos1uom.Size = New System.Drawing.Size(71, 21)
        Me.cbopos1uom.TabIndex = 28
        '
        'txtpos1
        '
        Me.txtpos1.AcceptsReturn = True
        Me.txtpos1.BackColor = System.Drawing.SystemColors.Window
        Me.txtpos1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpos1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpos1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtpos1.Location = New System.Drawing.Point(160, 178)
        Me.txtpos1.MaxLength = 0
        Me.txtpos1.Name = "txtpos1"
        Me.txtpos1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtpos1.Size = New System.Drawing.Size(89, 20)
        Me.txtpos1.TabIndex = 29
        '
        'cbopres4uom
        '
        Me.cbopres4uom.BackColor = System.Drawing.SystemColors.Window
        Me.cbopres4uom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbopres4uom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbopres4uom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopres4uom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbopres4uom.Location = New System.Drawing.Point(252, 130)
        Me.cbopres4uom.Name = "cbopres4uom"
        Me.cbopres4uom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbopres4uom.Size = New System.Drawing.Size(71, 21)
        Me.cbopres4uom.TabIndex = 30
        '
        'txtpres4
        '
        Me.txtpres4.AcceptsReturn = True
        Me.txtpres4.BackColor = System.Drawing.SystemColors.Window
        Me.txtpres4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpres4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpres4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtpres4.Location = New System.Drawing.Point(160, 130)
        Me.txtpres4.MaxLength = 0
        Me.txtpres4.Name = "txtpres4"
        Me.txtpres4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtpres4.Size = New System.Drawing.Size(89, 20)
        Me.txtpres4.TabIndex = 31
        '
        'cbopres3uom
        '
        Me.cbopres3uom.BackColor = System.Drawing.SystemColors.Window
        Me.cbopres3uom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbopres3uom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbopres3uom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopres3uom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbopres3uom.Location = New System.Drawing.Point(252, 106)
        Me.cbopres3uom.Name = "cbopres3uom"
        Me.cbopres3uom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbopres3uom.Size = New System.Drawing.Size(71, 21)
        Me.cbopres3uom.TabIndex = 32
        '
        'txtpres3
        '
        Me.txtpres3.AcceptsReturn = True
        Me.txtpres3.BackColor = System.Drawing.SystemColors.Window
        Me.txtpres3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpres3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpres3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtpres3.Location = New System.Drawing.Point(160, 106)
        Me.txtpres3.MaxLength = 0
        Me.txtpres3.Name = "txtpres3"
        Me.txtpres3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtpres3.Size = New System.Drawing.Size(89, 20)
        Me.txtpres3.TabIndex = 33
        '
        'cbopres2uom
        '
        Me.cbopres2uom.BackColor = System.Drawing.SystemColors.Window
        Me.cbopres2uom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbopres2uom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbopres2uom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopres2uom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbopres2uom.Location = New System.Drawing.Point(252, 82)
        Me.cbopres2uom.Name = "cbopres2uom"
        Me.cbopres2uom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbopres2uom.Size = New System.Drawing.Size(71, 21)
        Me.cbopres2uom.TabIndex = 34
        '
        'txtpres2
        '
        Me.txtpres2.AcceptsReturn = True
        Me.txtpres2.BackColor = System.Drawing.SystemColors.Window
        Me.txtpres2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpres2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpres2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtpres2.Location = New System.Drawing.Point(160, 82)
        Me.txtpres2.MaxLength = 0
        Me.txtpres2.Name = "txtpres2"
        Me.txtpres2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtpres2.Size = New System.Drawing.Size(89, 20)
        Me.txtpres2.TabIndex = 35
        '
        'cbopres1uom
        '
        Me.cbopres1uom.BackColor = System.Drawing.SystemColors.Window
        Me.cbopres1uom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbopres1uom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbopres1uom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopres1uom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbopres1uom.Location = New System.Drawing.Point(252, 58)
        Me.cbopres1uom.Name = "cbopres1uom"
        Me.cbopres1uom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbopres1uom.Size = New System.Drawing.Size(71, 21)
        Me.cbopres1uom.TabIndex = 36
        '
        'txtpres1
        '
        Me.txtpres1.AcceptsReturn = True
        Me.txtpres1.BackColor = System.Drawing.SystemColors.Window
        Me.txtpres1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpres1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpres1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtpres1.Location = New System.Drawing.Point(160, 58)
        Me.txtpres1.MaxLength = 0
        Me.txtpres1.Name = "txtpres1"
        Me.txtpres1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtpres1.Size = New System.Drawing.Size(89, 20)
        Me.txtpres1.TabIndex = 37
        '
        'cbovsprg
        '
        Me.cbovsprg.BackColor = System.Drawing.SystemColors.Window
        Me.cbovsprg.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbovsprg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbovsprg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbovsprg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbovsprg.Location = New System.Drawing.Point(160, 24)
        Me.cbovsprg.Name = "cbovsprg"
        Me.cbovsprg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbovsprg.Size = New System.Drawing.Size(89, 21)
        Me.cbovsprg.TabIndex = 57
        '
        'txtpres5
        '
        Me.txtpres5.AcceptsReturn = True
        Me.txtpres5.BackColor = System.Drawing.SystemColors.Window
        Me.txtpres5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpres5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpres5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtpres5.Location = New System.Drawing.Point(160, 154)
        Me.txtpres5.MaxLength = 0
        Me.txtpres5.Name = "txtpres5"
        Me.txtpres5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtpres5.Size = New System.Drawing.Size(89, 20)
        Me.txtpres5.TabIndex = 93
        '
        'cbopres5uom
        '
        Me.cbopres5uom.BackColor = System.Drawing.SystemColors.Window
        Me.cbopres5uom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbopres5uom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbopres5uom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopres5uom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbopres5uom.Location = New System.Drawing.Point(252, 154)
        Me.cbopres5uom.Name = "cbopres5uom"
        Me.cbopres5uom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbopres5uom.Size = New System.Drawing.Size(71, 21)
        Me.cbopres5uom.TabIndex = 94
        '
        'PctBoxDots
        '
        Me.PctBoxDots.BackColor = System.Drawing.SystemColors.Control
        Me.PctBoxDots.Cursor = System.Windows.Forms.Cursors.Default
        Me.PctBoxDots.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PctBoxDots.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PctBoxDots.Location = New System.Drawing.Point(3, 60)
        Me.PctBoxDots.Name = "PctBoxDots"
        Me.PctBoxDots.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PctBoxDots.Size = New System.Drawing.Size(22, 176)
        Me.PctBoxDots.TabIndex = 38
        Me.PctBoxDots.TabStop = False
        '
        'txtleakpos
        '
        Me.txtleakpos.AcceptsReturn = True
        Me.txtleakpos.BackColor = System.Drawing.SystemColors.Window
        Me.txtleakpos.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtleakpos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtleakpos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtleakpos.Location = New System.Drawing.Point(160, 233)
        Me.txtleakpos.MaxLength = 0
        Me.txtleakpos.Name = "txtleakpos"
        Me.txtleakpos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtleakpos.Size = New System.Drawing.Size(89, 20)
        Me.txtleakpos.TabIndex = 96
        '
        'lblpos2
        '
        Me.lblpos2.BackColor = System.Drawing.SystemColors.Control
        Me.lblpos2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblpos2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpos2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblpos2.Location = New System.Drawing.Point(27, 204)
        Me.lblpos2.Name = "lblpos2"
        Me.lblpos2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblpos2.Size = New System.Drawing.Size(121, 17)
        Me.lblpos2.TabIndex = 39
        Me.lblpos2.Text = "Reseat valve position:"
        '
        'lblpos1
        '
        Me.lblpos1.BackColor = System.Drawing.SystemColors.Control
        Me.lblpos1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblpos1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpos1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblpos1.Location = New System.Drawing.Point(27, 180)
        Me.lblpos1.Name = "lblpos1"
        Me.lblpos1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblpos1.Size = New System.Drawing.Size(134, 17)
        Me.lblpos1.TabIndex = 40
        Me.lblpos1.Text = "Primary lift valve position:"
        '
        'lblpres3
        '
        Me.lblpres3.BackColor = System.Drawing.SystemColors.Control
        Me.lblpres3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblpres3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpres3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblpres3.Location = New System.Drawing.Point(27, 108)
        Me.lblpres3.Name = "lblpres3"
        Me.lblpres3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblpres3.Size = New System.Drawing.Size(127, 17)
        Me.lblpres3.TabIndex = 30
        Me.lblpres3.Text = "Reseating pressure:"
        '
        'lblpres2
        '
        Me.lblpres2.BackColor = System.Drawing.SystemColors.Control
        Me.lblpres2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblpres2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpres2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblpres2.Location = New System.Drawing.Point(28, 84)
        Me.lblpres2.Name = "lblpres2"
        Me.lblpres2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblpres2.Size = New System.Drawing.Size(133, 17)
        Me.lblpres2.TabIndex = 42
        Me.lblpres2.Text = "Full lift pressure, opening:"
        '
        'lblpres1
        '
        Me.lblpres1.BackColor = System.Drawing.SystemColors.Control
        Me.lblpres1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblpres1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpres1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblpres1.Location = New System.Drawing.Point(28, 60)
        Me.lblpres1.Name = "lblpres1"
        Me.lblpres1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblpres1.Size = New System.Drawing.Size(117, 17)
        Me.lblpres1.TabIndex = 43
        Me.lblpres1.Text = "Set pressure:"
        '
        'lblvsprg
        '
        Me.lblvsprg.BackColor = System.Drawing.SystemColors.Control
        Me.lblvsprg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblvsprg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblvsprg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblvsprg.Location = New System.Drawing.Point(28, 24)
        Me.lblvsprg.Name = "lblvsprg"
        Me.lblvsprg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblvsprg.Size = New System.Drawing.Size(119, 17)
        Me.lblvsprg.TabIndex = 56
        Me.lblvsprg.Text = "Valve type:"
        '
        'lblpres4
        '
        Me.lblpres4.BackColor = System.Drawing.SystemColors.Control
        Me.lblpres4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblpres4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpres4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblpres4.Location = New System.Drawing.Point(27, 132)
        Me.lblpres4.Name = "lblpres4"
        Me.lblpres4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblpres4.Size = New System.Drawing.Size(134, 17)
        Me.lblpres4.TabIndex = 91
        Me.lblpres4.Text = "Full lift pressure, closing:"
        '
        'lblPres5
        '
        Me.lblPres5.BackColor = System.Drawing.SystemColors.Control
        Me.lblPres5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPres5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPres5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPres5.Location = New System.Drawing.Point(27, 156)
        Me.lblPres5.Name = "lblPres5"
        Me.lblPres5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPres5.Size = New System.Drawing.Size(127, 17)
        Me.lblPres5.TabIndex = 25
        Me.lblPres5.Text = "Primary lift pressure:"
        '
        'lblleakpos
        '
        Me.lblleakpos.BackColor = System.Drawing.SystemColors.Control
        Me.lblleakpos.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblleakpos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblleakpos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblleakpos.Location = New System.Drawing.Point(28, 235)
        Me.lblleakpos.Name = "lblleakpos"
        Me.lblleakpos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblleakpos.Size = New System.Drawing.Size(126, 17)
        Me.lblleakpos.TabIndex = 95
        Me.lblleakpos.Text = "Leak valve position (%):"
        '
        'pctGraph
        '
        Me.pctGraph.BackColor = System.Drawing.SystemColors.Control
        Me.pctGraph.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pctGraph.Cursor = System.Windows.Forms.Cursors.Default
        Me.pctGraph.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pctGraph.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pctGraph.Location = New System.Drawing.Point(0, 40)
        Me.pctGraph.Name = "pctGraph"
        Me.pctGraph.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pctGraph.Size = New System.Drawing.Size(380, 323)
        Me.pctGraph.TabIndex = 58
        Me.pctGraph.TabStop = False
        '
        'FrmDblClicklbl
        '
        Me.FrmDblClicklbl.BackColor = System.Drawing.SystemColors.Control
        Me.FrmDblClicklbl.Controls.Add(Me.Label1)
        Me.FrmDblClicklbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmDblClicklbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmDblClicklbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrmDblClicklbl.Location = New System.Drawing.Point(128, 6)
        Me.FrmDblClicklbl.Name = "FrmDblClicklbl"
        Me.FrmDblClicklbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrmDblClicklbl.Size = New System.Drawing.Size(221, 33)
        Me.FrmDblClicklbl.TabIndex = 60
        Me.FrmDblClicklbl.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(11, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(190, 13)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "(Double click diagram to update)"
        '
        'CmdHDiag
        '
        Me.CmdHDiag.BackColor = System.Drawing.SystemColors.Control
        Me.CmdHDiag.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdHDiag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdHDiag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdHDiag.Location = New System.Drawing.Point(22, 12)
        Me.CmdHDiag.Name = "CmdHDiag"
        Me.CmdHDiag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdHDiag.Size = New System.Drawing.Size(89, 21)
        Me.CmdHDiag.TabIndex = 24
        Me.CmdHDiag.Text = "Diagram"
        Me.CmdHDiag.UseVisualStyleBackColor = False
        '
        'cmdHconf
        '
        Me.cmdHconf.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHconf.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHconf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHconf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHconf.Location = New System.Drawing.Point(23, 13)
        Me.cmdHconf.Name = "cmdHconf"
        Me.cmdHconf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHconf.Size = New System.Drawing.Size(89, 21)
        Me.cmdHconf.TabIndex = 59
        Me.cmdHconf.Text = "Configure"
        Me.cmdHconf.UseVisualStyleBackColor = False
        Me.cmdHconf.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.Frame3)
        Me.TabPage4.Controls.Add(Me.pctGraphChar)
        Me.TabPage4.Controls.Add(Me.cmdUConf)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(386, 366)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Characteristics"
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
        Me.Frame3.Size = New System.Drawing.Size(393, 368)
        Me.Frame3.TabIndex = 64
        Me.Frame3.Visible = False
        '
        'UltraGrid_Grdusrtab
        '
        Me.UltraGrid_Grdusrtab.Location = New System.Drawing.Point(7, 122)
        Me.UltraGrid_Grdusrtab.Name = "UltraGrid_Grdusrtab"
        Me.UltraGrid_Grdusrtab.Size = New System.Drawing.Size(376, 227)
        Me.UltraGrid_Grdusrtab.TabIndex = 71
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
        Me.txtFileName.TabIndex = 65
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
        Me.cmdsave.TabIndex = 66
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
        Me.cmdLoad.TabIndex = 67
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
        Me.txtNumPoints.MaxLength = 68
        Me.txtNumPoints.Name = "txtNumPoints"
        Me.txtNumPoints.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNumPoints.Size = New System.Drawing.Size(97, 20)
        Me.txtNumPoints.TabIndex = 36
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
        Me.txtCharTitle.TabIndex = 69
        '
        'cmdUDiag
        '
        Me.cmdUDiag.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUDiag.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUDiag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUDiag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUDiag.Location = New System.Drawing.Point(0, 3)
        Me.cmdUDiag.Name = "cmdUDiag"
        Me.cmdUDiag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUDiag.Size = New System.Drawing.Size(89, 21)
        Me.cmdUDiag.TabIndex = 70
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
        Me.lblFileName.TabIndex = 72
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
        Me.lblNumPoints.TabIndex = 73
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
        Me.lbluchardesc.TabIndex = 74
        Me.lbluchardesc.Text = "Description:"
        '
        'pctGraphChar
        '
        Me.pctGraphChar.BackColor = System.Drawing.SystemColors.Control
        Me.pctGraphChar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pctGraphChar.Cursor = System.Windows.Forms.Cursors.Default
        Me.pctGraphChar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pctGraphChar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pctGraphChar.Location = New System.Drawing.Point(3, 23)
        Me.pctGraphChar.Name = "pctGraphChar"
        Me.pctGraphChar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pctGraphChar.Size = New System.Drawing.Size(383, 348)
        Me.pctGraphChar.TabIndex = 62
        Me.pctGraphChar.TabStop = False
        '
        'cmdUConf
        '
        Me.cmdUConf.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUConf.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUConf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUConf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUConf.Location = New System.Drawing.Point(6, 0)
        Me.cmdUConf.Name = "cmdUConf"
        Me.cmdUConf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUConf.Size = New System.Drawing.Size(89, 21)
        Me.cmdUConf.TabIndex = 63
        Me.cmdUConf.Text = "Configure"
        Me.cmdUConf.UseVisualStyleBackColor = False
        Me.cmdUConf.Visible = False
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.chkKv)
        Me.TabPage5.Controls.Add(Me.frmVapVisc)
        Me.TabPage5.Controls.Add(Me.frmviscosity)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(386, 366)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "Viscosity"
        '
        'chkKv
        '
        Me.chkKv.BackColor = System.Drawing.SystemColors.Control
        Me.chkKv.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkKv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkKv.Location = New System.Drawing.Point(22, 32)
        Me.chkKv.Name = "chkKv"
        Me.chkKv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkKv.Size = New System.Drawing.Size(197, 17)
        Me.chkKv.TabIndex = 79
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
        Me.frmVapVisc.Location = New System.Drawing.Point(22, 198)
        Me.frmVapVisc.Name = "frmVapVisc"
        Me.frmVapVisc.Padding = New System.Windows.Forms.Padding(0)
        Me.frmVapVisc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmVapVisc.Size = New System.Drawing.Size(337, 85)
        Me.frmVapVisc.TabIndex = 77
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
        Me.chkVapVisc.TabIndex = 76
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
        Me.txtVapVisc.MaxLength = 0
        Me.txtVapVisc.Name = "txtVapVisc"
        Me.txtVapVisc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVapVisc.Size = New System.Drawing.Size(77, 20)
        Me.txtVapVisc.TabIndex = 77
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
        Me.lblVapVisc.TabIndex = 78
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
        Me.frmviscosity.Location = New System.Drawing.Point(22, 67)
        Me.frmviscosity.Name = "frmviscosity"
        Me.frmviscosity.Padding = New System.Windows.Forms.Padding(0)
        Me.frmviscosity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmviscosity.Size = New System.Drawing.Size(337, 113)
        Me.frmviscosity.TabIndex = 80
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
        Me.txtVisA.TabIndex = 81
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
        Me.chkLiqVisc.TabIndex = 82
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
        Me.txtVisB.TabIndex = 83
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
        Me.lblA.TabIndex = 84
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
        Me.lblB.TabIndex = 85
        Me.lblB.Text = "B:"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PSVConf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FrmMain)
        Me.Name = "PSVConf"
        Me.Size = New System.Drawing.Size(403, 457)
        Me.FrmMain.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Frmdim.ResumeLayout(False)
        Me.Frmdim.PerformLayout()
        Me.Frmpsvparam.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.FrmStag.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Frmvset.ResumeLayout(False)
        Me.Frmvset.PerformLayout()
        CType(Me.PctBoxDots, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmDblClicklbl.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        CType(Me.UltraGrid_Grdusrtab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctGraphChar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.frmVapVisc.ResumeLayout(False)
        Me.frmVapVisc.PerformLayout()
        Me.frmviscosity.ResumeLayout(False)
        Me.frmviscosity.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class

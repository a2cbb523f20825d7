Partial Class BDiskConf
    Inherits DynamicsShared.UserControlBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Me.cbostagcalc = New System.Windows.Forms.ComboBox()
        Me.ChkInStagP = New System.Windows.Forms.CheckBox()
        Me.lblStagCalc = New System.Windows.Forms.Label()
        Me.LblInStagP = New System.Windows.Forms.Label()
        Me.chkKv = New System.Windows.Forms.CheckBox()
        Me.frmVapVisc = New System.Windows.Forms.GroupBox()
        Me.chkVapVisc = New System.Windows.Forms.CheckBox()
        Me.txtVapVisc = New System.Windows.Forms.TextBox()
        Me.lblVapVisc = New System.Windows.Forms.Label()
        Me.frmviscosity = New System.Windows.Forms.GroupBox()
        Me.txtVisB = New System.Windows.Forms.TextBox()
        Me.chkLiqVisc = New System.Windows.Forms.CheckBox()
        Me.txtVisA = New System.Windows.Forms.TextBox()
        Me.lblB = New System.Windows.Forms.Label()
        Me.lblA = New System.Windows.Forms.Label()
        Me._tabBDisk_TabPage0 = New System.Windows.Forms.TabPage()
        Me.Frmsettings = New System.Windows.Forms.GroupBox()
        Me.cbodeltaP2uom = New System.Windows.Forms.ComboBox()
        Me.txtdeltaP2 = New System.Windows.Forms.TextBox()
        Me.cbodorfuom = New System.Windows.Forms.ComboBox()
        Me.txtdorf = New System.Windows.Forms.TextBox()
        Me.txtdiam = New System.Windows.Forms.TextBox()
        Me.cbodiamuom = New System.Windows.Forms.ComboBox()
        Me.txtdeltap1 = New System.Windows.Forms.TextBox()
        Me.cbodeltap1uom = New System.Windows.Forms.ComboBox()
        Me.lbldeltap2 = New System.Windows.Forms.Label()
        Me.lblorf = New System.Windows.Forms.Label()
        Me.lbldiam = New System.Windows.Forms.Label()
        Me.lbldeltap1 = New System.Windows.Forms.Label()
        Me.Frmpsvparam = New System.Windows.Forms.GroupBox()
        Me.cboFlash = New System.Windows.Forms.ComboBox()
        Me.cbocomponentlist = New System.Windows.Forms.ComboBox()
        Me.cbovalidphases = New System.Windows.Forms.ComboBox()
        Me.lblFlash = New System.Windows.Forms.Label()
        Me.lblcomponentlist = New System.Windows.Forms.Label()
        Me.lblvalidphase = New System.Windows.Forms.Label()
        Me.lblrunstat = New System.Windows.Forms.Label()
        Me._tabBDisk_TabPage1 = New System.Windows.Forms.TabPage()
        Me.FrmMain = New System.Windows.Forms.Panel()
        Me.cmdinitial = New System.Windows.Forms.Button()
        Me.cmdhelp = New System.Windows.Forms.Button()
        Me.tabBDisk = New System.Windows.Forms.TabControl()
        Me._tabBDisk_TabPage2 = New System.Windows.Forms.TabPage()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1.SuspendLayout()
        Me.FrmStag.SuspendLayout()
        Me.frmVapVisc.SuspendLayout()
        Me.frmviscosity.SuspendLayout()
        Me._tabBDisk_TabPage0.SuspendLayout()
        Me.Frmsettings.SuspendLayout()
        Me.Frmpsvparam.SuspendLayout()
        Me._tabBDisk_TabPage1.SuspendLayout()
        Me.FrmMain.SuspendLayout()
        Me.tabBDisk.SuspendLayout()
        Me._tabBDisk_TabPage2.SuspendLayout()
        Me.SuspendLayout()
        'Frame1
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
        Me.Frame1.Location = New System.Drawing.Point(8, 15)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(337, 149)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Flow Calculation"
        'txtkv
        Me.txtkv.AcceptsReturn = True
        Me.txtkv.BackColor = System.Drawing.SystemColors.Window
        Me.txtkv.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtkv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtkv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtkv.Location = New System.Drawing.Point(178, 108)
        Me.txtkv.MaxLength = 0
        Me.txtkv.Name = "txtkv"
        Me.txtkv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtkv.Size = New System.Drawing.Size(97, 20)
        Me.txtkv.TabIndex = 6
        'cboflwmeth
        Me.cboflwmeth.BackColor = System.Drawing.SystemColors.Window
        Me.cboflwmeth.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboflwmeth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboflwmeth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboflwmeth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboflwmeth.Location = New System.Drawing.Point(146, 20)
        Me.cboflwmeth.Name = "cboflwmeth"
        Me.cboflwmeth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboflwmeth.Size = New System.Drawing.Size(129, 21)
        Me.cboflwmeth.TabIndex = 7
        'txtalpha2
        Me.txtalpha2.AcceptsReturn = True
        Me.txtalpha2.BackColor = System.Drawing.SystemColors.Window
        Me.txtalpha2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtalpha2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtalpha2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtalpha2.Location = New System.Drawing.Point(178, 84)
        Me.txtalpha2.MaxLength = 0
        Me.txtalpha2.Name = "txtalpha2"
        Me.txtalpha2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtalpha2.Size = New System.Drawing.Size(97, 20)
        Me.txtalpha2.TabIndex = 8
        'txtalpha1
        Me.txtalpha1.AcceptsReturn = True
        Me.txtalpha1.BackColor = System.Drawing.SystemColors.Window
        Me.txtalpha1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtalpha1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtalpha1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtalpha1.Location = New System.Drawing.Point(178, 60)
        Me.txtalpha1.MaxLength = 0
        Me.txtalpha1.Name = "txtalpha1"
        Me.txtalpha1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtalpha1.Size = New System.Drawing.Size(97, 20)
        Me.txtalpha1.TabIndex = 9
        'lblkv
        Me.lblkv.BackColor = System.Drawing.SystemColors.Control
        Me.lblkv.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblkv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkv.Location = New System.Drawing.Point(14, 114)
        Me.lblkv.Name = "lblkv"
        Me.lblkv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblkv.Size = New System.Drawing.Size(185, 17)
        Me.lblkv.TabIndex = 10
        Me.lblkv.Text = "Flow coefficient:"
        'lblflwmeth
        Me.lblflwmeth.BackColor = System.Drawing.SystemColors.Control
        Me.lblflwmeth.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblflwmeth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblflwmeth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblflwmeth.Location = New System.Drawing.Point(14, 22)
        Me.lblflwmeth.Name = "lblflwmeth"
        Me.lblflwmeth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblflwmeth.Size = New System.Drawing.Size(136, 17)
        Me.lblflwmeth.TabIndex = 11
        Me.lblflwmeth.Text = "Flow calculation method:"
        'lblalpha2
        Me.lblalpha2.BackColor = System.Drawing.SystemColors.Control
        Me.lblalpha2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblalpha2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblalpha2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblalpha2.Location = New System.Drawing.Point(14, 90)
        Me.lblalpha2.Name = "lblalpha2"
        Me.lblalpha2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblalpha2.Size = New System.Drawing.Size(193, 17)
        Me.lblalpha2.TabIndex = 12
        Me.lblalpha2.Text = "Discharge Coefficient (Vapor):"
        'lblalpha1
        Me.lblalpha1.BackColor = System.Drawing.SystemColors.Control
        Me.lblalpha1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblalpha1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblalpha1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblalpha1.Location = New System.Drawing.Point(14, 64)
        Me.lblalpha1.Name = "lblalpha1"
        Me.lblalpha1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblalpha1.Size = New System.Drawing.Size(213, 17)
        Me.lblalpha1.TabIndex = 13
        Me.lblalpha1.Text = "Discharge Coefficient (Liquid):"
        'FrmStag
        Me.FrmStag.BackColor = System.Drawing.SystemColors.Control
        Me.FrmStag.Controls.Add(Me.cbostagcalc)
        Me.FrmStag.Controls.Add(Me.ChkInStagP)
        Me.FrmStag.Controls.Add(Me.lblStagCalc)
        Me.FrmStag.Controls.Add(Me.LblInStagP)
        Me.FrmStag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmStag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrmStag.Location = New System.Drawing.Point(8, 171)
        Me.FrmStag.Name = "FrmStag"
        Me.FrmStag.Padding = New System.Windows.Forms.Padding(0)
        Me.FrmStag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrmStag.Size = New System.Drawing.Size(337, 97)
        Me.FrmStag.TabIndex = 45
        Me.FrmStag.TabStop = False
        Me.FrmStag.Text = "Stagnation Pressure"
        'cbostagcalc
        Me.cbostagcalc.BackColor = System.Drawing.SystemColors.Window
        Me.cbostagcalc.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbostagcalc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbostagcalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbostagcalc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbostagcalc.Location = New System.Drawing.Point(188, 54)
        Me.cbostagcalc.Name = "cbostagcalc"
        Me.cbostagcalc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbostagcalc.Size = New System.Drawing.Size(121, 21)
        Me.cbostagcalc.TabIndex = 46
        'ChkInStagP
        Me.ChkInStagP.BackColor = System.Drawing.SystemColors.Control
        Me.ChkInStagP.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkInStagP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkInStagP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkInStagP.Location = New System.Drawing.Point(188, 24)
        Me.ChkInStagP.Name = "ChkInStagP"
        Me.ChkInStagP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkInStagP.Size = New System.Drawing.Size(25, 25)
        Me.ChkInStagP.TabIndex = 47
        Me.ChkInStagP.UseVisualStyleBackColor = False
        'lblStagCalc
        Me.lblStagCalc.BackColor = System.Drawing.SystemColors.Control
        Me.lblStagCalc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStagCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStagCalc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStagCalc.Location = New System.Drawing.Point(16, 56)
        Me.lblStagCalc.Name = "lblStagCalc"
        Me.lblStagCalc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStagCalc.Size = New System.Drawing.Size(166, 25)
        Me.lblStagCalc.TabIndex = 48
        Me.lblStagCalc.Text = "Stagnation pressure calculation:"
        'LblInStagP
        Me.LblInStagP.BackColor = System.Drawing.SystemColors.Control
        Me.LblInStagP.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInStagP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInStagP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblInStagP.Location = New System.Drawing.Point(16, 30)
        Me.LblInStagP.Name = "LblInStagP"
        Me.LblInStagP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInStagP.Size = New System.Drawing.Size(183, 25)
        Me.LblInStagP.TabIndex = 49
        Me.LblInStagP.Text = "PSV connected directly to vessel :"
        'chkKv
        Me.chkKv.BackColor = System.Drawing.SystemColors.Control
        Me.chkKv.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkKv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkKv.Location = New System.Drawing.Point(20, 21)
        Me.chkKv.Name = "chkKv"
        Me.chkKv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkKv.Size = New System.Drawing.Size(213, 17)
        Me.chkKv.TabIndex = 14
        Me.chkKv.Text = "Apply API viscosity correction factor"
        Me.chkKv.UseVisualStyleBackColor = False
        'frmVapVisc
        Me.frmVapVisc.BackColor = System.Drawing.SystemColors.Control
        Me.frmVapVisc.Controls.Add(Me.chkVapVisc)
        Me.frmVapVisc.Controls.Add(Me.txtVapVisc)
        Me.frmVapVisc.Controls.Add(Me.lblVapVisc)
        Me.frmVapVisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmVapVisc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmVapVisc.Location = New System.Drawing.Point(10, 179)
        Me.frmVapVisc.Name = "frmVapVisc"
        Me.frmVapVisc.Padding = New System.Windows.Forms.Padding(0)
        Me.frmVapVisc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmVapVisc.Size = New System.Drawing.Size(331, 87)
        Me.frmVapVisc.TabIndex = 35
        Me.frmVapVisc.TabStop = False
        Me.frmVapVisc.Text = "Vapor Viscosity"
        'chkVapVisc
        Me.chkVapVisc.BackColor = System.Drawing.SystemColors.Control
        Me.chkVapVisc.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkVapVisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVapVisc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkVapVisc.Location = New System.Drawing.Point(16, 26)
        Me.chkVapVisc.Name = "chkVapVisc"
        Me.chkVapVisc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkVapVisc.Size = New System.Drawing.Size(133, 17)
        Me.chkVapVisc.TabIndex = 15
        Me.chkVapVisc.Text = "Fix vapor viscosity"
        Me.chkVapVisc.UseVisualStyleBackColor = False
        'txtVapVisc
        Me.txtVapVisc.AcceptsReturn = True
        Me.txtVapVisc.BackColor = System.Drawing.SystemColors.Window
        Me.txtVapVisc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVapVisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVapVisc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVapVisc.Location = New System.Drawing.Point(134, 52)
        Me.txtVapVisc.MaxLength = 0
        Me.txtVapVisc.Name = "txtVapVisc"
        Me.txtVapVisc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVapVisc.Size = New System.Drawing.Size(77, 20)
        Me.txtVapVisc.TabIndex = 17
        'lblVapVisc
        Me.lblVapVisc.BackColor = System.Drawing.SystemColors.Control
        Me.lblVapVisc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVapVisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVapVisc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVapVisc.Location = New System.Drawing.Point(16, 56)
        Me.lblVapVisc.Name = "lblVapVisc"
        Me.lblVapVisc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVapVisc.Size = New System.Drawing.Size(120, 17)
        Me.lblVapVisc.TabIndex = 18
        Me.lblVapVisc.Text = "Vapor viscosity in cP :"
        'frmviscosity
        Me.frmviscosity.BackColor = System.Drawing.SystemColors.Control
        Me.frmviscosity.Controls.Add(Me.txtVisB)
        Me.frmviscosity.Controls.Add(Me.chkLiqVisc)
        Me.frmviscosity.Controls.Add(Me.txtVisA)
        Me.frmviscosity.Controls.Add(Me.lblB)
        Me.frmviscosity.Controls.Add(Me.lblA)
        Me.frmviscosity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmviscosity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmviscosity.Location = New System.Drawing.Point(10, 49)
        Me.frmviscosity.Name = "frmviscosity"
        Me.frmviscosity.Padding = New System.Windows.Forms.Padding(0)
        Me.frmviscosity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmviscosity.Size = New System.Drawing.Size(331, 117)
        Me.frmviscosity.TabIndex = 19
        Me.frmviscosity.TabStop = False
        Me.frmviscosity.Text = "Liquid Viscosity"
        'txtVisB
        Me.txtVisB.AcceptsReturn = True
        Me.txtVisB.BackColor = System.Drawing.SystemColors.Window
        Me.txtVisB.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVisB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVisB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVisB.Location = New System.Drawing.Point(40, 80)
        Me.txtVisB.MaxLength = 0
        Me.txtVisB.Name = "txtVisB"
        Me.txtVisB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVisB.Size = New System.Drawing.Size(69, 20)
        Me.txtVisB.TabIndex = 20
        'chkLiqVisc
        Me.chkLiqVisc.BackColor = System.Drawing.SystemColors.Control
        Me.chkLiqVisc.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLiqVisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLiqVisc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLiqVisc.Location = New System.Drawing.Point(16, 26)
        Me.chkLiqVisc.Name = "chkLiqVisc"
        Me.chkLiqVisc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLiqVisc.Size = New System.Drawing.Size(259, 17)
        Me.chkLiqVisc.TabIndex = 21
        Me.chkLiqVisc.Text = "Liquid viscosity in cP = exp (A+B/T), T in Kelvin"
        Me.chkLiqVisc.UseVisualStyleBackColor = False
        'txtVisA
        Me.txtVisA.AcceptsReturn = True
        Me.txtVisA.BackColor = System.Drawing.SystemColors.Window
        Me.txtVisA.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVisA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVisA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVisA.Location = New System.Drawing.Point(40, 56)
        Me.txtVisA.MaxLength = 0
        Me.txtVisA.Name = "txtVisA"
        Me.txtVisA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVisA.Size = New System.Drawing.Size(69, 20)
        Me.txtVisA.TabIndex = 22
        'lblB
        Me.lblB.BackColor = System.Drawing.SystemColors.Control
        Me.lblB.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblB.Location = New System.Drawing.Point(18, 84)
        Me.lblB.Name = "lblB"
        Me.lblB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblB.Size = New System.Drawing.Size(17, 17)
        Me.lblB.TabIndex = 23
        Me.lblB.Text = "B:"
        'lblA
        Me.lblA.BackColor = System.Drawing.SystemColors.Control
        Me.lblA.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblA.Location = New System.Drawing.Point(18, 60)
        Me.lblA.Name = "lblA"
        Me.lblA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblA.Size = New System.Drawing.Size(17, 17)
        Me.lblA.TabIndex = 24
        Me.lblA.Text = "A:"
        '_tabBDisk_TabPage0
        Me._tabBDisk_TabPage0.Controls.Add(Me.Frmsettings)
        Me._tabBDisk_TabPage0.Controls.Add(Me.Frmpsvparam)
        Me._tabBDisk_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._tabBDisk_TabPage0.Name = "_tabBDisk_TabPage0"
        Me._tabBDisk_TabPage0.Size = New System.Drawing.Size(356, 280)
        Me._tabBDisk_TabPage0.TabIndex = 4
        Me._tabBDisk_TabPage0.Text = "General"
        'Frmsettings
        Me.Frmsettings.BackColor = System.Drawing.SystemColors.Control
        Me.Frmsettings.Controls.Add(Me.cbodeltaP2uom)
        Me.Frmsettings.Controls.Add(Me.txtdeltaP2)
        Me.Frmsettings.Controls.Add(Me.cbodorfuom)
        Me.Frmsettings.Controls.Add(Me.txtdorf)
        Me.Frmsettings.Controls.Add(Me.txtdiam)
        Me.Frmsettings.Controls.Add(Me.cbodiamuom)
        Me.Frmsettings.Controls.Add(Me.txtdeltap1)
        Me.Frmsettings.Controls.Add(Me.cbodeltap1uom)
        Me.Frmsettings.Controls.Add(Me.lbldeltap2)
        Me.Frmsettings.Controls.Add(Me.lblorf)
        Me.Frmsettings.Controls.Add(Me.lbldiam)
        Me.Frmsettings.Controls.Add(Me.lbldeltap1)
        Me.Frmsettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frmsettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frmsettings.Location = New System.Drawing.Point(8, 133)
        Me.Frmsettings.Name = "Frmsettings"
        Me.Frmsettings.Padding = New System.Windows.Forms.Padding(0)
        Me.Frmsettings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frmsettings.Size = New System.Drawing.Size(333, 123)
        Me.Frmsettings.TabIndex = 32
        Me.Frmsettings.TabStop = False
        Me.Frmsettings.Text = "Settings"
        'cbodeltaP2uom
        Me.cbodeltaP2uom.BackColor = System.Drawing.SystemColors.Window
        Me.cbodeltaP2uom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbodeltaP2uom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbodeltaP2uom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbodeltaP2uom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbodeltaP2uom.Location = New System.Drawing.Point(260, 90)
        Me.cbodeltaP2uom.Name = "cbodeltaP2uom"
        Me.cbodeltaP2uom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbodeltaP2uom.Size = New System.Drawing.Size(73, 21)
        Me.cbodeltaP2uom.TabIndex = 33
        'txtdeltaP2
        Me.txtdeltaP2.AcceptsReturn = True
        Me.txtdeltaP2.BackColor = System.Drawing.SystemColors.Window
        Me.txtdeltaP2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdeltaP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdeltaP2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdeltaP2.Location = New System.Drawing.Point(164, 90)
        Me.txtdeltaP2.MaxLength = 0
        Me.txtdeltaP2.Name = "txtdeltaP2"
        Me.txtdeltaP2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdeltaP2.Size = New System.Drawing.Size(93, 20)
        Me.txtdeltaP2.TabIndex = 34
        'cbodorfuom
        Me.cbodorfuom.BackColor = System.Drawing.SystemColors.Window
        Me.cbodorfuom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbodorfuom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbodorfuom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbodorfuom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbodorfuom.Location = New System.Drawing.Point(260, 42)
        Me.cbodorfuom.Name = "cbodorfuom"
        Me.cbodorfuom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbodorfuom.Size = New System.Drawing.Size(73, 21)
        Me.cbodorfuom.TabIndex = 35
        'txtdorf
        Me.txtdorf.AcceptsReturn = True
        Me.txtdorf.BackColor = System.Drawing.SystemColors.Window
        Me.txtdorf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdorf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdorf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdorf.Location = New System.Drawing.Point(164, 42)
        Me.txtdorf.MaxLength = 0
        Me.txtdorf.Name = "txtdorf"
        Me.txtdorf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdorf.Size = New System.Drawing.Size(93, 20)
        Me.txtdorf.TabIndex = 36
        'txtdiam
        Me.txtdiam.AcceptsReturn = True
        Me.txtdiam.BackColor = System.Drawing.SystemColors.Window
        Me.txtdiam.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdiam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdiam.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdiam.Location = New System.Drawing.Point(164, 18)
        Me.txtdiam.MaxLength = 0
        Me.txtdiam.Name = "txtdiam"
        Me.txtdiam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdiam.Size = New System.Drawing.Size(93, 20)
        Me.txtdiam.TabIndex = 37
        'cbodiamuom
        Me.cbodiamuom.BackColor = System.Drawing.SystemColors.Window
        Me.cbodiamuom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbodiamuom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbodiamuom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbodiamuom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbodiamuom.Location = New System.Drawing.Point(260, 18)
        Me.cbodiamuom.Name = "cbodiamuom"
        Me.cbodiamuom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbodiamuom.Size = New System.Drawing.Size(73, 21)
        Me.cbodiamuom.TabIndex = 38
        'txtdeltap1
        Me.txtdeltap1.AcceptsReturn = True
        Me.txtdeltap1.BackColor = System.Drawing.SystemColors.Window
        Me.txtdeltap1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdeltap1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdeltap1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdeltap1.Location = New System.Drawing.Point(164, 66)
        Me.txtdeltap1.MaxLength = 0
        Me.txtdeltap1.Name = "txtdeltap1"
        Me.txtdeltap1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdeltap1.Size = New System.Drawing.Size(93, 20)
        Me.txtdeltap1.TabIndex = 39
        'cbodeltap1uom
        Me.cbodeltap1uom.BackColor = System.Drawing.SystemColors.Window
        Me.cbodeltap1uom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbodeltap1uom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbodeltap1uom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbodeltap1uom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbodeltap1uom.Location = New System.Drawing.Point(260, 66)
        Me.cbodeltap1uom.Name = "cbodeltap1uom"
        Me.cbodeltap1uom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbodeltap1uom.Size = New System.Drawing.Size(73, 21)
        Me.cbodeltap1uom.TabIndex = 40
        'lbldeltap2
        Me.lbldeltap2.BackColor = System.Drawing.SystemColors.Control
        Me.lbldeltap2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbldeltap2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldeltap2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldeltap2.Location = New System.Drawing.Point(12, 86)
        Me.lbldeltap2.Name = "lbldeltap2"
        Me.lbldeltap2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbldeltap2.Size = New System.Drawing.Size(132, 35)
        Me.lbldeltap2.TabIndex = 41
        Me.lbldeltap2.Text = "Reverse flow bursting pressure difference:"
        'lblorf
        Me.lblorf.BackColor = System.Drawing.SystemColors.Control
        Me.lblorf.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblorf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblorf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblorf.Location = New System.Drawing.Point(12, 44)
        Me.lblorf.Name = "lblorf"
        Me.lblorf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblorf.Size = New System.Drawing.Size(109, 17)
        Me.lblorf.TabIndex = 42
        Me.lblorf.Text = "Orifice diameter:"
        'lbldiam
        Me.lbldiam.BackColor = System.Drawing.SystemColors.Control
        Me.lbldiam.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbldiam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldiam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldiam.Location = New System.Drawing.Point(12, 22)
        Me.lbldiam.Name = "lbldiam"
        Me.lbldiam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbldiam.Size = New System.Drawing.Size(107, 17)
        Me.lbldiam.TabIndex = 43
        Me.lbldiam.Text = "Pipe diameter:"
        'lbldeltap1
        Me.lbldeltap1.BackColor = System.Drawing.SystemColors.Control
        Me.lbldeltap1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbldeltap1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldeltap1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldeltap1.Location = New System.Drawing.Point(12, 66)
        Me.lbldeltap1.Name = "lbldeltap1"
        Me.lbldeltap1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbldeltap1.Size = New System.Drawing.Size(154, 17)
        Me.lbldeltap1.TabIndex = 44
        Me.lbldeltap1.Text = "Bursting pressure difference:"
        'Frmpsvparam
        Me.Frmpsvparam.BackColor = System.Drawing.SystemColors.Control
        Me.Frmpsvparam.Controls.Add(Me.cboFlash)
        Me.Frmpsvparam.Controls.Add(Me.cbocomponentlist)
        Me.Frmpsvparam.Controls.Add(Me.cbovalidphases)
        Me.Frmpsvparam.Controls.Add(Me.lblFlash)
        Me.Frmpsvparam.Controls.Add(Me.lblcomponentlist)
        Me.Frmpsvparam.Controls.Add(Me.lblvalidphase)
        Me.Frmpsvparam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frmpsvparam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frmpsvparam.Location = New System.Drawing.Point(8, 19)
        Me.Frmpsvparam.Name = "Frmpsvparam"
        Me.Frmpsvparam.Padding = New System.Windows.Forms.Padding(0)
        Me.Frmpsvparam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frmpsvparam.Size = New System.Drawing.Size(333, 97)
        Me.Frmpsvparam.TabIndex = 25
        Me.Frmpsvparam.TabStop = False
        Me.Frmpsvparam.Text = "Model Parameters"
        'cboFlash
        Me.cboFlash.BackColor = System.Drawing.SystemColors.Window
        Me.cboFlash.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFlash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFlash.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFlash.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFlash.Location = New System.Drawing.Point(164, 68)
        Me.cboFlash.Name = "cboFlash"
        Me.cboFlash.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFlash.Size = New System.Drawing.Size(169, 21)
        Me.cboFlash.TabIndex = 26
        'cbocomponentlist
        Me.cbocomponentlist.BackColor = System.Drawing.SystemColors.Window
        Me.cbocomponentlist.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbocomponentlist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocomponentlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocomponentlist.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbocomponentlist.Location = New System.Drawing.Point(164, 20)
        Me.cbocomponentlist.Name = "cbocomponentlist"
        Me.cbocomponentlist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbocomponentlist.Size = New System.Drawing.Size(169, 21)
        Me.cbocomponentlist.TabIndex = 27
        'cbovalidphases
        Me.cbovalidphases.BackColor = System.Drawing.SystemColors.Window
        Me.cbovalidphases.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbovalidphases.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbovalidphases.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbovalidphases.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbovalidphases.Location = New System.Drawing.Point(164, 44)
        Me.cbovalidphases.Name = "cbovalidphases"
        Me.cbovalidphases.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbovalidphases.Size = New System.Drawing.Size(169, 21)
        Me.cbovalidphases.TabIndex = 28
        'lblFlash
        Me.lblFlash.BackColor = System.Drawing.SystemColors.Control
        Me.lblFlash.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFlash.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlash.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFlash.Location = New System.Drawing.Point(12, 70)
        Me.lblFlash.Name = "lblFlash"
        Me.lblFlash.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFlash.Size = New System.Drawing.Size(113, 17)
        Me.lblFlash.TabIndex = 29
        Me.lblFlash.Text = "Flash calculation:"
        'lblcomponentlist
        Me.lblcomponentlist.BackColor = System.Drawing.SystemColors.Control
        Me.lblcomponentlist.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblcomponentlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcomponentlist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblcomponentlist.Location = New System.Drawing.Point(12, 24)
        Me.lblcomponentlist.Name = "lblcomponentlist"
        Me.lblcomponentlist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblcomponentlist.Size = New System.Drawing.Size(125, 17)
        Me.lblcomponentlist.TabIndex = 30
        Me.lblcomponentlist.Text = "Property componentlist:"
        'lblvalidphase
        Me.lblvalidphase.BackColor = System.Drawing.SystemColors.Control
        Me.lblvalidphase.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblvalidphase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblvalidphase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblvalidphase.Location = New System.Drawing.Point(12, 46)
        Me.lblvalidphase.Name = "lblvalidphase"
        Me.lblvalidphase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblvalidphase.Size = New System.Drawing.Size(113, 17)
        Me.lblvalidphase.TabIndex = 31
        Me.lblvalidphase.Text = "Valid phases:"
        'lblrunstat
        Me.lblrunstat.BackColor = System.Drawing.SystemColors.Control
        Me.lblrunstat.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblrunstat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrunstat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblrunstat.Location = New System.Drawing.Point(15, 309)
        Me.lblrunstat.Name = "lblrunstat"
        Me.lblrunstat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblrunstat.Size = New System.Drawing.Size(210, 63)
        Me.lblrunstat.TabIndex = 2
        '_tabBDisk_TabPage1
        Me._tabBDisk_TabPage1.Controls.Add(Me.Frame1)
        Me._tabBDisk_TabPage1.Controls.Add(Me.FrmStag)
        Me._tabBDisk_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._tabBDisk_TabPage1.Name = "_tabBDisk_TabPage1"
        Me._tabBDisk_TabPage1.Size = New System.Drawing.Size(356, 280)
        Me._tabBDisk_TabPage1.TabIndex = 1
        Me._tabBDisk_TabPage1.Text = "Flow Calculations"
        'FrmMain
        Me.FrmMain.BackColor = System.Drawing.SystemColors.Control
        Me.FrmMain.Controls.Add(Me.cmdinitial)
        Me.FrmMain.Controls.Add(Me.cmdhelp)
        Me.FrmMain.Controls.Add(Me.tabBDisk)
        Me.FrmMain.Controls.Add(Me.lblrunstat)
        Me.FrmMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrmMain.Location = New System.Drawing.Point(0, 3)
        Me.FrmMain.Name = "FrmMain"
        Me.FrmMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrmMain.Size = New System.Drawing.Size(376, 381)
        Me.FrmMain.TabIndex = 0
        Me.FrmMain.Text = "Bdisk Configuration"
        'cmdinitial
        Me.cmdinitial.BackColor = System.Drawing.SystemColors.Control
        Me.cmdinitial.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdinitial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdinitial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdinitial.Location = New System.Drawing.Point(231, 312)
        Me.cmdinitial.Name = "cmdinitial"
        Me.cmdinitial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdinitial.Size = New System.Drawing.Size(67, 25)
        Me.cmdinitial.TabIndex = 1
        Me.cmdinitial.Text = "&Initialize"
        Me.cmdinitial.UseVisualStyleBackColor = False
        'cmdhelp
        Me.cmdhelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdhelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdhelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdhelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdhelp.Location = New System.Drawing.Point(304, 312)
        Me.cmdhelp.Name = "cmdhelp"
        Me.cmdhelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdhelp.Size = New System.Drawing.Size(63, 25)
        Me.cmdhelp.TabIndex = 3
        Me.cmdhelp.Text = "&Help"
        Me.cmdhelp.UseVisualStyleBackColor = False
        'tabBDisk
        Me.tabBDisk.Controls.Add(Me._tabBDisk_TabPage0)
        Me.tabBDisk.Controls.Add(Me._tabBDisk_TabPage1)
        Me.tabBDisk.Controls.Add(Me._tabBDisk_TabPage2)
        Me.tabBDisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBDisk.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabBDisk.Location = New System.Drawing.Point(10, 0)
        Me.tabBDisk.Name = "tabBDisk"
        Me.tabBDisk.SelectedIndex = 0
        Me.tabBDisk.Size = New System.Drawing.Size(364, 306)
        Me.tabBDisk.TabIndex = 4
        '_tabBDisk_TabPage2
        Me._tabBDisk_TabPage2.Controls.Add(Me.chkKv)
        Me._tabBDisk_TabPage2.Controls.Add(Me.frmVapVisc)
        Me._tabBDisk_TabPage2.Controls.Add(Me.frmviscosity)
        Me._tabBDisk_TabPage2.Location = New System.Drawing.Point(4, 22)
        Me._tabBDisk_TabPage2.Name = "_tabBDisk_TabPage2"
        Me._tabBDisk_TabPage2.Size = New System.Drawing.Size(356, 280)
        Me._tabBDisk_TabPage2.TabIndex = 2
        Me._tabBDisk_TabPage2.Text = "Viscosity"
        'BDiskConf
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FrmMain)
        Me.Name = "BDiskConf"
        Me.Size = New System.Drawing.Size(384, 387)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.FrmStag.ResumeLayout(False)
        Me.frmVapVisc.ResumeLayout(False)
        Me.frmVapVisc.PerformLayout()
        Me.frmviscosity.ResumeLayout(False)
        Me.frmviscosity.PerformLayout()
        Me._tabBDisk_TabPage0.ResumeLayout(False)
        Me.Frmsettings.ResumeLayout(False)
        Me.Frmsettings.PerformLayout()
        Me.Frmpsvparam.ResumeLayout(False)
        Me._tabBDisk_TabPage1.ResumeLayout(False)
        Me.FrmMain.ResumeLayout(False)
        Me.tabBDisk.ResumeLayout(False)
        Me._tabBDisk_TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

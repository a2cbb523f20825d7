<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeltaPConf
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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.cmdinitial = New System.Windows.Forms.Button
        Me.cmdhelp = New System.Windows.Forms.Button
        Me.lblrunstat = New System.Windows.Forms.Label
        Me.txtfvd = New System.Windows.Forms.TextBox
        Me.cbofvduom = New System.Windows.Forms.ComboBox
        Me.txtrhod = New System.Windows.Forms.TextBox
        Me.cborhoduom = New System.Windows.Forms.ComboBox
        Me.Frmsettings = New System.Windows.Forms.GroupBox
        Me.txtpdrpd = New System.Windows.Forms.TextBox
        Me.cbopdrpduom = New System.Windows.Forms.ComboBox
        Me.txtpdrp = New System.Windows.Forms.TextBox
        Me.cbopdrpuom = New System.Windows.Forms.ComboBox
        Me.txtvelHead = New System.Windows.Forms.TextBox
        Me.cbodiamuom = New System.Windows.Forms.ComboBox
        Me.txtdiam = New System.Windows.Forms.TextBox
        Me.lblfvd = New System.Windows.Forms.Label
        Me.lblrhod = New System.Windows.Forms.Label
        Me.lblpdrpd = New System.Windows.Forms.Label
        Me.lblpdrp = New System.Windows.Forms.Label
        Me.lblVelHead = New System.Windows.Forms.Label
        Me.lbldiam = New System.Windows.Forms.Label
        Me.FrmMain = New System.Windows.Forms.Panel
        Me.Frmparam = New System.Windows.Forms.GroupBox
        Me.cbocomponentlist = New System.Windows.Forms.ComboBox
        Me.cbovalidphases = New System.Windows.Forms.ComboBox
        Me.cbopdtype = New System.Windows.Forms.ComboBox
        Me.lblcomponentlist = New System.Windows.Forms.Label
        Me.lblvalidphase = New System.Windows.Forms.Label
        Me.lblpdtype = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frmsettings.SuspendLayout()
        Me.FrmMain.SuspendLayout()
        Me.Frmparam.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdinitial
        '
        Me.cmdinitial.BackColor = System.Drawing.SystemColors.Control
        Me.cmdinitial.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdinitial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdinitial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdinitial.Location = New System.Drawing.Point(208, 302)
        Me.cmdinitial.Name = "cmdinitial"
        Me.cmdinitial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdinitial.Size = New System.Drawing.Size(81, 23)
        Me.cmdinitial.TabIndex = 19
        Me.cmdinitial.Text = "&Initialize"
        Me.cmdinitial.UseVisualStyleBackColor = False
        '
        'cmdhelp
        '
        Me.cmdhelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdhelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdhelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdhelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdhelp.Location = New System.Drawing.Point(298, 302)
        Me.cmdhelp.Name = "cmdhelp"
        Me.cmdhelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdhelp.Size = New System.Drawing.Size(63, 23)
        Me.cmdhelp.TabIndex = 21
        Me.cmdhelp.Text = "&Help"
        Me.cmdhelp.UseVisualStyleBackColor = False
        '
        'lblrunstat
        '
        Me.lblrunstat.BackColor = System.Drawing.SystemColors.Control
        Me.lblrunstat.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblrunstat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrunstat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblrunstat.Location = New System.Drawing.Point(10, 298)
        Me.lblrunstat.Name = "lblrunstat"
        Me.lblrunstat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblrunstat.Size = New System.Drawing.Size(191, 57)
        Me.lblrunstat.TabIndex = 20
        '
        'txtfvd
        '
        Me.txtfvd.AcceptsReturn = True
        Me.txtfvd.BackColor = System.Drawing.SystemColors.Window
        Me.txtfvd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtfvd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfvd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtfvd.Location = New System.Drawing.Point(186, 22)
        Me.txtfvd.MaxLength = 0
        Me.txtfvd.Name = "txtfvd"
        Me.txtfvd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtfvd.Size = New System.Drawing.Size(73, 20)
        Me.txtfvd.TabIndex = 7
        '
        'cbofvduom
        '
        Me.cbofvduom.BackColor = System.Drawing.SystemColors.Window
        Me.cbofvduom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbofvduom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbofvduom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbofvduom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbofvduom.Location = New System.Drawing.Point(262, 22)
        Me.cbofvduom.Name = "cbofvduom"
        Me.cbofvduom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbofvduom.Size = New System.Drawing.Size(73, 21)
        Me.cbofvduom.TabIndex = 8
        '
        'txtrhod
        '
        Me.txtrhod.AcceptsReturn = True
        Me.txtrhod.BackColor = System.Drawing.SystemColors.Window
        Me.txtrhod.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtrhod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrhod.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtrhod.Location = New System.Drawing.Point(186, 46)
        Me.txtrhod.MaxLength = 0
        Me.txtrhod.Name = "txtrhod"
        Me.txtrhod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtrhod.Size = New System.Drawing.Size(73, 20)
        Me.txtrhod.TabIndex = 10
        '
        'cborhoduom
        '
        Me.cborhoduom.BackColor = System.Drawing.SystemColors.Window
        Me.cborhoduom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cborhoduom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cborhoduom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cborhoduom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cborhoduom.Location = New System.Drawing.Point(262, 46)
        Me.cborhoduom.Name = "cborhoduom"
        Me.cborhoduom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cborhoduom.Size = New System.Drawing.Size(73, 21)
        Me.cborhoduom.TabIndex = 11
        '
        'Frmsettings
        '
        Me.Frmsettings.BackColor = System.Drawing.SystemColors.Control
        Me.Frmsettings.Controls.Add(Me.txtfvd)
        Me.Frmsettings.Controls.Add(Me.cbofvduom)
        Me.Frmsettings.Controls.Add(Me.txtrhod)
        Me.Frmsettings.Controls.Add(Me.cborhoduom)
        Me.Frmsettings.Controls.Add(Me.txtpdrpd)
        Me.Frmsettings.Controls.Add(Me.cbopdrpduom)
        Me.Frmsettings.Controls.Add(Me.txtpdrp)
        Me.Frmsettings.Controls.Add(Me.cbopdrpuom)
        Me.Frmsettings.Controls.Add(Me.txtvelHead)
        Me.Frmsettings.Controls.Add(Me.cbodiamuom)
        Me.Frmsettings.Controls.Add(Me.txtdiam)
        Me.Frmsettings.Controls.Add(Me.lblfvd)
        Me.Frmsettings.Controls.Add(Me.lblrhod)
        Me.Frmsettings.Controls.Add(Me.lblpdrpd)
        Me.Frmsettings.Controls.Add(Me.lblpdrp)
        Me.Frmsettings.Controls.Add(Me.lblVelHead)
        Me.Frmsettings.Controls.Add(Me.lbldiam)
        Me.Frmsettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frmsettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frmsettings.Location = New System.Drawing.Point(6, 118)
        Me.Frmsettings.Name = "Frmsettings"
        Me.Frmsettings.Padding = New System.Windows.Forms.Padding(0)
        Me.Frmsettings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frmsettings.Size = New System.Drawing.Size(359, 175)
        Me.Frmsettings.TabIndex = 6
        Me.Frmsettings.TabStop = False
        Me.Frmsettings.Text = "Dimensions"
        '
        'txtpdrpd
        '
        Me.txtpdrpd.AcceptsReturn = True
        Me.txtpdrpd.BackColor = System.Drawing.SystemColors.Window
        Me.txtpdrpd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpdrpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpdrpd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtpdrpd.Location = New System.Drawing.Point(186, 70)
        Me.txtpdrpd.MaxLength = 0
        Me.txtpdrpd.Name = "txtpdrpd"
        Me.txtpdrpd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtpdrpd.Size = New System.Drawing.Size(73, 20)
        Me.txtpdrpd.TabIndex = 13
        '
        'cbopdrpduom
        '
        Me.cbopdrpduom.BackColor = System.Drawing.SystemColors.Window
        Me.cbopdrpduom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbopdrpduom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbopdrpduom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopdrpduom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbopdrpduom.Location = New System.Drawing.Point(262, 70)
        Me.cbopdrpduom.Name = "cbopdrpduom"
        Me.cbopdrpduom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbopdrpduom.Size = New System.Drawing.Size(73, 21)
        Me.cbopdrpduom.TabIndex = 14
        '
        'txtpdrp
        '
        Me.txtpdrp.AcceptsReturn = True
        Me.txtpdrp.BackColor = System.Drawing.SystemColors.Window
        Me.txtpdrp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpdrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpdrp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtpdrp.Location = New System.Drawing.Point(186, 94)
        Me.txtpdrp.MaxLength = 0
        Me.txtpdrp.Name = "txtpdrp"
        Me.txtpdrp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtpdrp.Size = New System.Drawing.Size(73, 20)
        Me.txtpdrp.TabIndex = 16
        '
        'cbopdrpuom
        '
        Me.cbopdrpuom.BackColor = System.Drawing.SystemColors.Window
        Me.cbopdrpuom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbopdrpuom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbopdrpuom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopdrpuom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbopdrpuom.Location = New System.Drawing.Point(262, 94)
        Me.cbopdrpuom.Name = "cbopdrpuom"
        Me.cbopdrpuom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbopdrpuom.Size = New System.Drawing.Size(73, 21)
        Me.cbopdrpuom.TabIndex = 17
        '
        'txtvelHead
        '
        Me.txtvelHead.AcceptsReturn = True
        Me.txtvelHead.BackColor = System.Drawing.SystemColors.Window
        Me.txtvelHead.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtvelHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvelHead.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtvelHead.Location = New System.Drawing.Point(186, 118)
        Me.txtvelHead.MaxLength = 0
        Me.txtvelHead.Name = "txtvelHead"
        Me.txtvelHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtvelHead.Size = New System.Drawing.Size(73, 20)
        Me.txtvelHead.TabIndex = 24
        '
        'cbodiamuom
        '
        Me.cbodiamuom.BackColor = System.Drawing.SystemColors.Window
        Me.cbodiamuom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbodiamuom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbodiamuom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbodiamuom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbodiamuom.Location = New System.Drawing.Point(262, 142)
        Me.cbodiamuom.Name = "cbodiamuom"
        Me.cbodiamuom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbodiamuom.Size = New System.Drawing.Size(73, 21)
        Me.cbodiamuom.TabIndex = 26
        '
        'txtdiam
        '
        Me.txtdiam.AcceptsReturn = True
        Me.txtdiam.BackColor = System.Drawing.SystemColors.Window
        Me.txtdiam.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdiam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdiam.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdiam.Location = New System.Drawing.Point(186, 142)
        Me.txtdiam.MaxLength = 0
        Me.txtdiam.Name = "txtdiam"
        Me.txtdiam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdiam.Size = New System.Drawing.Size(73, 20)
        Me.txtdiam.TabIndex = 27
        '
        'lblfvd
        '
        Me.lblfvd.BackColor = System.Drawing.SystemColors.Control
        Me.lblfvd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblfvd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfvd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblfvd.Location = New System.Drawing.Point(16, 26)
        Me.lblfvd.Name = "lblfvd"
        Me.lblfvd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblfvd.Size = New System.Drawing.Size(185, 17)
        Me.lblfvd.TabIndex = 9
        Me.lblfvd.Text = "Design volumetric flow rate:"
        '
        'lblrhod
        '
        Me.lblrhod.BackColor = System.Drawing.SystemColors.Control
        Me.lblrhod.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblrhod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrhod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblrhod.Location = New System.Drawing.Point(16, 50)
        Me.lblrhod.Name = "lblrhod"
        Me.lblrhod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblrhod.Size = New System.Drawing.Size(169, 17)
        Me.lblrhod.TabIndex = 12
        Me.lblrhod.Text = "Design density:"
        '
        'lblpdrpd
        '
        Me.lblpdrpd.BackColor = System.Drawing.SystemColors.Control
        Me.lblpdrpd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblpdrpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpdrpd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblpdrpd.Location = New System.Drawing.Point(16, 74)
        Me.lblpdrpd.Name = "lblpdrpd"
        Me.lblpdrpd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblpdrpd.Size = New System.Drawing.Size(185, 17)
        Me.lblpdrpd.TabIndex = 15
        Me.lblpdrpd.Text = "Design pressure drop:"
        '
        'lblpdrp
        '
        Me.lblpdrp.BackColor = System.Drawing.SystemColors.Control
        Me.lblpdrp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblpdrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpdrp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblpdrp.Location = New System.Drawing.Point(16, 98)
        Me.lblpdrp.Name = "lblpdrp"
        Me.lblpdrp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblpdrp.Size = New System.Drawing.Size(169, 17)
        Me.lblpdrp.TabIndex = 18
        Me.lblpdrp.Text = "Actual pressure drop:"
        '
        'lblVelHead
        '
        Me.lblVelHead.BackColor = System.Drawing.SystemColors.Control
        Me.lblVelHead.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVelHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVelHead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVelHead.Location = New System.Drawing.Point(16, 122)
        Me.lblVelHead.Name = "lblVelHead"
        Me.lblVelHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVelHead.Size = New System.Drawing.Size(169, 17)
        Me.lblVelHead.TabIndex = 25
        Me.lblVelHead.Text = "Number of velocity heads:"
        '
        'lbldiam
        '
        Me.lbldiam.BackColor = System.Drawing.SystemColors.Control
        Me.lbldiam.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbldiam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldiam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldiam.Location = New System.Drawing.Point(16, 146)
        Me.lbldiam.Name = "lbldiam"
        Me.lbldiam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbldiam.Size = New System.Drawing.Size(169, 17)
        Me.lbldiam.TabIndex = 28
        Me.lbldiam.Text = "Effective diameter:"
        '
        'FrmMain
        '
        Me.FrmMain.BackColor = System.Drawing.SystemColors.Control
        Me.FrmMain.Controls.Add(Me.Frmparam)
        Me.FrmMain.Controls.Add(Me.Frmsettings)
        Me.FrmMain.Controls.Add(Me.cmdinitial)
        Me.FrmMain.Controls.Add(Me.cmdhelp)
        Me.FrmMain.Controls.Add(Me.lblrunstat)
        Me.FrmMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrmMain.Location = New System.Drawing.Point(8, 12)
        Me.FrmMain.Name = "FrmMain"
        Me.FrmMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrmMain.Size = New System.Drawing.Size(371, 361)
        Me.FrmMain.TabIndex = 1
        Me.FrmMain.Text = "DeltaP Configuration"
        '
        'Frmparam
        '
        Me.Frmparam.BackColor = System.Drawing.SystemColors.Control
        Me.Frmparam.Controls.Add(Me.cbocomponentlist)
        Me.Frmparam.Controls.Add(Me.cbovalidphases)
        Me.Frmparam.Controls.Add(Me.cbopdtype)
        Me.Frmparam.Controls.Add(Me.lblcomponentlist)
        Me.Frmparam.Controls.Add(Me.lblvalidphase)
        Me.Frmparam.Controls.Add(Me.lblpdtype)
        Me.Frmparam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frmparam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frmparam.Location = New System.Drawing.Point(6, 6)
        Me.Frmparam.Name = "Frmparam"
        Me.Frmparam.Padding = New System.Windows.Forms.Padding(0)
        Me.Frmparam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frmparam.Size = New System.Drawing.Size(359, 105)
        Me.Frmparam.TabIndex = 1
        Me.Frmparam.TabStop = False
        Me.Frmparam.Text = "Model parameters"
        '
        'cbocomponentlist
        '
        Me.cbocomponentlist.BackColor = System.Drawing.SystemColors.Window
        Me.cbocomponentlist.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbocomponentlist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocomponentlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocomponentlist.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbocomponentlist.Location = New System.Drawing.Point(186, 24)
        Me.cbocomponentlist.Name = "cbocomponentlist"
        Me.cbocomponentlist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbocomponentlist.Size = New System.Drawing.Size(129, 21)
        Me.cbocomponentlist.TabIndex = 2
        '
        'cbovalidphases
        '
        Me.cbovalidphases.BackColor = System.Drawing.SystemColors.Window
        Me.cbovalidphases.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbovalidphases.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbovalidphases.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbovalidphases.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbovalidphases.Location = New System.Drawing.Point(186, 48)
        Me.cbovalidphases.Name = "cbovalidphases"
        Me.cbovalidphases.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbovalidphases.Size = New System.Drawing.Size(129, 21)
        Me.cbovalidphases.TabIndex = 4
        '
        'cbopdtype
        '
        Me.cbopdtype.BackColor = System.Drawing.SystemColors.Window
        Me.cbopdtype.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbopdtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbopdtype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopdtype.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbopdtype.Location = New System.Drawing.Point(186, 72)
        Me.cbopdtype.Name = "cbopdtype"
        Me.cbopdtype.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbopdtype.Size = New System.Drawing.Size(129, 21)
        Me.cbopdtype.TabIndex = 22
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
        Me.lblcomponentlist.Size = New System.Drawing.Size(185, 17)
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
        Me.lblvalidphase.Size = New System.Drawing.Size(185, 17)
        Me.lblvalidphase.TabIndex = 5
        Me.lblvalidphase.Text = "Valid phases:"
        '
        'lblpdtype
        '
        Me.lblpdtype.BackColor = System.Drawing.SystemColors.Control
        Me.lblpdtype.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblpdtype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpdtype.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblpdtype.Location = New System.Drawing.Point(16, 76)
        Me.lblpdtype.Name = "lblpdtype"
        Me.lblpdtype.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblpdtype.Size = New System.Drawing.Size(185, 17)
        Me.lblpdtype.TabIndex = 23
        Me.lblpdtype.Text = "Pressure drop calculation method:"
        '
        'DeltaPConf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FrmMain)
        Me.Name = "DeltaPConf"
        Me.Size = New System.Drawing.Size(384, 390)
        Me.Frmsettings.ResumeLayout(False)
        Me.Frmsettings.PerformLayout()
        Me.FrmMain.ResumeLayout(False)
        Me.Frmparam.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents cmdinitial As System.Windows.Forms.Button
    Public WithEvents cmdhelp As System.Windows.Forms.Button
    Public WithEvents lblrunstat As System.Windows.Forms.Label
    Public WithEvents txtfvd As System.Windows.Forms.TextBox
    Public WithEvents cbofvduom As System.Windows.Forms.ComboBox
    Public WithEvents txtrhod As System.Windows.Forms.TextBox
    Public WithEvents cborhoduom As System.Windows.Forms.ComboBox
    Public WithEvents Frmsettings As System.Windows.Forms.GroupBox
    Public WithEvents txtpdrpd As System.Windows.Forms.TextBox
    Public WithEvents cbopdrpduom As System.Windows.Forms.ComboBox
    Public WithEvents txtpdrp As System.Windows.Forms.TextBox
    Public WithEvents cbopdrpuom As System.Windows.Forms.ComboBox
    Public WithEvents txtvelHead As System.Windows.Forms.TextBox
    Public WithEvents cbodiamuom As System.Windows.Forms.ComboBox
    Public WithEvents txtdiam As System.Windows.Forms.TextBox
    Public WithEvents lblfvd As System.Windows.Forms.Label
    Public WithEvents lblrhod As System.Windows.Forms.Label
    Public WithEvents lblpdrpd As System.Windows.Forms.Label
    Public WithEvents lblpdrp As System.Windows.Forms.Label
    Public WithEvents lblVelHead As System.Windows.Forms.Label
    Public WithEvents lbldiam As System.Windows.Forms.Label
    Public WithEvents FrmMain As System.Windows.Forms.Panel
    Public WithEvents Frmparam As System.Windows.Forms.GroupBox
    Public WithEvents cbocomponentlist As System.Windows.Forms.ComboBox
    Public WithEvents cbovalidphases As System.Windows.Forms.ComboBox
    Public WithEvents cbopdtype As System.Windows.Forms.ComboBox
    Public WithEvents lblcomponentlist As System.Windows.Forms.Label
    Public WithEvents lblvalidphase As System.Windows.Forms.Label
    Public WithEvents lblpdtype As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class

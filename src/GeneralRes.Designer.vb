<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<Global.System.Runtime.InteropServices.ProgId("FenneVo38_0.GeneralRes")>
Partial Class GeneralRes
    Inherits DynamicsShared.UserControlBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cboPressure = New System.Windows.Forms.ComboBox()
        Me.cboPDrop = New System.Windows.Forms.ComboBox()
        Me.cboFlow = New System.Windows.Forms.ComboBox()
        Me.lblPTitle = New System.Windows.Forms.Label()
        Me.lbldptitle = New System.Windows.Forms.Label()
        Me.lblPout = New System.Windows.Forms.Label()
        Me.lbldp = New System.Windows.Forms.Label()
        Me.lblfm = New System.Windows.Forms.Label()
        Me.lblfmtitle = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblstitle = New System.Windows.Forms.Label()
        Me.lblPin = New System.Windows.Forms.Label()
        Me.lblqtitle = New System.Windows.Forms.Label()
        Me.lblInlet = New System.Windows.Forms.Label()
        Me.LblOutlet = New System.Windows.Forms.Label()
        Me.lblsout = New System.Windows.Forms.Label()
        Me.lblsin = New System.Windows.Forms.Label()
        Me.lblqout = New System.Windows.Forms.Label()
        Me.lblqin = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.frmMain = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.frmMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboPressure
        '
        Me.cboPressure.BackColor = System.Drawing.SystemColors.Control
        Me.cboPressure.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPressure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPressure.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboPressure.Location = New System.Drawing.Point(216, 20)
        Me.cboPressure.Name = "cboPressure"
        Me.cboPressure.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPressure.Size = New System.Drawing.Size(74, 22)
        Me.cboPressure.TabIndex = 17
        '
        'cboPDrop
        '
        Me.cboPDrop.BackColor = System.Drawing.SystemColors.Control
        Me.cboPDrop.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPDrop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPDrop.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboPDrop.Location = New System.Drawing.Point(216, 96)
        Me.cboPDrop.Name = "cboPDrop"
        Me.cboPDrop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPDrop.Size = New System.Drawing.Size(74, 22)
        Me.cboPDrop.TabIndex = 18
        '
        'cboFlow
        '
        Me.cboFlow.BackColor = System.Drawing.SystemColors.Control
        Me.cboFlow.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFlow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFlow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFlow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFlow.Location = New System.Drawing.Point(216, 120)
        Me.cboFlow.Name = "cboFlow"
        Me.cboFlow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFlow.Size = New System.Drawing.Size(74, 22)
        Me.cboFlow.TabIndex = 19
        '
        'lblPTitle
        '
        Me.lblPTitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblPTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPTitle.Location = New System.Drawing.Point(4, 24)
        Me.lblPTitle.Name = "lblPTitle"
        Me.lblPTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPTitle.Size = New System.Drawing.Size(57, 17)
        Me.lblPTitle.TabIndex = 1
        Me.lblPTitle.Text = "Pressure:"
        '
        'lbldptitle
        '
        Me.lbldptitle.BackColor = System.Drawing.SystemColors.Control
        Me.lbldptitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbldptitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldptitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldptitle.Location = New System.Drawing.Point(4, 100)
        Me.lbldptitle.Name = "lbldptitle"
        Me.lbldptitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbldptitle.Size = New System.Drawing.Size(89, 17)
        Me.lbldptitle.TabIndex = 2
        Me.lbldptitle.Text = "Pressure drop:"
        '
        'lblPout
        '
        Me.lblPout.BackColor = System.Drawing.SystemColors.Control
        Me.lblPout.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPout.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPout.ForeColor = System.Drawing.Color.Black
        Me.lblPout.Location = New System.Drawing.Point(140, 20)
        Me.lblPout.Name = "lblPout"
        Me.lblPout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPout.Size = New System.Drawing.Size(73, 21)
        Me.lblPout.TabIndex = 3
        Me.lblPout.Text = "0.12345"
        '
        'lbldp
        '
        Me.lbldp.BackColor = System.Drawing.SystemColors.Control
        Me.lbldp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbldp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbldp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldp.Location = New System.Drawing.Point(100, 96)
        Me.lbldp.Name = "lbldp"
        Me.lbldp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbldp.Size = New System.Drawing.Size(73, 21)
        Me.lbldp.TabIndex = 4
        Me.lbldp.Text = "0.12345"
        '
        'lblfm
        '
        Me.lblfm.BackColor = System.Drawing.SystemColors.Control
        Me.lblfm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblfm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblfm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblfm.Location = New System.Drawing.Point(100, 120)
        Me.lblfm.Name = "lblfm"
        Me.lblfm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblfm.Size = New System.Drawing.Size(73, 21)
        Me.lblfm.TabIndex = 5
        Me.lblfm.Text = "0.12345"
        '
        'lblfmtitle
        '
        Me.lblfmtitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblfmtitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblfmtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfmtitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblfmtitle.Location = New System.Drawing.Point(4, 124)
        Me.lblfmtitle.Name = "lblfmtitle"
        Me.lblfmtitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblfmtitle.Size = New System.Drawing.Size(89, 17)
        Me.lblfmtitle.TabIndex = 6
        Me.lblfmtitle.Text = "Mass flow:"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(216, 144)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(81, 17)
        Me.Label25.TabIndex = 7
        '
        'lblstitle
        '
        Me.lblstitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblstitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblstitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblstitle.Location = New System.Drawing.Point(4, 48)
        Me.lblstitle.Name = "lblstitle"
        Me.lblstitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblstitle.Size = New System.Drawing.Size(51, 17)
        Me.lblstitle.TabIndex = 8
        Me.lblstitle.Text = "Slip:"
        '
        'lblPin
        '
        Me.lblPin.BackColor = System.Drawing.SystemColors.Control
        Me.lblPin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPin.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPin.ForeColor = System.Drawing.Color.Black
        Me.lblPin.Location = New System.Drawing.Point(61, 20)
        Me.lblPin.Name = "lblPin"
        Me.lblPin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPin.Size = New System.Drawing.Size(74, 21)
        Me.lblPin.TabIndex = 9
        Me.lblPin.Text = "0.12345"
        '
        'lblqtitle
        '
        Me.lblqtitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblqtitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblqtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblqtitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblqtitle.Location = New System.Drawing.Point(4, 72)
        Me.lblqtitle.Name = "lblqtitle"
        Me.lblqtitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblqtitle.Size = New System.Drawing.Size(49, 17)
        Me.lblqtitle.TabIndex = 10
        Me.lblqtitle.Text = "Quality:"
        '
        'lblInlet
        '
        Me.lblInlet.BackColor = System.Drawing.SystemColors.Control
        Me.lblInlet.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInlet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInlet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInlet.Location = New System.Drawing.Point(56, 0)
        Me.lblInlet.Name = "lblInlet"
        Me.lblInlet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInlet.Size = New System.Drawing.Size(33, 17)
        Me.lblInlet.TabIndex = 11
        Me.lblInlet.Text = "Inlet"
        '
        'LblOutlet
        '
        Me.LblOutlet.BackColor = System.Drawing.SystemColors.Control
        Me.LblOutlet.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblOutlet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOutlet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOutlet.Location = New System.Drawing.Point(140, 0)
        Me.LblOutlet.Name = "LblOutlet"
        Me.LblOutlet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblOutlet.Size = New System.Drawing.Size(57, 17)
        Me.LblOutlet.TabIndex = 12
        Me.LblOutlet.Text = "Outlet"
        '
        'lblsout
        '
        Me.lblsout.BackColor = System.Drawing.SystemColors.Control
        Me.lblsout.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblsout.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblsout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsout.ForeColor = System.Drawing.Color.Black
        Me.lblsout.Location = New System.Drawing.Point(140, 44)
        Me.lblsout.Name = "lblsout"
        Me.lblsout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblsout.Size = New System.Drawing.Size(73, 21)
        Me.lblsout.TabIndex = 13
        Me.lblsout.Text = "0.12345"
        '
        'lblsin
        '
        Me.lblsin.BackColor = System.Drawing.SystemColors.Control
        Me.lblsin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblsin.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblsin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsin.ForeColor = System.Drawing.Color.Black
        Me.lblsin.Location = New System.Drawing.Point(61, 44)
        Me.lblsin.Name = "lblsin"
        Me.lblsin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblsin.Size = New System.Drawing.Size(74, 21)
        Me.lblsin.TabIndex = 14
        Me.lblsin.Text = "0.12345"
        '
        'lblqout
        '
        Me.lblqout.BackColor = System.Drawing.SystemColors.Control
        Me.lblqout.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblqout.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblqout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblqout.ForeColor = System.Drawing.Color.Black
        Me.lblqout.Location = New System.Drawing.Point(140, 68)
        Me.lblqout.Name = "lblqout"
        Me.lblqout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblqout.Size = New System.Drawing.Size(73, 21)
        Me.lblqout.TabIndex = 15
        Me.lblqout.Text = "0.12345"
        '
        'lblqin
        '
        Me.lblqin.BackColor = System.Drawing.SystemColors.Control
        Me.lblqin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblqin.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblqin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblqin.ForeColor = System.Drawing.Color.Black
        Me.lblqin.Location = New System.Drawing.Point(61, 68)
        Me.lblqin.Name = "lblqin"
        Me.lblqin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblqin.Size = New System.Drawing.Size(74, 21)
        Me.lblqin.TabIndex = 16
        Me.lblqin.Text = "0.12345"
        '
        'frmMain
        '
        Me.frmMain.BackColor = System.Drawing.SystemColors.Control
        Me.frmMain.Controls.Add(Me.cboPressure)
        Me.frmMain.Controls.Add(Me.cboPDrop)
        Me.frmMain.Controls.Add(Me.cboFlow)
        Me.frmMain.Controls.Add(Me.lblPTitle)
        Me.frmMain.Controls.Add(Me.lbldptitle)
        Me.frmMain.Controls.Add(Me.lblPout)
        Me.frmMain.Controls.Add(Me.lbldp)
        Me.frmMain.Controls.Add(Me.lblfm)
        Me.frmMain.Controls.Add(Me.lblfmtitle)
        Me.frmMain.Controls.Add(Me.Label25)
        Me.frmMain.Controls.Add(Me.lblstitle)
        Me.frmMain.Controls.Add(Me.lblPin)
        Me.frmMain.Controls.Add(Me.lblqtitle)
        Me.frmMain.Controls.Add(Me.lblInlet)
        Me.frmMain.Controls.Add(Me.LblOutlet)
        Me.frmMain.Controls.Add(Me.lblsout)
        Me.frmMain.Controls.Add(Me.lblsin)
        Me.frmMain.Controls.Add(Me.lblqout)
        Me.frmMain.Controls.Add(Me.lblqin)
        Me.frmMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmMain.Location = New System.Drawing.Point(3, 3)
        Me.frmMain.Name = "frmMain"
        Me.frmMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmMain.Size = New System.Drawing.Size(315, 170)
        Me.frmMain.TabIndex = 0
        Me.frmMain.Text = "Result Summary"
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'GeneralRes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.frmMain)
        Me.Name = "GeneralRes"
        Me.Size = New System.Drawing.Size(312, 173)
        Me.frmMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents cboPressure As System.Windows.Forms.ComboBox
    Public WithEvents cboPDrop As System.Windows.Forms.ComboBox
    Public WithEvents cboFlow As System.Windows.Forms.ComboBox
    Public WithEvents lblPTitle As System.Windows.Forms.Label
    Public WithEvents lbldptitle As System.Windows.Forms.Label
    Public WithEvents lblPout As System.Windows.Forms.Label
    Public WithEvents lbldp As System.Windows.Forms.Label
    Public WithEvents lblfm As System.Windows.Forms.Label
    Public WithEvents lblfmtitle As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents lblstitle As System.Windows.Forms.Label
    Public WithEvents lblPin As System.Windows.Forms.Label
    Public WithEvents lblqtitle As System.Windows.Forms.Label
    Public WithEvents lblInlet As System.Windows.Forms.Label
    Public WithEvents LblOutlet As System.Windows.Forms.Label
    Public WithEvents lblsout As System.Windows.Forms.Label
    Public WithEvents lblsin As System.Windows.Forms.Label
    Public WithEvents lblqout As System.Windows.Forms.Label
    Public WithEvents lblqin As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents frmMain As System.Windows.Forms.Panel
    Public WithEvents Timer1 As System.Windows.Forms.Timer
End Class

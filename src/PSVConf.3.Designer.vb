Partial Class PSVConf
    Inherits DynamicsShared.UserControlBase

    Public WithEvents txtpres2 As System.Windows.Forms.TextBox
    Public WithEvents cbopres1uom As System.Windows.Forms.ComboBox
    Public WithEvents txtpres1 As System.Windows.Forms.TextBox
    Public WithEvents cbovsprg As System.Windows.Forms.ComboBox
    Public WithEvents txtpres5 As System.Windows.Forms.TextBox
    Public WithEvents cbopres5uom As System.Windows.Forms.ComboBox
    Public WithEvents PctBoxDots As System.Windows.Forms.PictureBox
    Public WithEvents txtleakpos As System.Windows.Forms.TextBox
    Public WithEvents lblpos2 As System.Windows.Forms.Label
    Public WithEvents lblpos1 As System.Windows.Forms.Label
    Public WithEvents lblpres3 As System.Windows.Forms.Label
    Public WithEvents lblpres2 As System.Windows.Forms.Label
    Public WithEvents lblpres1 As System.Windows.Forms.Label
    Public WithEvents lblvsprg As System.Windows.Forms.Label
    Public WithEvents lblpres4 As System.Windows.Forms.Label
    Public WithEvents lblPres5 As System.Windows.Forms.Label
    Public WithEvents lblleakpos As System.Windows.Forms.Label
    Public WithEvents pctGraph As System.Windows.Forms.PictureBox
    Public WithEvents cmdHconf As System.Windows.Forms.Button
    Public WithEvents FrmDblClicklbl As System.Windows.Forms.Panel
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents CmdHDiag As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents chkKv As System.Windows.Forms.CheckBox
    Public WithEvents frmVapVisc As System.Windows.Forms.GroupBox
    Public WithEvents chkVapVisc As System.Windows.Forms.CheckBox
    Public WithEvents txtVapVisc As System.Windows.Forms.TextBox
    Public WithEvents lblVapVisc As System.Windows.Forms.Label
    Public WithEvents frmviscosity As System.Windows.Forms.GroupBox
    Public WithEvents txtVisA As System.Windows.Forms.TextBox
    Public WithEvents chkLiqVisc As System.Windows.Forms.CheckBox
    Public WithEvents txtVisB As System.Windows.Forms.TextBox
    Public WithEvents lblA As System.Windows.Forms.Label
    Public WithEvents lblB As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.Panel
    Public WithEvents pctGraphChar As System.Windows.Forms.PictureBox
    Public WithEvents cmdUConf As System.Windows.Forms.Button
    Friend WithEvents UltraGrid_Grdusrtab As Infragistics.Win.UltraWinGrid.UltraGrid
    Public WithEvents txtFileName As System.Windows.Forms.TextBox
    Public WithEvents cmdsave As System.Windows.Forms.Button
    Public WithEvents cmdLoad As System.Windows.Forms.Button
    Public WithEvents txtNumPoints As System.Windows.Forms.TextBox
    Public WithEvents txtCharTitle As System.Windows.Forms.TextBox
    Public WithEvents cmdUDiag As System.Windows.Forms.Button
    Public WithEvents lblFileName As System.Windows.Forms.Label
    Public WithEvents lblNumPoints As System.Windows.Forms.Label
    Public WithEvents lbluchardesc As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    Public Event ControlContextChange As ControlContextChangeEventHandler
End Class

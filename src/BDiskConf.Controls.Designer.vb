Partial Class BDiskConf
    Inherits DynamicsShared.UserControlBase
#Region "Windows Form Designer generated code "
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents txtkv As System.Windows.Forms.TextBox
    Public WithEvents cboflwmeth As System.Windows.Forms.ComboBox
    Public WithEvents txtalpha2 As System.Windows.Forms.TextBox
    Public WithEvents txtalpha1 As System.Windows.Forms.TextBox
    Public WithEvents lblkv As System.Windows.Forms.Label
    Public WithEvents lblflwmeth As System.Windows.Forms.Label
    Public WithEvents lblalpha2 As System.Windows.Forms.Label
    Public WithEvents lblalpha1 As System.Windows.Forms.Label
    Public WithEvents FrmStag As System.Windows.Forms.GroupBox
    Public WithEvents cbostagcalc As System.Windows.Forms.ComboBox
    Public WithEvents ChkInStagP As System.Windows.Forms.CheckBox
    Public WithEvents lblStagCalc As System.Windows.Forms.Label
    Public WithEvents LblInStagP As System.Windows.Forms.Label
    Public WithEvents chkKv As System.Windows.Forms.CheckBox
    Public WithEvents frmVapVisc As System.Windows.Forms.GroupBox
    Public WithEvents chkVapVisc As System.Windows.Forms.CheckBox
    Public WithEvents txtVapVisc As System.Windows.Forms.TextBox
    Public WithEvents lblVapVisc As System.Windows.Forms.Label
    Public WithEvents frmviscosity As System.Windows.Forms.GroupBox
    Public WithEvents txtVisB As System.Windows.Forms.TextBox
    Public WithEvents chkLiqVisc As System.Windows.Forms.CheckBox
    Public WithEvents txtVisA As System.Windows.Forms.TextBox
    Public WithEvents lblB As System.Windows.Forms.Label
    Public WithEvents lblA As System.Windows.Forms.Label
    Public WithEvents _tabBDisk_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents Frmsettings As System.Windows.Forms.GroupBox
    Public WithEvents cbodeltaP2uom As System.Windows.Forms.ComboBox
    Public WithEvents txtdeltaP2 As System.Windows.Forms.TextBox
    Public WithEvents cbodorfuom As System.Windows.Forms.ComboBox
    Public WithEvents txtdorf As System.Windows.Forms.TextBox
    Public WithEvents txtdiam As System.Windows.Forms.TextBox
    Public WithEvents cbodiamuom As System.Windows.Forms.ComboBox
    Public WithEvents txtdeltap1 As System.Windows.Forms.TextBox
    Public WithEvents cbodeltap1uom As System.Windows.Forms.ComboBox
    Public WithEvents lbldeltap2 As System.Windows.Forms.Label
    Public WithEvents lblorf As System.Windows.Forms.Label
    Public WithEvents lbldiam As System.Windows.Forms.Label
    Public WithEvents lbldeltap1 As System.Windows.Forms.Label
    Public WithEvents Frmpsvparam As System.Windows.Forms.GroupBox
    Public WithEvents cboFlash As System.Windows.Forms.ComboBox
    Public WithEvents cbocomponentlist As System.Windows.Forms.ComboBox
    Public WithEvents cbovalidphases As System.Windows.Forms.ComboBox
    Public WithEvents lblFlash As System.Windows.Forms.Label
    Public WithEvents lblcomponentlist As System.Windows.Forms.Label
    Public WithEvents lblvalidphase As System.Windows.Forms.Label
    Public WithEvents lblrunstat As System.Windows.Forms.Label
    Public WithEvents _tabBDisk_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents FrmMain As System.Windows.Forms.Panel
    Public WithEvents cmdinitial As System.Windows.Forms.Button
    Public WithEvents cmdhelp As System.Windows.Forms.Button
    Public WithEvents tabBDisk As System.Windows.Forms.TabControl
    Public WithEvents _tabBDisk_TabPage2 As System.Windows.Forms.TabPage
#End Region
End Class

Partial Class MDIParentmain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon2 As System.Windows.Forms.NotifyIcon
    Friend WithEvents btDownloadLogmm As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents shTime As System.Windows.Forms.ToolStripStatusLabel
    Public Sub New()
        MyBase.New()
        callzk = New Zkmodule()
        InitializeComponent()
    End Sub
    Friend WithEvents btexitnow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents btdata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btNewsystem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btdeletData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btbackupdata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btimportdata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btatt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btAttendancall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnonatt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btvocation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btTZone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btopendoor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btsetTimezone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btshift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btcompa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btDept As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bthelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bthp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btabout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btupdateprogram As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btemployee As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btbeleav As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bttimeoff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Settingsystem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btlinkdatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btLang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btLangTh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btLangEn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btLangCh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btLangCh1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class

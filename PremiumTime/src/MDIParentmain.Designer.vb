Partial Class MDIParentmain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParentmain))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.shTime = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.txtTime = New System.Windows.Forms.ToolStripStatusLabel
        Me.MClose = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingTime = New System.Windows.Forms.ToolStripMenuItem
        Me.NotifyIcon2 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.btDownloadLogmm = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btexitnow = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.btdata = New System.Windows.Forms.ToolStripMenuItem
        Me.btNewsystem = New System.Windows.Forms.ToolStripMenuItem
        Me.btdeletData = New System.Windows.Forms.ToolStripMenuItem
        Me.btbackupdata = New System.Windows.Forms.ToolStripMenuItem
        Me.USBDiskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btimportdata = New System.Windows.Forms.ToolStripMenuItem
        Me.btAutoDownload = New System.Windows.Forms.ToolStripMenuItem
        Me.bthelp = New System.Windows.Forms.ToolStripMenuItem
        Me.bthp = New System.Windows.Forms.ToolStripMenuItem
        Me.btabout = New System.Windows.Forms.ToolStripMenuItem
        Me.btupdateprogram = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.btatt = New System.Windows.Forms.ToolStripMenuItem
        Me.btAttendancall = New System.Windows.Forms.ToolStripMenuItem
        Me.btnonatt = New System.Windows.Forms.ToolStripMenuItem
        Me.btvocation = New System.Windows.Forms.ToolStripMenuItem
        Me.Btshift = New System.Windows.Forms.ToolStripMenuItem
        Me.btcompa = New System.Windows.Forms.ToolStripMenuItem
        Me.btDept = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btbeleav = New System.Windows.Forms.ToolStripMenuItem
        Me.bttimeoff = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btlinkdatabase = New System.Windows.Forms.ToolStripMenuItem
        Me.btLang = New System.Windows.Forms.ToolStripMenuItem
        Me.btLangTh = New System.Windows.Forms.ToolStripMenuItem
        Me.btLangEn = New System.Windows.Forms.ToolStripMenuItem
        Me.btLangCh = New System.Windows.Forms.ToolStripMenuItem
        Me.btLangCh1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Settingsystem = New System.Windows.Forms.ToolStripMenuItem
        Me.btTZone = New System.Windows.Forms.ToolStripMenuItem
        Me.btopendoor = New System.Windows.Forms.ToolStripMenuItem
        Me.btsetTimezone = New System.Windows.Forms.ToolStripMenuItem
        Me.กำหนดตงคาการจดการประตToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btpassingdoor = New System.Windows.Forms.ToolStripMenuItem
        Me.btgrouptime = New System.Windows.Forms.ToolStripMenuItem
        Me.btopendoorgroup = New System.Windows.Forms.ToolStripMenuItem
        Me.ควบคมสทธการเขาออกประตToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.สงขอมลการตงคาตางๆไปเครองToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.btemployee = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton
        Me.ReportOfDayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportOfMonthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportOfYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btsetpivileg = New System.Windows.Forms.ToolStripMenuItem
        Me.btupload = New System.Windows.Forms.ToolStripMenuItem
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.StatusStrip.SuspendLayout()
        Me.btDownloadLogmm.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.shTime, Me.ToolStripStatusLabel2, Me.txtTime})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1131, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.ImageTransparentColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(139, 17)
        Me.ToolStripStatusLabel1.Text = "Log in by Super Manager"
        '
        'shTime
        '
        Me.shTime.Name = "shTime"
        Me.shTime.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(124, 17)
        Me.ToolStripStatusLabel2.Text = "build date: 15-06-2011"
        Me.ToolStripStatusLabel2.Visible = False
        '
        'txtTime
        '
        Me.txtTime.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.txtTime.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(4, 17)
        '
        'MClose
        '
        Me.MClose.Image = CType(resources.GetObject("MClose.Image"), System.Drawing.Image)
        Me.MClose.Name = "MClose"
        Me.MClose.Size = New System.Drawing.Size(225, 22)
        Me.MClose.Text = "ดาวร์โหลด Log จากเครื่องทั้งหมด"
        '
        'SettingTime
        '
        Me.SettingTime.Image = CType(resources.GetObject("SettingTime.Image"), System.Drawing.Image)
        Me.SettingTime.Name = "SettingTime"
        Me.SettingTime.Size = New System.Drawing.Size(225, 22)
        Me.SettingTime.Text = "ตั้งเวลาทั้งหมด"
        '
        'NotifyIcon2
        '
        Me.NotifyIcon2.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon2.BalloonTipText = "Contoso Premium time"
        Me.NotifyIcon2.BalloonTipTitle = "Contoso Premium time"
        Me.NotifyIcon2.ContextMenuStrip = Me.btDownloadLogmm
        Me.NotifyIcon2.Icon = CType(resources.GetObject("NotifyIcon2.Icon"), System.Drawing.Icon)
        Me.NotifyIcon2.Text = "Contoso Premium time"
        Me.NotifyIcon2.Visible = True
        '
        'btDownloadLogmm
        '
        Me.btDownloadLogmm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btexitnow})
        Me.btDownloadLogmm.Name = "btDownloadLogmm"
        Me.btDownloadLogmm.Size = New System.Drawing.Size(152, 26)
        '
        'btexitnow
        '
        Me.btexitnow.Image = CType(resources.GetObject("btexitnow.Image"), System.Drawing.Image)
        Me.btexitnow.Name = "btexitnow"
        Me.btexitnow.Size = New System.Drawing.Size(151, 22)
        Me.btexitnow.Text = "ออกจากโปรแกรม"
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MenuStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btdata, Me.bthelp, Me.btatt, Me.Btshift, Me.btTZone, Me.ToolStripMenuItem1})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip.ShowItemToolTips = True
        Me.MenuStrip.Size = New System.Drawing.Size(1131, 24)
        Me.MenuStrip.TabIndex = 9
        Me.MenuStrip.Text = "MenuStrip"
        '
        'btdata
        '
        Me.btdata.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btNewsystem, Me.btdeletData, Me.btbackupdata, Me.USBDiskToolStripMenuItem, Me.btimportdata, Me.btAutoDownload})
        Me.btdata.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btdata.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btdata.Name = "btdata"
        Me.btdata.Size = New System.Drawing.Size(47, 20)
        Me.btdata.Text = "ข้อมูล"
        '
        'btNewsystem
        '
        Me.btNewsystem.Name = "btNewsystem"
        Me.btNewsystem.Size = New System.Drawing.Size(180, 22)
        Me.btNewsystem.Text = "เริ่มระบบใหม่"
        '
        'btdeletData
        '
        Me.btdeletData.Name = "btdeletData"
        Me.btdeletData.Size = New System.Drawing.Size(180, 22)
        Me.btdeletData.Text = "ลบข้อมูลที่ไม่ใช้แล้ว"
        Me.btdeletData.Visible = False
        '
        'btbackupdata
        '
        Me.btbackupdata.Name = "btbackupdata"
        Me.btbackupdata.Size = New System.Drawing.Size(180, 22)
        Me.btbackupdata.Text = "สำรองข้อมูล"
        '
        'USBDiskToolStripMenuItem
        '
        Me.USBDiskToolStripMenuItem.Name = "USBDiskToolStripMenuItem"
        Me.USBDiskToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.USBDiskToolStripMenuItem.Text = "Management USB Disk"
        '
        'btimportdata
        '
        Me.btimportdata.Name = "btimportdata"
        Me.btimportdata.Size = New System.Drawing.Size(180, 22)
        Me.btimportdata.Text = "Import Data"
        Me.btimportdata.Visible = False
        '
        'btAutoDownload
        '
        Me.btAutoDownload.Name = "btAutoDownload"
        Me.btAutoDownload.Size = New System.Drawing.Size(180, 22)
        Me.btAutoDownload.Text = "Auto"
        '
        'bthelp
        '
        Me.bthelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bthp, Me.btabout, Me.btupdateprogram, Me.ToolStripMenuItem4})
        Me.bthelp.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.bthelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bthelp.Name = "bthelp"
        Me.bthelp.Size = New System.Drawing.Size(39, 20)
        Me.bthelp.Text = "help"
        '
        'bthp
        '
        Me.bthp.Name = "bthp"
        Me.bthp.Size = New System.Drawing.Size(225, 22)
        Me.bthp.Text = "การช่วยเหลือของ Contoso Time 2011"
        Me.bthp.Visible = False
        '
        'btabout
        '
        Me.btabout.Name = "btabout"
        Me.btabout.Size = New System.Drawing.Size(225, 22)
        Me.btabout.Text = "เกี่ยวกับ Contoso Time 2011"
        '
        'btupdateprogram
        '
        Me.btupdateprogram.Name = "btupdateprogram"
        Me.btupdateprogram.Size = New System.Drawing.Size(225, 22)
        Me.btupdateprogram.Text = "อัพเดทโปรแกรม"
        Me.btupdateprogram.Visible = False
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(225, 22)
        Me.ToolStripMenuItem4.Text = "ToolStripMenuItem4"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem9.Text = "ToolStripMenuItem9"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem10.Text = "ToolStripMenuItem10"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem11.Text = "ToolStripMenuItem11"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem12.Text = "ToolStripMenuItem12"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem13.Text = "ToolStripMenuItem13"
        '
        'btatt
        '
        Me.btatt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btAttendancall, Me.btnonatt, Me.btvocation})
        Me.btatt.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btatt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btatt.Name = "btatt"
        Me.btatt.Size = New System.Drawing.Size(99, 20)
        Me.btatt.Text = "บันทึกเวลาทำงาน"
        Me.btatt.Visible = False
        '
        'btAttendancall
        '
        Me.btAttendancall.Name = "btAttendancall"
        Me.btAttendancall.Size = New System.Drawing.Size(215, 22)
        Me.btAttendancall.Text = "บันทึกเวลาทำงาน"
        '
        'btnonatt
        '
        Me.btnonatt.Name = "btnonatt"
        Me.btnonatt.Size = New System.Drawing.Size(215, 22)
        Me.btnonatt.Text = "ลงพนักงานลืมลงเวลา เข้า/ออก"
        '
        'btvocation
        '
        Me.btvocation.Name = "btvocation"
        Me.btvocation.Size = New System.Drawing.Size(215, 22)
        Me.btvocation.Text = "ลงบันทึกการขาดลา"
        '
        'Btshift
        '
        Me.Btshift.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btshift.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btcompa, Me.btDept, Me.OptionsToolStripMenuItem, Me.ToolStripSeparator4, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripSeparator2, Me.btbeleav, Me.bttimeoff, Me.ToolStripSeparator3, Me.btlinkdatabase, Me.btLang, Me.Settingsystem})
        Me.Btshift.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btshift.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Btshift.Name = "Btshift"
        Me.Btshift.Size = New System.Drawing.Size(133, 20)
        Me.Btshift.Text = "ปรับปรุงข้อมูล/ตั้งค่าต่างๆ"
        Me.Btshift.Visible = False
        '
        'btcompa
        '
        Me.btcompa.Name = "btcompa"
        Me.btcompa.Size = New System.Drawing.Size(205, 22)
        Me.btcompa.Text = "ข้อมูลบริษัท"
        '
        'btDept
        '
        Me.btDept.Name = "btDept"
        Me.btDept.Size = New System.Drawing.Size(205, 22)
        Me.btDept.Text = "รายชื่อแผนก"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.OptionsToolStripMenuItem.Text = "ตั้งค่าผู้ดูแลระบบ"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(202, 6)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(205, 22)
        Me.ToolStripMenuItem6.Text = "ตั้งตารางการทำงาน (1)"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(205, 22)
        Me.ToolStripMenuItem7.Text = "ตั้งกะการทำงาน (2)"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(205, 22)
        Me.ToolStripMenuItem8.Text = "ตารางทำงานของพนักงาน (3)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripSeparator2.MergeAction = System.Windows.Forms.MergeAction.Replace
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(202, 6)
        '
        'btbeleav
        '
        Me.btbeleav.Name = "btbeleav"
        Me.btbeleav.Size = New System.Drawing.Size(205, 22)
        Me.btbeleav.Text = "จัดการประเภทการลา"
        '
        'bttimeoff
        '
        Me.bttimeoff.Name = "bttimeoff"
        Me.bttimeoff.Size = New System.Drawing.Size(205, 22)
        Me.bttimeoff.Text = "วันหยุด"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(202, 6)
        '
        'btlinkdatabase
        '
        Me.btlinkdatabase.Name = "btlinkdatabase"
        Me.btlinkdatabase.Size = New System.Drawing.Size(205, 22)
        Me.btlinkdatabase.Text = "ตั้งค่าเลือกฐานข้อมูล..."
        '
        'btLang
        '
        Me.btLang.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btLangTh, Me.btLangEn, Me.btLangCh, Me.btLangCh1})
        Me.btLang.Name = "btLang"
        Me.btLang.Size = New System.Drawing.Size(205, 22)
        Me.btLang.Text = "Language"
        '
        'btLangTh
        '
        Me.btLangTh.Name = "btLangTh"
        Me.btLangTh.Size = New System.Drawing.Size(122, 22)
        Me.btLangTh.Text = "ไทย"
        '
        'btLangEn
        '
        Me.btLangEn.Name = "btLangEn"
        Me.btLangEn.Size = New System.Drawing.Size(122, 22)
        Me.btLangEn.Text = "English"
        '
        'btLangCh
        '
        Me.btLangCh.Name = "btLangCh"
        Me.btLangCh.Size = New System.Drawing.Size(122, 22)
        Me.btLangCh.Text = "簡體中文"
        '
        'btLangCh1
        '
        Me.btLangCh1.Name = "btLangCh1"
        Me.btLangCh1.Size = New System.Drawing.Size(122, 22)
        Me.btLangCh1.Text = "简体中文"
        '
        'Settingsystem
        '
        Me.Settingsystem.Name = "Settingsystem"
        Me.Settingsystem.Size = New System.Drawing.Size(205, 22)
        Me.Settingsystem.Text = "ตั้งค่าดาวร์โหลดอัติโนมัติ"
        '
        'btTZone
        '
        Me.btTZone.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btopendoor, Me.btsetTimezone, Me.กำหนดตงคาการจดการประตToolStripMenuItem})
        Me.btTZone.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btTZone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btTZone.Name = "btTZone"
        Me.btTZone.Size = New System.Drawing.Size(95, 20)
        Me.btTZone.Text = "ตั้งค่า Time Zone"
        Me.btTZone.Visible = False
        '
        'btopendoor
        '
        Me.btopendoor.Name = "btopendoor"
        Me.btopendoor.Size = New System.Drawing.Size(202, 22)
        Me.btopendoor.Text = "สั่งเปิดประตู"
        '
        'btsetTimezone
        '
        Me.btsetTimezone.Name = "btsetTimezone"
        Me.btsetTimezone.Size = New System.Drawing.Size(202, 22)
        Me.btsetTimezone.Text = "ตั้งค่า Time Zone"
        '
        'กำหนดตงคาการจดการประตToolStripMenuItem
        '
        Me.กำหนดตงคาการจดการประตToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btpassingdoor, Me.btgrouptime, Me.btopendoorgroup, Me.ควบคมสทธการเขาออกประตToolStripMenuItem, Me.สงขอมลการตงคาตางๆไปเครองToolStripMenuItem})
        Me.กำหนดตงคาการจดการประตToolStripMenuItem.Name = "กำหนดตงคาการจดการประตToolStripMenuItem"
        Me.กำหนดตงคาการจดการประตToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.กำหนดตงคาการจดการประตToolStripMenuItem.Text = "กำหนดตั้งค่าการจัดการประตู"
        '
        'btpassingdoor
        '
        Me.btpassingdoor.Name = "btpassingdoor"
        Me.btpassingdoor.Size = New System.Drawing.Size(230, 22)
        Me.btpassingdoor.Text = "1 ตารางเวลาการผ่านประตู"
        '
        'btgrouptime
        '
        Me.btgrouptime.Name = "btgrouptime"
        Me.btgrouptime.Size = New System.Drawing.Size(230, 22)
        Me.btgrouptime.Text = "1.1 กลุ่มของตารางเวลา"
        '
        'btopendoorgroup
        '
        Me.btopendoorgroup.Name = "btopendoorgroup"
        Me.btopendoorgroup.Size = New System.Drawing.Size(230, 22)
        Me.btopendoorgroup.Text = "1.2 เปิดประตูแบบกล่ม"
        '
        'ควบคมสทธการเขาออกประตToolStripMenuItem
        '
        Me.ควบคมสทธการเขาออกประตToolStripMenuItem.Name = "ควบคมสทธการเขาออกประตToolStripMenuItem"
        Me.ควบคมสทธการเขาออกประตToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ควบคมสทธการเขาออกประตToolStripMenuItem.Text = "2 ควบคุมสิทธิ์การ เข้า-ออก ประตู"
        '
        'สงขอมลการตงคาตางๆไปเครองToolStripMenuItem
        '
        Me.สงขอมลการตงคาตางๆไปเครองToolStripMenuItem.Name = "สงขอมลการตงคาตางๆไปเครองToolStripMenuItem"
        Me.สงขอมลการตงคาตางๆไปเครองToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.สงขอมลการตงคาตางๆไปเครองToolStripMenuItem.Text = "3 ส่งข้อมูลการตั้งค่าต่างๆ ไปเครื่อง"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(91, 20)
        Me.ToolStripMenuItem1.Text = "กำหนดปฎิทินกะ"
        Me.ToolStripMenuItem1.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton7, Me.ToolStripSeparator5, Me.btemployee, Me.ToolStripButton3, Me.ToolStripDropDownButton2, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripButton10, Me.ToolStripButton6, Me.ToolStripButton8, Me.ToolStripButton2, Me.ToolStripSplitButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(1131, 54)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 10
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(65, 51)
        Me.ToolStripButton1.Text = "DB Mana..."
        Me.ToolStripButton1.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 54)
        Me.ToolStripSeparator1.Visible = False
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(62, 51)
        Me.ToolStripButton7.Text = "นำเข้า USB"
        Me.ToolStripButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 54)
        '
        'btemployee
        '
        Me.btemployee.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btemployee.ForeColor = System.Drawing.Color.Black
        Me.btemployee.Image = CType(resources.GetObject("btemployee.Image"), System.Drawing.Image)
        Me.btemployee.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btemployee.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btemployee.Name = "btemployee"
        Me.btemployee.Size = New System.Drawing.Size(49, 51)
        Me.btemployee.Text = "พนักงาน"
        Me.btemployee.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ToolStripButton3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(91, 51)
        Me.ToolStripButton3.Text = "บันทึกเวลาทำงาน"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem5})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(64, 51)
        Me.ToolStripDropDownButton2.Text = "กำหนดกะ"
        Me.ToolStripDropDownButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem2.Text = "Table Time"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem3.Text = "Shift Management"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = CType(resources.GetObject("ToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(192, 22)
        Me.ToolStripMenuItem5.Text = "Add Shift to Employee"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ToolStripButton4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(93, 51)
        Me.ToolStripButton4.Text = "คำนวนเวลาทำงาน"
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ToolStripButton5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(70, 51)
        Me.ToolStripButton5.Text = "รายงานทั่วไป"
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(68, 51)
        Me.ToolStripButton10.Text = "Time Zone"
        Me.ToolStripButton10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(37, 51)
        Me.ToolStripButton6.Text = "ผู้ดูแล"
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(65, 51)
        Me.ToolStripButton8.Text = "Real-Time"
        Me.ToolStripButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton8.Visible = False
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(101, 51)
        Me.ToolStripButton2.Text = "แจ้งปัญหาการใช้งาน"
        Me.ToolStripButton2.Visible = False
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportOfDayToolStripMenuItem, Me.ReportOfMonthToolStripMenuItem, Me.ReportOfYearToolStripMenuItem, Me.btsetpivileg, Me.btupload})
        Me.ToolStripSplitButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(80, 51)
        Me.ToolStripSplitButton1.Text = "Time Zone"
        Me.ToolStripSplitButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripSplitButton1.Visible = False
        '
        'ReportOfDayToolStripMenuItem
        '
        Me.ReportOfDayToolStripMenuItem.Name = "ReportOfDayToolStripMenuItem"
        Me.ReportOfDayToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.ReportOfDayToolStripMenuItem.Text = "ตั้งเวลาการผ่าน"
        '
        'ReportOfMonthToolStripMenuItem
        '
        Me.ReportOfMonthToolStripMenuItem.Name = "ReportOfMonthToolStripMenuItem"
        Me.ReportOfMonthToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.ReportOfMonthToolStripMenuItem.Text = "1.1 กลุ่มของตารางเวลา"
        '
        'ReportOfYearToolStripMenuItem
        '
        Me.ReportOfYearToolStripMenuItem.Name = "ReportOfYearToolStripMenuItem"
        Me.ReportOfYearToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.ReportOfYearToolStripMenuItem.Text = "1.2 เปิดประตูแบบกล่ม"
        '
        'btsetpivileg
        '
        Me.btsetpivileg.Name = "btsetpivileg"
        Me.btsetpivileg.Size = New System.Drawing.Size(224, 22)
        Me.btsetpivileg.Text = "2 ควบคุมสิทธิ์การ เข้า-ออก ประตู"
        '
        'btupload
        '
        Me.btupload.Name = "btupload"
        Me.btupload.Size = New System.Drawing.Size(224, 22)
        Me.btupload.Text = "3 ส่งข้อมูลการตั้งค่าต่างๆ ไปเครื่อง"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(438, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.Color.White
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TreeView1.Location = New System.Drawing.Point(0, 78)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Scrollable = False
        Me.TreeView1.ShowNodeToolTips = True
        Me.TreeView1.Size = New System.Drawing.Size(203, 466)
        Me.TreeView1.TabIndex = 24
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "wsdl_file_obj.gif")
        Me.ImageList2.Images.SetKeyName(1, "wsdl_op_obj.gif")
        Me.ImageList2.Images.SetKeyName(2, "e_forward.gif")
        Me.ImageList2.Images.SetKeyName(3, "lnkeditor.gif")
        Me.ImageList2.Images.SetKeyName(4, "business_groups.gif")
        Me.ImageList2.Images.SetKeyName(5, "datastores.gif")
        Me.ImageList2.Images.SetKeyName(6, "filters.gif")
        Me.ImageList2.Images.SetKeyName(7, "e_synch_nav.gif")
        Me.ImageList2.Images.SetKeyName(8, "organization_catalogs_obj16.gif")
        Me.ImageList2.Images.SetKeyName(9, "report_templates_obj16.gif")
        Me.ImageList2.Images.SetKeyName(10, "signals_obj16.gif")
        Me.ImageList2.Images.SetKeyName(11, "signal_obj16.gif")
        Me.ImageList2.Images.SetKeyName(12, "cool_1.gif")
        Me.ImageList2.Images.SetKeyName(13, "cool_2.gif")
        Me.ImageList2.Images.SetKeyName(14, "cool_3.gif")
        Me.ImageList2.Images.SetKeyName(15, "hierarchies_obj16.gif")
        Me.ImageList2.Images.SetKeyName(16, "hierarchy_obj16.gif")
        Me.ImageList2.Images.SetKeyName(17, "report_catalog_obj16.gif")
        Me.ImageList2.Images.SetKeyName(18, "queries.gif")
        Me.ImageList2.Images.SetKeyName(19, "business_groups.gif")
        Me.ImageList2.Images.SetKeyName(20, "e_synch_toc_nav.gif")
        Me.ImageList2.Images.SetKeyName(21, "chart.gif")
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(203, 78)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 466)
        Me.Splitter1.TabIndex = 25
        Me.Splitter1.TabStop = False
        '
        'MDIParentmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1131, 566)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "MDIParentmain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "General User"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.btDownloadLogmm.ResumeLayout(False)
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private components As System.ComponentModel.IContainer
End Class

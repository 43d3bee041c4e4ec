Partial Public Class frm_realtime
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.btAddmachine = New System.Windows.Forms.ToolStripButton
        Me.btEditmachine = New System.Windows.Forms.ToolStripButton
        Me.btDeletemachine = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.btfUSB = New System.Windows.Forms.ToolStripButton
        Me.btdownload = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentMachineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AllMachineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentMachineToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AllMachinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btdownloadReccord = New System.Windows.Forms.ToolStripMenuItem
        Me.btdownloadfinger = New System.Windows.Forms.ToolStripButton
        Me.stopmoniter = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.imagesLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.phImage = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btselects = New System.Windows.Forms.ToolStripButton
        Me.btcancel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dinTextBox = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.nameTextBox = New System.Windows.Forms.TextBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.btremote = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.gridLogView = New System.Windows.Forms.ListView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.CheckedListBox2 = New System.Windows.Forms.CheckedListBox
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripTextBox3 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtid = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtname = New System.Windows.Forms.TextBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.operateTextBox = New System.Windows.Forms.TextBox
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.userInfoTextBox = New System.Windows.Forms.TextBox
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.recordListBox = New System.Windows.Forms.ListBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SBXPC1 = New AxSBXPCLib.AxSBXPC
        CType(Me.SBXPC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btAddmachine, Me.btEditmachine, Me.btDeletemachine, Me.ToolStripSeparator8, Me.btfUSB, Me.btdownload, Me.btdownloadfinger, Me.stopmoniter, Me.ToolStripButton9, Me.ToolStripButton1})
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.btAddmachine.Name = "btAddmachine"
        Me.btAddmachine.Text = "Add"
        Me.btEditmachine.Name = "btEditmachine"
        Me.btEditmachine.Text = "Edit"
        Me.btDeletemachine.Name = "btDeletemachine"
        Me.btDeletemachine.Text = "Disconnect"
        Me.btfUSB.Name = "btfUSB"
        Me.btfUSB.Text = "USB"
        Me.btdownload.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem2, Me.btdownloadReccord})
        Me.btdownload.Name = "btdownload"
        Me.btdownload.Text = "Download"
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentMachineToolStripMenuItem, Me.AllMachineToolStripMenuItem})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "Attendance Logs"
        Me.CurrentMachineToolStripMenuItem.Name = "CurrentMachineToolStripMenuItem"
        Me.CurrentMachineToolStripMenuItem.Text = "Current Machine"
        Me.AllMachineToolStripMenuItem.Name = "AllMachineToolStripMenuItem"
        Me.AllMachineToolStripMenuItem.Text = "All Machine"
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentMachineToolStripMenuItem1, Me.AllMachinesToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "Set Time"
        Me.CurrentMachineToolStripMenuItem1.Name = "CurrentMachineToolStripMenuItem1"
        Me.CurrentMachineToolStripMenuItem1.Text = "Current Machine"
        Me.AllMachinesToolStripMenuItem.Name = "AllMachinesToolStripMenuItem"
        Me.AllMachinesToolStripMenuItem.Text = "All Machines"
        Me.btdownloadReccord.Name = "btdownloadReccord"
        Me.btdownloadReccord.Visible = False
        Me.btdownloadfinger.Name = "btdownloadfinger"
        Me.btdownloadfinger.Visible = False
        Me.stopmoniter.Name = "stopmoniter"
        Me.stopmoniter.Visible = False
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Text = "Log"
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "Photos"
        '
        'SplitContainer1: terminals on the left, commands on the right
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListView1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1000, 600)
        Me.SplitContainer1.SplitterDistance = 260
        '
        'ListView1
        '
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.HideSelection = False
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.SmallImageList = Me.imagesLarge
        Me.ListView1.LargeImageList = Me.imagesLarge
        Me.ListView1.Columns.Add("", 230)
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'imagesLarge
        '
        Me.imagesLarge.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imagesLarge.ImageSize = New System.Drawing.Size(16, 16)
        '
        'Panel2: the chosen terminal
        '
        Me.Panel2.Controls.Add(Me.phImage)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(260, 150)
        Me.phImage.Location = New System.Drawing.Point(170, 8)
        Me.phImage.Name = "phImage"
        Me.phImage.Size = New System.Drawing.Size(80, 80)
        Me.phImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 8)
        Me.Label6.Name = "Label6"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 30)
        Me.Label8.Name = "Label8"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(80, 30)
        Me.Label9.Name = "Label9"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 52)
        Me.Label10.Name = "Label10"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(80, 52)
        Me.Label12.Name = "Label12"
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 74)
        Me.Label13.Name = "Label13"
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(80, 74)
        Me.Label14.Name = "Label14"
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 96)
        Me.Label15.Name = "Label15"
        '
        'SplitContainer3: commands above, the log below (ToolStripButton9 hides the log)
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer3.Panel1.Controls.Add(Me.TabControl1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer3.Size = New System.Drawing.Size(736, 600)
        Me.SplitContainer3.SplitterDistance = 440
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1: users on the terminal (read, download, photos, disable)
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer7)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Download"
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer7.Panel1.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer7.Panel2.Controls.Add(Me.gridLogView)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Button5)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Button22)
        Me.SplitContainer7.Panel2Collapsed = True
        Me.SplitContainer7.Size = New System.Drawing.Size(720, 400)
        Me.SplitContainer7.SplitterDistance = 260
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Panel1.Controls.Add(Me.CheckedListBox1)
        Me.SplitContainer4.Panel1.Controls.Add(Me.ToolStrip1)
        Me.SplitContainer4.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer4.Size = New System.Drawing.Size(720, 400)
        Me.SplitContainer4.SplitterDistance = 300
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btselects, Me.btcancel, Me.ToolStripTextBox1, Me.ToolStripButton2})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.btselects.Name = "btselects"
        Me.btselects.Text = "Select All"
        Me.btcancel.Name = "btcancel"
        Me.btcancel.Text = "Clear All"
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Visible = False
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Button19)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.btremote)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Text = "By list"
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(120, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Text = "One user"
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.dinTextBox)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.nameTextBox)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(10, 45)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(300, 75)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.dinTextBox.Location = New System.Drawing.Point(100, 18)
        Me.dinTextBox.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.dinTextBox.Name = "dinTextBox"
        Me.dinTextBox.Size = New System.Drawing.Size(120, 20)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 46)
        Me.Label2.Name = "Label2"
        Me.nameTextBox.Location = New System.Drawing.Point(100, 44)
        Me.nameTextBox.Name = "nameTextBox"
        Me.nameTextBox.Size = New System.Drawing.Size(180, 20)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(10, 128)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "Names"
        Me.Button19.Location = New System.Drawing.Point(10, 155)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(180, 28)
        Me.Button19.Text = "Read Users"
        Me.Button2.Location = New System.Drawing.Point(10, 188)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(180, 28)
        Me.Button2.Text = "Download Fingerprint / PIN / Card"
        Me.Button4.Location = New System.Drawing.Point(10, 221)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(180, 28)
        Me.Button4.Text = "Download Photos"
        Me.Button6.Location = New System.Drawing.Point(10, 254)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(180, 28)
        Me.Button6.Text = "Disable Users"
        Me.Button1.Name = "Button1"
        Me.Button1.Visible = False
        Me.Button3.Name = "Button3"
        Me.Button3.Visible = False
        Me.Button7.Name = "Button7"
        Me.Button7.Visible = False
        Me.Button8.Name = "Button8"
        Me.Button8.Visible = False
        Me.btremote.Name = "btremote"
        Me.btremote.Visible = False
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(200, 188)
        Me.Label11.Name = "Label11"
        '
        'gridLogView: downloaded photos; Button5 picks their folder, Button22 where they are kept
        '
        Me.gridLogView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridLogView.LargeImageList = Me.ImageList1
        Me.gridLogView.Name = "gridLogView"
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(64, 64)
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button5.Name = "Button5"
        Me.Button5.Text = "Photo Folder..."
        Me.Button22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button22.Name = "Button22"
        '
        'TabPage2: employees to upload
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Upload"
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Panel1.Controls.Add(Me.CheckedListBox2)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TextBox1)
        Me.SplitContainer5.Panel1.Controls.Add(Me.CheckBox2)
        Me.SplitContainer5.Panel1.Controls.Add(Me.ComboBox2)
        Me.SplitContainer5.Panel1.Controls.Add(Me.ComboBox1)
        Me.SplitContainer5.Panel1.Controls.Add(Me.ToolStrip3)
        Me.SplitContainer5.Panel2.Controls.Add(Me.GroupBox4)
        Me.SplitContainer5.Panel2.Controls.Add(Me.RadioButton3)
        Me.SplitContainer5.Panel2.Controls.Add(Me.RadioButton4)
        Me.SplitContainer5.Panel2.Controls.Add(Me.GroupBox3)
        Me.SplitContainer5.Panel2.Controls.Add(Me.Button9)
        Me.SplitContainer5.Panel2.Controls.Add(Me.Button10)
        Me.SplitContainer5.Panel2.Controls.Add(Me.Button11)
        Me.SplitContainer5.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer5.Panel2.Controls.Add(Me.ListBox1)
        Me.SplitContainer5.Size = New System.Drawing.Size(720, 400)
        Me.SplitContainer5.SplitterDistance = 300
        Me.CheckedListBox2.CheckOnClick = True
        Me.CheckedListBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBox2.Name = "CheckedListBox2"
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox1.Enabled = False
        Me.TextBox1.Name = "TextBox1"
        Me.CheckBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "Name"
        Me.ComboBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Enabled = False
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Name = "ComboBox1"
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripTextBox3, Me.ToolStripButton8, Me.ToolStripTextBox2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton5})
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Text = "Select All"
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Text = "Clear All"
        Me.ToolStripTextBox3.Name = "ToolStripTextBox3"
        Me.ToolStripTextBox3.Visible = False
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Visible = False
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Visible = False
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Visible = False
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Visible = False
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Visible = False
        Me.GroupBox4.Controls.Add(Me.RadioButton5)
        Me.GroupBox4.Controls.Add(Me.RadioButton6)
        Me.GroupBox4.Controls.Add(Me.RadioButton7)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(300, 48)
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(108, 20)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(208, 20)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(10, 64)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Text = "By list"
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(120, 64)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Text = "One user"
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtid)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtname)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(10, 88)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 75)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 20)
        Me.Label3.Name = "Label3"
        Me.txtid.Location = New System.Drawing.Point(100, 18)
        Me.txtid.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(120, 20)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 46)
        Me.Label4.Name = "Label4"
        Me.txtname.Location = New System.Drawing.Point(100, 44)
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(180, 20)
        Me.Button9.Location = New System.Drawing.Point(10, 172)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(140, 28)
        Me.Button9.Text = "Upload"
        Me.Button10.Name = "Button10"
        Me.Button10.Visible = False
        Me.Button11.Enabled = False
        Me.Button11.Location = New System.Drawing.Point(160, 172)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(100, 28)
        Me.Button11.Text = "Stop"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 208)
        Me.Label7.Name = "Label7"
        Me.ListBox1.Location = New System.Drawing.Point(10, 228)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(300, 120)
        '
        'TabPage3: the terminal itself (clock, clear, status)
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer6)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Terminal"
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Panel1.Controls.Add(Me.Button12)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Button13)
        Me.SplitContainer6.Panel1.Controls.Add(Me.operateTextBox)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Button18)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Button14)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Button16)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Button15)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Button17)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer6.Panel1.Controls.Add(Me.userInfoTextBox)
        Me.SplitContainer6.Panel2.Controls.Add(Me.ListView2)
        Me.SplitContainer6.Size = New System.Drawing.Size(720, 400)
        Me.SplitContainer6.SplitterDistance = 360
        Me.Button12.Location = New System.Drawing.Point(10, 10)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(160, 28)
        Me.Button12.Text = "Get Time"
        Me.Button13.Location = New System.Drawing.Point(10, 43)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(160, 28)
        Me.Button13.Text = "Set Time"
        Me.operateTextBox.Location = New System.Drawing.Point(180, 14)
        Me.operateTextBox.Name = "operateTextBox"
        Me.operateTextBox.Size = New System.Drawing.Size(160, 20)
        Me.Button18.Location = New System.Drawing.Point(10, 86)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(160, 28)
        Me.Button18.Text = "Status"
        Me.Button14.Location = New System.Drawing.Point(10, 129)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(160, 28)
        Me.Button14.Text = "Clear Administrators"
        Me.Button16.Location = New System.Drawing.Point(10, 162)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(160, 28)
        Me.Button16.Text = "Clear Users"
        Me.Button15.Location = New System.Drawing.Point(10, 195)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(160, 28)
        Me.Button15.Text = "Clear Logs"
        Me.Button17.Location = New System.Drawing.Point(10, 228)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(160, 28)
        Me.Button17.Text = "Clear All Transactions"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 268)
        Me.Label5.Name = "Label5"
        Me.userInfoTextBox.Location = New System.Drawing.Point(10, 288)
        Me.userInfoTextBox.Multiline = True
        Me.userInfoTextBox.Name = "userInfoTextBox"
        Me.userInfoTextBox.Size = New System.Drawing.Size(330, 60)
        Me.ListView2.Columns.Add("", 160)
        Me.ListView2.Columns.Add("", 100)
        Me.ListView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView2.Name = "ListView2"
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'SplitContainer2: the command log
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Panel1.Controls.Add(Me.recordListBox)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer2.Panel2Collapsed = True
        Me.recordListBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.recordListBox.Name = "recordListBox"
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        '
        'SBXPC1: an ActiveX; Mono shows none, so there it stays out of the form's controls
        '
        Me.SBXPC1.Enabled = True
        Me.SBXPC1.Name = "SBXPC1"
        '
        'frm_realtime
        '
        Me.ClientSize = New System.Drawing.Size(1000, 625)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip2)
        If Type.GetType("Mono.Runtime") Is Nothing Then Me.Controls.Add(Me.SBXPC1)
        Me.Name = "frm_realtime"
        Me.Text = "Terminals"
        CType(Me.SBXPC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class

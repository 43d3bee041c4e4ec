<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gardezo_Company
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Gardezo_Company))
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.btadd = New System.Windows.Forms.ToolStripButton
        Me.btedit = New System.Windows.Forms.ToolStripButton
        Me.btdelete = New System.Windows.Forms.ToolStripButton
        Me.btaccept = New System.Windows.Forms.ToolStripButton
        Me.btcancel = New System.Windows.Forms.ToolStripButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtcomthai = New System.Windows.Forms.TextBox
        Me.txtcomen = New System.Windows.Forms.TextBox
        Me.txtaddress1 = New System.Windows.Forms.TextBox
        Me.txtaddress2 = New System.Windows.Forms.TextBox
        Me.txtprovice = New System.Windows.Forms.TextBox
        Me.txtzipcode = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtfax = New System.Windows.Forms.TextBox
        Me.txtphone = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtcodesocial = New System.Windows.Forms.TextBox
        Me.txtcodetax = New System.Windows.Forms.TextBox
        Me.listAuthors = New System.Windows.Forms.ListView
        Me.imagesLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.txtCOMID = New System.Windows.Forms.TextBox
        Me.dlgFile = New System.Windows.Forms.OpenFileDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btadd, Me.btedit, Me.btdelete, Me.btaccept, Me.btcancel})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(567, 25)
        Me.ToolStrip2.TabIndex = 27
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btadd
        '
        Me.btadd.Image = CType(resources.GetObject("btadd.Image"), System.Drawing.Image)
        Me.btadd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btadd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btadd.Name = "btadd"
        Me.btadd.Size = New System.Drawing.Size(62, 22)
        Me.btadd.Text = "เพิ่มใหม่"
        '
        'btedit
        '
        Me.btedit.Image = CType(resources.GetObject("btedit.Image"), System.Drawing.Image)
        Me.btedit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btedit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btedit.Name = "btedit"
        Me.btedit.Size = New System.Drawing.Size(52, 22)
        Me.btedit.Text = "แก้ไข"
        '
        'btdelete
        '
        Me.btdelete.Image = CType(resources.GetObject("btdelete.Image"), System.Drawing.Image)
        Me.btdelete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btdelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btdelete.Name = "btdelete"
        Me.btdelete.Size = New System.Drawing.Size(52, 22)
        Me.btdelete.Text = "ลบทิ้ง"
        '
        'btaccept
        '
        Me.btaccept.Image = CType(resources.GetObject("btaccept.Image"), System.Drawing.Image)
        Me.btaccept.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btaccept.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btaccept.Name = "btaccept"
        Me.btaccept.Size = New System.Drawing.Size(52, 22)
        Me.btaccept.Text = "ตกลง"
        '
        'btcancel
        '
        Me.btcancel.Image = CType(resources.GetObject("btcancel.Image"), System.Drawing.Image)
        Me.btcancel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btcancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btcancel.Name = "btcancel"
        Me.btcancel.Size = New System.Drawing.Size(56, 22)
        Me.btcancel.Text = "ยกเลิก"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "ชื่อบริษัทไทย"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(320, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "ภาษาอังกฤษ"
        Me.Label3.Visible = False
        '
        'txtcomthai
        '
        Me.txtcomthai.Location = New System.Drawing.Point(131, 16)
        Me.txtcomthai.MaxLength = 30
        Me.txtcomthai.Name = "txtcomthai"
        Me.txtcomthai.Size = New System.Drawing.Size(168, 20)
        Me.txtcomthai.TabIndex = 31
        '
        'txtcomen
        '
        Me.txtcomen.Location = New System.Drawing.Point(391, 22)
        Me.txtcomen.MaxLength = 30
        Me.txtcomen.Name = "txtcomen"
        Me.txtcomen.Size = New System.Drawing.Size(168, 20)
        Me.txtcomen.TabIndex = 32
        Me.txtcomen.Visible = False
        '
        'txtaddress1
        '
        Me.txtaddress1.Location = New System.Drawing.Point(73, 17)
        Me.txtaddress1.MaxLength = 40
        Me.txtaddress1.Name = "txtaddress1"
        Me.txtaddress1.Size = New System.Drawing.Size(226, 20)
        Me.txtaddress1.TabIndex = 33
        '
        'txtaddress2
        '
        Me.txtaddress2.Location = New System.Drawing.Point(73, 39)
        Me.txtaddress2.MaxLength = 40
        Me.txtaddress2.Name = "txtaddress2"
        Me.txtaddress2.Size = New System.Drawing.Size(226, 20)
        Me.txtaddress2.TabIndex = 34
        '
        'txtprovice
        '
        Me.txtprovice.Location = New System.Drawing.Point(73, 62)
        Me.txtprovice.MaxLength = 20
        Me.txtprovice.Name = "txtprovice"
        Me.txtprovice.Size = New System.Drawing.Size(71, 20)
        Me.txtprovice.TabIndex = 35
        '
        'txtzipcode
        '
        Me.txtzipcode.Location = New System.Drawing.Point(226, 62)
        Me.txtzipcode.MaxLength = 7
        Me.txtzipcode.Name = "txtzipcode"
        Me.txtzipcode.Size = New System.Drawing.Size(73, 20)
        Me.txtzipcode.TabIndex = 36
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "ที่อยู่"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "จังหวัด"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(151, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "รหัสไปรษณีย์"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 13)
        Me.Label8.TabIndex = 45
        Me.Label8.Text = "แฟกซ์"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 13)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "เบอร์ติดต่อ"
        '
        'txtfax
        '
        Me.txtfax.Location = New System.Drawing.Point(73, 110)
        Me.txtfax.MaxLength = 40
        Me.txtfax.Name = "txtfax"
        Me.txtfax.Size = New System.Drawing.Size(170, 20)
        Me.txtfax.TabIndex = 41
        '
        'txtphone
        '
        Me.txtphone.Location = New System.Drawing.Point(73, 88)
        Me.txtphone.MaxLength = 40
        Me.txtphone.Name = "txtphone"
        Me.txtphone.Size = New System.Drawing.Size(170, 20)
        Me.txtphone.TabIndex = 40
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtcomthai)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(305, 45)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ชื่อบริษัท"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtphone)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtfax)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtzipcode)
        Me.GroupBox2.Controls.Add(Me.txtprovice)
        Me.GroupBox2.Controls.Add(Me.txtaddress2)
        Me.GroupBox2.Controls.Add(Me.txtaddress1)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 160)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(305, 140)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ที่อยู่บริษัท"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(3, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(126, 121)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 49
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(134, 27)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 54)
        Me.Button1.TabIndex = 50
        Me.Button1.Text = "open"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txtcodesocial)
        Me.GroupBox3.Controls.Add(Me.txtcodetax)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 79)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(305, 75)
        Me.GroupBox3.TabIndex = 49
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "เลขที่"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 13)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "เลขที่ประกันสังคม"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(76, 13)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "เลขที่ผู้เสียภาษี"
        '
        'txtcodesocial
        '
        Me.txtcodesocial.Location = New System.Drawing.Point(131, 38)
        Me.txtcodesocial.MaxLength = 25
        Me.txtcodesocial.Name = "txtcodesocial"
        Me.txtcodesocial.Size = New System.Drawing.Size(168, 20)
        Me.txtcodesocial.TabIndex = 34
        '
        'txtcodetax
        '
        Me.txtcodetax.Location = New System.Drawing.Point(131, 16)
        Me.txtcodetax.MaxLength = 25
        Me.txtcodetax.Name = "txtcodetax"
        Me.txtcodetax.Size = New System.Drawing.Size(168, 20)
        Me.txtcodetax.TabIndex = 33
        '
        'listAuthors
        '
        Me.listAuthors.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.listAuthors.ForeColor = System.Drawing.Color.Blue
        Me.listAuthors.Location = New System.Drawing.Point(336, 182)
        Me.listAuthors.Name = "listAuthors"
        Me.listAuthors.ShowItemToolTips = True
        Me.listAuthors.Size = New System.Drawing.Size(226, 118)
        Me.listAuthors.TabIndex = 53
        Me.listAuthors.UseCompatibleStateImageBehavior = False
        '
        'imagesLarge
        '
        Me.imagesLarge.ImageStream = CType(resources.GetObject("imagesLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imagesLarge.TransparentColor = System.Drawing.Color.Transparent
        Me.imagesLarge.Images.SetKeyName(0, "Company-64.png")
        '
        'txtCOMID
        '
        Me.txtCOMID.Enabled = False
        Me.txtCOMID.Location = New System.Drawing.Point(251, 28)
        Me.txtCOMID.Name = "txtCOMID"
        Me.txtCOMID.Size = New System.Drawing.Size(66, 20)
        Me.txtCOMID.TabIndex = 54
        Me.txtCOMID.Visible = False
        '
        'dlgFile
        '
        Me.dlgFile.FileName = "dlgFile"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(336, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(226, 136)
        Me.Panel1.TabIndex = 56
        '
        'Gardezo_Company
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(567, 304)
        Me.Controls.Add(Me.txtCOMID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.listAuthors)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.txtcomen)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Gardezo_Company"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ข้อมูลบริษัท"
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btadd As System.Windows.Forms.ToolStripButton
    Friend WithEvents btedit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btdelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents btaccept As System.Windows.Forms.ToolStripButton
    Friend WithEvents btcancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtcomthai As System.Windows.Forms.TextBox
    Friend WithEvents txtcomen As System.Windows.Forms.TextBox
    Friend WithEvents txtaddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtaddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtprovice As System.Windows.Forms.TextBox
    Friend WithEvents txtzipcode As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtfax As System.Windows.Forms.TextBox
    Friend WithEvents txtphone As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtcodesocial As System.Windows.Forms.TextBox
    Friend WithEvents txtcodetax As System.Windows.Forms.TextBox
    Friend WithEvents listAuthors As System.Windows.Forms.ListView
    Friend WithEvents imagesLarge As System.Windows.Forms.ImageList
    Friend WithEvents txtCOMID As System.Windows.Forms.TextBox
    Friend WithEvents dlgFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class

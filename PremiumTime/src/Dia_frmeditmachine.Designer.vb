<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dia_frmeditmachine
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dia_frmeditmachine))
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtport = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtIpaddress = New System.Windows.Forms.TextBox
        Me.btnSubmit = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txttypemodel = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtmodel = New System.Windows.Forms.ComboBox
        Me.txturl = New System.Windows.Forms.TextBox
        Me.txtbr = New System.Windows.Forms.Label
        Me.txtbroadrate = New System.Windows.Forms.ComboBox
        Me.txtmachinenum = New System.Windows.Forms.NumericUpDown
        Me.txtcomport = New System.Windows.Forms.Label
        Me.txtcomport1 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txtNewNodeName = New System.Windows.Forms.TextBox
        Me.txtdetail = New System.Windows.Forms.TextBox
        Me.txtIDsub = New System.Windows.Forms.Label
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.txtmachinenum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(313, 151)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(71, 28)
        Me.Button1.TabIndex = 29
        Me.Button1.Text = "ยกเลิก"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.txtport)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtIpaddress)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 136)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(222, 58)
        Me.GroupBox3.TabIndex = 28
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ข้อมูลการเชื่อมต่อ"
        '
        'txtport
        '
        Me.txtport.Location = New System.Drawing.Point(99, 32)
        Me.txtport.MaxLength = 5
        Me.txtport.Name = "txtport"
        Me.txtport.Size = New System.Drawing.Size(114, 20)
        Me.txtport.TabIndex = 22
        Me.txtport.Text = "4370"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "หมายเลขพร์อต"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "หมายเลข IP"
        '
        'txtIpaddress
        '
        Me.txtIpaddress.Location = New System.Drawing.Point(99, 12)
        Me.txtIpaddress.MaxLength = 15
        Me.txtIpaddress.Name = "txtIpaddress"
        Me.txtIpaddress.Size = New System.Drawing.Size(114, 20)
        Me.txtIpaddress.TabIndex = 20
        Me.txtIpaddress.Text = "192.168.1.252"
        '
        'btnSubmit
        '
        Me.btnSubmit.Location = New System.Drawing.Point(234, 151)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(75, 28)
        Me.btnSubmit.TabIndex = 25
        Me.btnSubmit.Text = "ตกลง"
        Me.btnSubmit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.txttypemodel)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(430, 39)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'txttypemodel
        '
        Me.txttypemodel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txttypemodel.FormattingEnabled = True
        Me.txttypemodel.Items.AddRange(New Object() {"HIP Standard Device", "HIP G-Series (G6)", "HIP G-Series (G8)"})
        Me.txttypemodel.Location = New System.Drawing.Point(187, 13)
        Me.txttypemodel.Name = "txttypemodel"
        Me.txttypemodel.Size = New System.Drawing.Size(141, 21)
        Me.txttypemodel.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ประเภทเครื่องบันทึกเวลา"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.txtmodel)
        Me.GroupBox2.Controls.Add(Me.txturl)
        Me.GroupBox2.Controls.Add(Me.txtbr)
        Me.GroupBox2.Controls.Add(Me.txtbroadrate)
        Me.GroupBox2.Controls.Add(Me.txtmachinenum)
        Me.GroupBox2.Controls.Add(Me.txtcomport)
        Me.GroupBox2.Controls.Add(Me.txtcomport1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtNewNodeName)
        Me.GroupBox2.Controls.Add(Me.txtdetail)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(7, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(376, 124)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ข้อมูลทั่วไป"
        '
        'txtmodel
        '
        Me.txtmodel.FormattingEnabled = True
        Me.txtmodel.Items.AddRange(New Object() {"CM210", "CM230", "CM260", "CMI600", "CMI661", "CM602", "CMI800", "C806", "CM818", "CM812", "CMI820", "CMI825", "CMI808"})
        Me.txtmodel.Location = New System.Drawing.Point(200, 77)
        Me.txtmodel.Name = "txtmodel"
        Me.txtmodel.Size = New System.Drawing.Size(128, 21)
        Me.txtmodel.TabIndex = 40
        '
        'txturl
        '
        Me.txturl.Location = New System.Drawing.Point(101, 98)
        Me.txturl.MaxLength = 32767
        Me.txturl.Name = "txturl"
        Me.txturl.Size = New System.Drawing.Size(227, 21)
        Me.txturl.TabIndex = 39
        Me.txturl.Text = "http://www.dydns.com"
        Me.txturl.Visible = False
        '
        'txtbr
        '
        Me.txtbr.AutoSize = True
        Me.txtbr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtbr.Location = New System.Drawing.Point(406, 54)
        Me.txtbr.Name = "txtbr"
        Me.txtbr.Size = New System.Drawing.Size(59, 13)
        Me.txtbr.TabIndex = 38
        Me.txtbr.Text = "Baudrate"
        Me.txtbr.Visible = False
        '
        'txtbroadrate
        '
        Me.txtbroadrate.FormattingEnabled = True
        Me.txtbroadrate.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "115200"})
        Me.txtbroadrate.Location = New System.Drawing.Point(331, 65)
        Me.txtbroadrate.Name = "txtbroadrate"
        Me.txtbroadrate.Size = New System.Drawing.Size(81, 21)
        Me.txtbroadrate.TabIndex = 37
        Me.txtbroadrate.Visible = False
        '
        'txtmachinenum
        '
        Me.txtmachinenum.Location = New System.Drawing.Point(200, 35)
        Me.txtmachinenum.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txtmachinenum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtmachinenum.Name = "txtmachinenum"
        Me.txtmachinenum.Size = New System.Drawing.Size(128, 21)
        Me.txtmachinenum.TabIndex = 36
        Me.txtmachinenum.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtcomport
        '
        Me.txtcomport.AutoSize = True
        Me.txtcomport.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtcomport.Location = New System.Drawing.Point(9, 103)
        Me.txtcomport.Name = "txtcomport"
        Me.txtcomport.Size = New System.Drawing.Size(32, 13)
        Me.txtcomport.TabIndex = 35
        Me.txtcomport.Text = "URL:"
        Me.txtcomport.Visible = False
        '
        'txtcomport1
        '
        Me.txtcomport1.FormattingEnabled = True
        Me.txtcomport1.Items.AddRange(New Object() {"COM1"})
        Me.txtcomport1.Location = New System.Drawing.Point(331, 46)
        Me.txtcomport1.Name = "txtcomport1"
        Me.txtcomport1.Size = New System.Drawing.Size(69, 21)
        Me.txtcomport1.TabIndex = 34
        Me.txtcomport1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "เชื่อมต่อแบบ"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"TCP/IP", "USB", "URL"})
        Me.ComboBox2.Location = New System.Drawing.Point(200, 14)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(128, 21)
        Me.ComboBox2.TabIndex = 32
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(341, 159)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "เชื่อมต่อแบบ"
        Me.Label3.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"TCP/IP", "URL"})
        Me.ComboBox1.Location = New System.Drawing.Point(423, 151)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 30
        Me.ComboBox1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "หมายเลขเครื่อง"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(141, 156)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "รายละเอียด"
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "รุ่น"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "ชื่อเครื่อง"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(203, -28)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(41, 10)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'txtNewNodeName
        '
        Me.txtNewNodeName.Location = New System.Drawing.Point(200, 56)
        Me.txtNewNodeName.Name = "txtNewNodeName"
        Me.txtNewNodeName.Size = New System.Drawing.Size(128, 21)
        Me.txtNewNodeName.TabIndex = 17
        Me.txtNewNodeName.Text = "Finger print"
        '
        'txtdetail
        '
        Me.txtdetail.Location = New System.Drawing.Point(362, 156)
        Me.txtdetail.Multiline = True
        Me.txtdetail.Name = "txtdetail"
        Me.txtdetail.Size = New System.Drawing.Size(128, 17)
        Me.txtdetail.TabIndex = 18
        Me.txtdetail.Text = "Ok"
        Me.txtdetail.Visible = False
        '
        'txtIDsub
        '
        Me.txtIDsub.AutoSize = True
        Me.txtIDsub.Location = New System.Drawing.Point(240, 296)
        Me.txtIDsub.Name = "txtIDsub"
        Me.txtIDsub.Size = New System.Drawing.Size(39, 13)
        Me.txtIDsub.TabIndex = 31
        Me.txtIDsub.Text = "Label2"
        Me.txtIDsub.Visible = False
        '
        'Dia_frmeditmachine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(412, 204)
        Me.Controls.Add(Me.txtIDsub)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSubmit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dia_frmeditmachine"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "แก้ไขเครื่องบันทึกเวลา"
        Me.TopMost = True
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.txtmachinenum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents txtport As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents txtIpaddress As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txttypemodel As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents txtNewNodeName As System.Windows.Forms.TextBox
    Private WithEvents txtdetail As System.Windows.Forms.TextBox
    Friend WithEvents txtIDsub As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtcomport As System.Windows.Forms.Label
    Friend WithEvents txtcomport1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmachinenum As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtbr As System.Windows.Forms.Label
    Friend WithEvents txtbroadrate As System.Windows.Forms.ComboBox
    Private WithEvents txturl As System.Windows.Forms.TextBox
    Friend WithEvents txtmodel As System.Windows.Forms.ComboBox
End Class

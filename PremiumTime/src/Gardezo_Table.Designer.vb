<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gardezo_Table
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

    Public Sub New()
        InitializeComponent()
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.T1 = New System.Windows.Forms.DataGridView
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.btadd = New System.Windows.Forms.ToolStripButton
        Me.btedit = New System.Windows.Forms.ToolStripButton
        Me.btdelete = New System.Windows.Forms.ToolStripButton
        Me.btaccept = New System.Windows.Forms.ToolStripButton
        Me.btcancel = New System.Windows.Forms.ToolStripButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ckbot = New System.Windows.Forms.CheckBox
        Me.ckaot = New System.Windows.Forms.CheckBox
        Me.txtname = New System.Windows.Forms.TextBox
        Me.txtstart = New System.Windows.Forms.TextBox
        Me.txtend = New System.Windows.Forms.TextBox
        Me.txtlate = New System.Windows.Forms.TextBox
        Me.txtearly = New System.Windows.Forms.TextBox
        Me.txtin1 = New System.Windows.Forms.TextBox
        Me.txtin2 = New System.Windows.Forms.TextBox
        Me.txtout1 = New System.Windows.Forms.TextBox
        Me.txtout2 = New System.Windows.Forms.TextBox
        Me.txtbot1 = New System.Windows.Forms.TextBox
        Me.txtbot2 = New System.Windows.Forms.TextBox
        Me.txtaot1 = New System.Windows.Forms.TextBox
        Me.txtaot2 = New System.Windows.Forms.TextBox
        Me.txtID = New System.Windows.Forms.Label
        CType(Me.T1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'T1
        '
        Me.T1.AllowUserToAddRows = False
        Me.T1.AllowUserToDeleteRows = False
        Me.T1.AllowUserToResizeRows = False
        Me.T1.BackgroundColor = System.Drawing.Color.White
        Me.T1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.T1.Location = New System.Drawing.Point(0, 215)
        Me.T1.MultiSelect = False
        Me.T1.Name = "T1"
        Me.T1.ReadOnly = True
        Me.T1.RowHeadersVisible = False
        Me.T1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T1.Size = New System.Drawing.Size(400, 185)
        Me.T1.TabIndex = 30
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btadd, Me.btedit, Me.btdelete, Me.btaccept, Me.btcancel})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(400, 25)
        Me.ToolStrip2.TabIndex = 27
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btadd
        '
        Me.btadd.Name = "btadd"
        Me.btadd.Size = New System.Drawing.Size(60, 22)
        Me.btadd.Text = "เพิ่มใหม่"
        '
        'btedit
        '
        Me.btedit.Name = "btedit"
        Me.btedit.Size = New System.Drawing.Size(60, 22)
        Me.btedit.Text = "แก้ไข"
        '
        'btdelete
        '
        Me.btdelete.Name = "btdelete"
        Me.btdelete.Size = New System.Drawing.Size(60, 22)
        Me.btdelete.Text = "ลบทิ้ง"
        '
        'btaccept
        '
        Me.btaccept.Name = "btaccept"
        Me.btaccept.Size = New System.Drawing.Size(60, 22)
        Me.btaccept.Text = "ตกลง"
        '
        'btcancel
        '
        Me.btcancel.Name = "btcancel"
        Me.btcancel.Size = New System.Drawing.Size(60, 22)
        Me.btcancel.Text = "ยกเลิก"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(12, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ชื่อตารางเวลา"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(12, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "เวลาเข้างาน"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(205, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "เวลาเลิกงาน"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(12, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "สายได้ (นาที)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(205, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "ออกก่อนได้ (นาที)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(12, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "ช่วงลงเวลาเข้า"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(205, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "ถึง"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(12, 138)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "ช่วงลงเวลาออก"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(205, 138)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "ถึง"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(205, 163)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "ถึง"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(205, 188)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "ถึง"
        '
        'ckbot
        '
        Me.ckbot.AutoSize = True
        Me.ckbot.Location = New System.Drawing.Point(12, 163)
        Me.ckbot.Name = "ckbot"
        Me.ckbot.TabIndex = 12
        Me.ckbot.Text = "OT ก่อนเข้างาน"
        '
        'ckaot
        '
        Me.ckaot.AutoSize = True
        Me.ckaot.Location = New System.Drawing.Point(12, 188)
        Me.ckaot.Name = "ckaot"
        Me.ckaot.TabIndex = 13
        Me.ckaot.Text = "OT หลังเลิกงาน"
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(130, 35)
        Me.txtname.MaxLength = 30
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(200, 20)
        Me.txtname.TabIndex = 14
        '
        'txtstart
        '
        Me.txtstart.Location = New System.Drawing.Point(130, 60)
        Me.txtstart.MaxLength = 5
        Me.txtstart.Name = "txtstart"
        Me.txtstart.Tag = "STARTTIME"
        Me.txtstart.Size = New System.Drawing.Size(60, 20)
        Me.txtstart.TabIndex = 15
        '
        'txtend
        '
        Me.txtend.Location = New System.Drawing.Point(310, 60)
        Me.txtend.MaxLength = 5
        Me.txtend.Name = "txtend"
        Me.txtend.Tag = "ENDTIME"
        Me.txtend.Size = New System.Drawing.Size(60, 20)
        Me.txtend.TabIndex = 16
        '
        'txtlate
        '
        Me.txtlate.Location = New System.Drawing.Point(130, 85)
        Me.txtlate.MaxLength = 4
        Me.txtlate.Name = "txtlate"
        Me.txtlate.Size = New System.Drawing.Size(60, 20)
        Me.txtlate.TabIndex = 17
        '
        'txtearly
        '
        Me.txtearly.Location = New System.Drawing.Point(310, 85)
        Me.txtearly.MaxLength = 4
        Me.txtearly.Name = "txtearly"
        Me.txtearly.Size = New System.Drawing.Size(60, 20)
        Me.txtearly.TabIndex = 18
        '
        'txtin1
        '
        Me.txtin1.Location = New System.Drawing.Point(130, 110)
        Me.txtin1.MaxLength = 5
        Me.txtin1.Name = "txtin1"
        Me.txtin1.Tag = "CHECKINTIME1"
        Me.txtin1.Size = New System.Drawing.Size(60, 20)
        Me.txtin1.TabIndex = 19
        '
        'txtin2
        '
        Me.txtin2.Location = New System.Drawing.Point(240, 110)
        Me.txtin2.MaxLength = 5
        Me.txtin2.Name = "txtin2"
        Me.txtin2.Tag = "CHECKINTIME2"
        Me.txtin2.Size = New System.Drawing.Size(60, 20)
        Me.txtin2.TabIndex = 20
        '
        'txtout1
        '
        Me.txtout1.Location = New System.Drawing.Point(130, 135)
        Me.txtout1.MaxLength = 5
        Me.txtout1.Name = "txtout1"
        Me.txtout1.Tag = "CHECKOUTTIME1"
        Me.txtout1.Size = New System.Drawing.Size(60, 20)
        Me.txtout1.TabIndex = 21
        '
        'txtout2
        '
        Me.txtout2.Location = New System.Drawing.Point(240, 135)
        Me.txtout2.MaxLength = 5
        Me.txtout2.Name = "txtout2"
        Me.txtout2.Tag = "CHECKOUTTIME2"
        Me.txtout2.Size = New System.Drawing.Size(60, 20)
        Me.txtout2.TabIndex = 22
        '
        'txtbot1
        '
        Me.txtbot1.Location = New System.Drawing.Point(130, 160)
        Me.txtbot1.MaxLength = 5
        Me.txtbot1.Name = "txtbot1"
        Me.txtbot1.Tag = "BOT1"
        Me.txtbot1.Size = New System.Drawing.Size(60, 20)
        Me.txtbot1.TabIndex = 23
        '
        'txtbot2
        '
        Me.txtbot2.Location = New System.Drawing.Point(240, 160)
        Me.txtbot2.MaxLength = 5
        Me.txtbot2.Name = "txtbot2"
        Me.txtbot2.Tag = "BOT2"
        Me.txtbot2.Size = New System.Drawing.Size(60, 20)
        Me.txtbot2.TabIndex = 24
        '
        'txtaot1
        '
        Me.txtaot1.Location = New System.Drawing.Point(130, 185)
        Me.txtaot1.MaxLength = 5
        Me.txtaot1.Name = "txtaot1"
        Me.txtaot1.Tag = "AOT1"
        Me.txtaot1.Size = New System.Drawing.Size(60, 20)
        Me.txtaot1.TabIndex = 25
        '
        'txtaot2
        '
        Me.txtaot2.Location = New System.Drawing.Point(240, 185)
        Me.txtaot2.MaxLength = 5
        Me.txtaot2.Name = "txtaot2"
        Me.txtaot2.Tag = "AOT2"
        Me.txtaot2.Size = New System.Drawing.Size(60, 20)
        Me.txtaot2.TabIndex = 26
        '
        'txtID
        '
        Me.txtID.AutoSize = True
        Me.txtID.Location = New System.Drawing.Point(340, 38)
        Me.txtID.Name = "txtID"
        Me.txtID.Visible = False
        '
        'Gardezo_Table
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 400)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.txtname)
        Me.Controls.Add(Me.txtstart)
        Me.Controls.Add(Me.txtend)
        Me.Controls.Add(Me.txtlate)
        Me.Controls.Add(Me.txtearly)
        Me.Controls.Add(Me.txtin1)
        Me.Controls.Add(Me.txtin2)
        Me.Controls.Add(Me.txtout1)
        Me.Controls.Add(Me.txtout2)
        Me.Controls.Add(Me.txtbot1)
        Me.Controls.Add(Me.txtbot2)
        Me.Controls.Add(Me.txtaot1)
        Me.Controls.Add(Me.txtaot2)
        Me.Controls.Add(Me.ckbot)
        Me.Controls.Add(Me.ckaot)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.T1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Gardezo_Table"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ตารางเวลาทำงาน"
        CType(Me.T1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T1 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btadd As System.Windows.Forms.ToolStripButton
    Friend WithEvents btedit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btdelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents btaccept As System.Windows.Forms.ToolStripButton
    Friend WithEvents btcancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ckbot As System.Windows.Forms.CheckBox
    Friend WithEvents ckaot As System.Windows.Forms.CheckBox
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents txtstart As System.Windows.Forms.TextBox
    Friend WithEvents txtend As System.Windows.Forms.TextBox
    Friend WithEvents txtlate As System.Windows.Forms.TextBox
    Friend WithEvents txtearly As System.Windows.Forms.TextBox
    Friend WithEvents txtin1 As System.Windows.Forms.TextBox
    Friend WithEvents txtin2 As System.Windows.Forms.TextBox
    Friend WithEvents txtout1 As System.Windows.Forms.TextBox
    Friend WithEvents txtout2 As System.Windows.Forms.TextBox
    Friend WithEvents txtbot1 As System.Windows.Forms.TextBox
    Friend WithEvents txtbot2 As System.Windows.Forms.TextBox
    Friend WithEvents txtaot1 As System.Windows.Forms.TextBox
    Friend WithEvents txtaot2 As System.Windows.Forms.TextBox
    Friend WithEvents txtID As System.Windows.Forms.Label
End Class

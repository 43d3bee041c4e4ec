<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gardezo_Vacation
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Gardezo_Vacation))
        Me.T1 = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtname = New System.Windows.Forms.TextBox
        Me.txtcode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.btadd = New System.Windows.Forms.ToolStripButton
        Me.btedit = New System.Windows.Forms.ToolStripButton
        Me.btdelete = New System.Windows.Forms.ToolStripButton
        Me.btaccept = New System.Windows.Forms.ToolStripButton
        Me.btcancel = New System.Windows.Forms.ToolStripButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtID = New System.Windows.Forms.Label
        CType(Me.T1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'T1
        '
        Me.T1.AllowUserToAddRows = False
        Me.T1.AllowUserToResizeColumns = False
        Me.T1.AllowUserToResizeRows = False
        Me.T1.BackgroundColor = System.Drawing.Color.White
        Me.T1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.T1.GridColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.T1.Location = New System.Drawing.Point(0, 97)
        Me.T1.Name = "T1"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T1.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.T1.RowHeadersVisible = False
        Me.T1.RowHeadersWidth = 15
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.T1.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.T1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T1.Size = New System.Drawing.Size(352, 266)
        Me.T1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(14, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "ชื่อประเภทการลา"
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(107, 60)
        Me.txtname.MaxLength = 20
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(192, 20)
        Me.txtname.TabIndex = 7
        '
        'txtcode
        '
        Me.txtcode.Location = New System.Drawing.Point(107, 39)
        Me.txtcode.MaxLength = 4
        Me.txtcode.Name = "txtcode"
        Me.txtcode.Size = New System.Drawing.Size(139, 20)
        Me.txtcode.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(14, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "รหัสการลา"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btadd, Me.btedit, Me.btdelete, Me.btaccept, Me.btcancel})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(352, 25)
        Me.ToolStrip2.TabIndex = 27
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btadd
        '
        Me.btadd.Image = CType(resources.GetObject("btadd.Image"), System.Drawing.Image)
        Me.btadd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btadd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btadd.Name = "btadd"
        Me.btadd.Size = New System.Drawing.Size(64, 22)
        Me.btadd.Text = "เพิ่มใหม่"
        '
        'btedit
        '
        Me.btedit.Image = CType(resources.GetObject("btedit.Image"), System.Drawing.Image)
        Me.btedit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btedit.Name = "btedit"
        Me.btedit.Size = New System.Drawing.Size(54, 22)
        Me.btedit.Text = "แก้ไข"
        '
        'btdelete
        '
        Me.btdelete.Image = CType(resources.GetObject("btdelete.Image"), System.Drawing.Image)
        Me.btdelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btdelete.Name = "btdelete"
        Me.btdelete.Size = New System.Drawing.Size(54, 22)
        Me.btdelete.Text = "ลบทิ้ง"
        '
        'btaccept
        '
        Me.btaccept.Image = CType(resources.GetObject("btaccept.Image"), System.Drawing.Image)
        Me.btaccept.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btaccept.Name = "btaccept"
        Me.btaccept.Size = New System.Drawing.Size(53, 22)
        Me.btaccept.Text = "ตกลง"
        '
        'btcancel
        '
        Me.btcancel.Image = CType(resources.GetObject("btcancel.Image"), System.Drawing.Image)
        Me.btcancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btcancel.Name = "btcancel"
        Me.btcancel.Size = New System.Drawing.Size(58, 22)
        Me.btcancel.Text = "ยกเลิก"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(252, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "(ต้องใส่รหัสการลา)"
        Me.Label3.Visible = False
        '
        'txtID
        '
        Me.txtID.AutoSize = True
        Me.txtID.ForeColor = System.Drawing.Color.Blue
        Me.txtID.Location = New System.Drawing.Point(100, 81)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(0, 13)
        Me.txtID.TabIndex = 29
        Me.txtID.Visible = False
        '
        'Gardezo_Vacation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(352, 363)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.txtcode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtname)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Gardezo_Vacation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ประเภทการลา"
        CType(Me.T1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents txtcode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btadd As System.Windows.Forms.ToolStripButton
    Friend WithEvents btedit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btdelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents btaccept As System.Windows.Forms.ToolStripButton
    Friend WithEvents btcancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.Label
End Class

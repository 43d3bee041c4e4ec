<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gardezo_Tableshift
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ck1 = New System.Windows.Forms.CheckBox
        Me.ck2 = New System.Windows.Forms.CheckBox
        Me.ck3 = New System.Windows.Forms.CheckBox
        Me.ck4 = New System.Windows.Forms.CheckBox
        Me.ck5 = New System.Windows.Forms.CheckBox
        Me.ck6 = New System.Windows.Forms.CheckBox
        Me.ck7 = New System.Windows.Forms.CheckBox
        Me.btaccept = New System.Windows.Forms.Button
        Me.btcancel = New System.Windows.Forms.Button
        CType(Me.T1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'T1
        '
        Me.T1.AllowUserToAddRows = False
        Me.T1.AllowUserToDeleteRows = False
        Me.T1.AllowUserToResizeRows = False
        Me.T1.BackgroundColor = System.Drawing.Color.White
        Me.T1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T1.Location = New System.Drawing.Point(12, 12)
        Me.T1.MultiSelect = False
        Me.T1.Name = "T1"
        Me.T1.ReadOnly = True
        Me.T1.RowHeadersVisible = False
        Me.T1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T1.Size = New System.Drawing.Size(330, 160)
        Me.T1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ck1)
        Me.GroupBox1.Controls.Add(Me.ck2)
        Me.GroupBox1.Controls.Add(Me.ck3)
        Me.GroupBox1.Controls.Add(Me.ck4)
        Me.GroupBox1.Controls.Add(Me.ck5)
        Me.GroupBox1.Controls.Add(Me.ck6)
        Me.GroupBox1.Controls.Add(Me.ck7)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 178)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 70)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "วันทำงาน"
        '
        'ck1
        '
        Me.ck1.AutoSize = True
        Me.ck1.Checked = True
        Me.ck1.Location = New System.Drawing.Point(10, 20)
        Me.ck1.Name = "ck1"
        Me.ck1.TabIndex = 0
        Me.ck1.Tag = "1"
        Me.ck1.Text = "จันทร์"
        Me.ck1.UseVisualStyleBackColor = True
        '
        'ck2
        '
        Me.ck2.AutoSize = True
        Me.ck2.Checked = True
        Me.ck2.Location = New System.Drawing.Point(90, 20)
        Me.ck2.Name = "ck2"
        Me.ck2.TabIndex = 1
        Me.ck2.Tag = "2"
        Me.ck2.Text = "อังคาร"
        Me.ck2.UseVisualStyleBackColor = True
        '
        'ck3
        '
        Me.ck3.AutoSize = True
        Me.ck3.Checked = True
        Me.ck3.Location = New System.Drawing.Point(170, 20)
        Me.ck3.Name = "ck3"
        Me.ck3.TabIndex = 2
        Me.ck3.Tag = "3"
        Me.ck3.Text = "พุธ"
        Me.ck3.UseVisualStyleBackColor = True
        '
        'ck4
        '
        Me.ck4.AutoSize = True
        Me.ck4.Checked = True
        Me.ck4.Location = New System.Drawing.Point(250, 20)
        Me.ck4.Name = "ck4"
        Me.ck4.TabIndex = 3
        Me.ck4.Tag = "4"
        Me.ck4.Text = "พฤหัส"
        Me.ck4.UseVisualStyleBackColor = True
        '
        'ck5
        '
        Me.ck5.AutoSize = True
        Me.ck5.Checked = True
        Me.ck5.Location = New System.Drawing.Point(10, 42)
        Me.ck5.Name = "ck5"
        Me.ck5.TabIndex = 4
        Me.ck5.Tag = "5"
        Me.ck5.Text = "ศุกร์"
        Me.ck5.UseVisualStyleBackColor = True
        '
        'ck6
        '
        Me.ck6.AutoSize = True
        Me.ck6.Location = New System.Drawing.Point(90, 42)
        Me.ck6.Name = "ck6"
        Me.ck6.TabIndex = 5
        Me.ck6.Tag = "6"
        Me.ck6.Text = "เสาร์"
        Me.ck6.UseVisualStyleBackColor = True
        '
        'ck7
        '
        Me.ck7.AutoSize = True
        Me.ck7.Location = New System.Drawing.Point(170, 42)
        Me.ck7.Name = "ck7"
        Me.ck7.TabIndex = 6
        Me.ck7.Tag = "0"
        Me.ck7.Text = "อาทิตย์"
        Me.ck7.UseVisualStyleBackColor = True
        '
        'btaccept
        '
        Me.btaccept.Location = New System.Drawing.Point(186, 256)
        Me.btaccept.Name = "btaccept"
        Me.btaccept.Size = New System.Drawing.Size(75, 23)
        Me.btaccept.TabIndex = 2
        Me.btaccept.Text = "ตกลง"
        Me.btaccept.UseVisualStyleBackColor = True
        '
        'btcancel
        '
        Me.btcancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btcancel.Location = New System.Drawing.Point(267, 256)
        Me.btcancel.Name = "btcancel"
        Me.btcancel.Size = New System.Drawing.Size(75, 23)
        Me.btcancel.TabIndex = 3
        Me.btcancel.Text = "ยกเลิก"
        Me.btcancel.UseVisualStyleBackColor = True
        '
        'Gardezo_Tableshift
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btcancel
        Me.ClientSize = New System.Drawing.Size(354, 291)
        Me.Controls.Add(Me.btcancel)
        Me.Controls.Add(Me.btaccept)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.T1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Gardezo_Tableshift"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "เพิ่มตารางการทำงาน"
        CType(Me.T1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ck1 As System.Windows.Forms.CheckBox
    Friend WithEvents ck2 As System.Windows.Forms.CheckBox
    Friend WithEvents ck3 As System.Windows.Forms.CheckBox
    Friend WithEvents ck4 As System.Windows.Forms.CheckBox
    Friend WithEvents ck5 As System.Windows.Forms.CheckBox
    Friend WithEvents ck6 As System.Windows.Forms.CheckBox
    Friend WithEvents ck7 As System.Windows.Forms.CheckBox
    Friend WithEvents btaccept As System.Windows.Forms.Button
    Friend WithEvents btcancel As System.Windows.Forms.Button
End Class

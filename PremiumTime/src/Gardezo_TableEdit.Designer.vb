<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gardezo_TableEdit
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtname = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtcycle = New System.Windows.Forms.NumericUpDown
        Me.cbunits = New System.Windows.Forms.ComboBox
        Me.btaccept = New System.Windows.Forms.Button
        Me.btcancel = New System.Windows.Forms.Button
        CType(Me.txtcycle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ชื่อกะ"
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(100, 15)
        Me.txtname.MaxLength = 30
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(180, 20)
        Me.txtname.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "รอบการทำงาน"
        '
        'txtcycle
        '
        Me.txtcycle.Location = New System.Drawing.Point(100, 44)
        Me.txtcycle.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtcycle.Name = "txtcycle"
        Me.txtcycle.Size = New System.Drawing.Size(60, 20)
        Me.txtcycle.TabIndex = 3
        Me.txtcycle.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbunits
        '
        Me.cbunits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbunits.Items.AddRange(New Object() {"Day", "Week", "Month"})
        Me.cbunits.Location = New System.Drawing.Point(170, 44)
        Me.cbunits.Name = "cbunits"
        Me.cbunits.Size = New System.Drawing.Size(110, 21)
        Me.cbunits.TabIndex = 4
        '
        'btaccept
        '
        Me.btaccept.Location = New System.Drawing.Point(124, 80)
        Me.btaccept.Name = "btaccept"
        Me.btaccept.Size = New System.Drawing.Size(75, 23)
        Me.btaccept.TabIndex = 5
        Me.btaccept.Text = "ตกลง"
        Me.btaccept.UseVisualStyleBackColor = True
        '
        'btcancel
        '
        Me.btcancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btcancel.Location = New System.Drawing.Point(205, 80)
        Me.btcancel.Name = "btcancel"
        Me.btcancel.Size = New System.Drawing.Size(75, 23)
        Me.btcancel.TabIndex = 6
        Me.btcancel.Text = "ยกเลิก"
        Me.btcancel.UseVisualStyleBackColor = True
        '
        'Gardezo_TableEdit
        '
        Me.AcceptButton = Me.btaccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btcancel
        Me.ClientSize = New System.Drawing.Size(294, 115)
        Me.Controls.Add(Me.btcancel)
        Me.Controls.Add(Me.btaccept)
        Me.Controls.Add(Me.cbunits)
        Me.Controls.Add(Me.txtcycle)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtname)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Gardezo_TableEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "แก้ไขกะ"
        CType(Me.txtcycle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtcycle As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbunits As System.Windows.Forms.ComboBox
    Friend WithEvents btaccept As System.Windows.Forms.Button
    Friend WithEvents btcancel As System.Windows.Forms.Button
End Class

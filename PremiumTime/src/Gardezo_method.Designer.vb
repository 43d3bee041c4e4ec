<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gardezo_method
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.MaskedTextBox3 = New System.Windows.Forms.MaskedTextBox
        Me.MaskedTextBox4 = New System.Windows.Forms.MaskedTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCIN = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCOUT = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtATTN = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtATTU = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtATTS = New System.Windows.Forms.TextBox
        Me.btsave = New System.Windows.Forms.Button
        Me.btcancel = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "On duty"
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Mask = "00:00"
        Me.MaskedTextBox1.Location = New System.Drawing.Point(140, 12)
        Me.MaskedTextBox1.Size = New System.Drawing.Size(50, 20)
        Me.MaskedTextBox1.TabIndex = 0
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        '
        'MaskedTextBox2
        '
        Me.MaskedTextBox2.Mask = "00:00"
        Me.MaskedTextBox2.Location = New System.Drawing.Point(200, 12)
        Me.MaskedTextBox2.Size = New System.Drawing.Size(50, 20)
        Me.MaskedTextBox2.TabIndex = 1
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Off duty"
        '
        'MaskedTextBox3
        '
        Me.MaskedTextBox3.Mask = "00:00"
        Me.MaskedTextBox3.Location = New System.Drawing.Point(140, 42)
        Me.MaskedTextBox3.Size = New System.Drawing.Size(50, 20)
        Me.MaskedTextBox3.TabIndex = 2
        Me.MaskedTextBox3.Name = "MaskedTextBox3"
        '
        'MaskedTextBox4
        '
        Me.MaskedTextBox4.Mask = "00:00"
        Me.MaskedTextBox4.Location = New System.Drawing.Point(200, 42)
        Me.MaskedTextBox4.Size = New System.Drawing.Size(50, 20)
        Me.MaskedTextBox4.TabIndex = 3
        Me.MaskedTextBox4.Name = "MaskedTextBox4"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Check-in code"
        '
        'txtCIN
        '
        Me.txtCIN.Location = New System.Drawing.Point(140, 72)
        Me.txtCIN.Size = New System.Drawing.Size(110, 20)
        Me.txtCIN.TabIndex = 4
        Me.txtCIN.Name = "txtCIN"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 105)
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Check-out code"
        '
        'txtCOUT
        '
        Me.txtCOUT.Location = New System.Drawing.Point(140, 102)
        Me.txtCOUT.Size = New System.Drawing.Size(110, 20)
        Me.txtCOUT.TabIndex = 5
        Me.txtCOUT.Name = "txtCOUT"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtATTN)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtATTU)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtATTS)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 135)
        Me.GroupBox1.Size = New System.Drawing.Size(250, 110)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "Source of a record"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 22)
        Me.Label5.Size = New System.Drawing.Size(115, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Other"
        '
        'txtATTN
        '
        Me.txtATTN.Location = New System.Drawing.Point(128, 19)
        Me.txtATTN.Size = New System.Drawing.Size(110, 20)
        Me.txtATTN.TabIndex = 0
        Me.txtATTN.Name = "txtATTN"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 50)
        Me.Label6.Size = New System.Drawing.Size(115, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "USB disk"
        '
        'txtATTU
        '
        Me.txtATTU.Location = New System.Drawing.Point(128, 47)
        Me.txtATTU.Size = New System.Drawing.Size(110, 20)
        Me.txtATTU.TabIndex = 1
        Me.txtATTU.Name = "txtATTU"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 78)
        Me.Label7.Size = New System.Drawing.Size(115, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Terminal"
        '
        'txtATTS
        '
        Me.txtATTS.Location = New System.Drawing.Point(128, 75)
        Me.txtATTS.Size = New System.Drawing.Size(110, 20)
        Me.txtATTS.TabIndex = 2
        Me.txtATTS.Name = "txtATTS"
        '
        'btsave
        '
        Me.btsave.Location = New System.Drawing.Point(100, 255)
        Me.btsave.Size = New System.Drawing.Size(78, 28)
        Me.btsave.TabIndex = 7
        Me.btsave.Name = "btsave"
        Me.btsave.Text = "Save"
        '
        'btcancel
        '
        Me.btcancel.Location = New System.Drawing.Point(184, 255)
        Me.btcancel.Size = New System.Drawing.Size(78, 28)
        Me.btcancel.TabIndex = 8
        Me.btcancel.Name = "btcancel"
        Me.btcancel.Text = "Cancel"
        '
        'Gardezo_method
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(274, 294)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MaskedTextBox1)
        Me.Controls.Add(Me.MaskedTextBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MaskedTextBox3)
        Me.Controls.Add(Me.MaskedTextBox4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCIN)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtCOUT)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btsave)
        Me.Controls.Add(Me.btcancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Gardezo_method"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gardezo_method"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCIN As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCOUT As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtATTN As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtATTU As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtATTS As System.Windows.Forms.TextBox
    Friend WithEvents btsave As System.Windows.Forms.Button
    Friend WithEvents btcancel As System.Windows.Forms.Button
End Class

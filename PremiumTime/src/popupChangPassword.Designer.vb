<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class popupChangPassword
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(popupChangPassword))
        Me.txtPnew = New System.Windows.Forms.TextBox
        Me.txtPnew1 = New System.Windows.Forms.TextBox
        Me.btok = New System.Windows.Forms.Button
        Me.btcancel = New System.Windows.Forms.Button
        Me.txtpwold = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtPnew
        '
        Me.txtPnew.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPnew.Location = New System.Drawing.Point(301, 72)
        Me.txtPnew.MaxLength = 15
        Me.txtPnew.Name = "txtPnew"
        Me.txtPnew.Size = New System.Drawing.Size(155, 23)
        Me.txtPnew.TabIndex = 0
        '
        'txtPnew1
        '
        Me.txtPnew1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPnew1.Location = New System.Drawing.Point(301, 96)
        Me.txtPnew1.MaxLength = 15
        Me.txtPnew1.Name = "txtPnew1"
        Me.txtPnew1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPnew1.Size = New System.Drawing.Size(155, 23)
        Me.txtPnew1.TabIndex = 1
        '
        'btok
        '
        Me.btok.Location = New System.Drawing.Point(312, 121)
        Me.btok.Name = "btok"
        Me.btok.Size = New System.Drawing.Size(70, 30)
        Me.btok.TabIndex = 2
        Me.btok.Text = "Acept"
        Me.btok.UseVisualStyleBackColor = True
        '
        'btcancel
        '
        Me.btcancel.Location = New System.Drawing.Point(388, 121)
        Me.btcancel.Name = "btcancel"
        Me.btcancel.Size = New System.Drawing.Size(70, 30)
        Me.btcancel.TabIndex = 3
        Me.btcancel.Text = "Cancel"
        Me.btcancel.UseVisualStyleBackColor = True
        '
        'txtpwold
        '
        Me.txtpwold.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtpwold.Location = New System.Drawing.Point(301, 31)
        Me.txtpwold.MaxLength = 15
        Me.txtpwold.Name = "txtpwold"
        Me.txtpwold.Size = New System.Drawing.Size(155, 23)
        Me.txtpwold.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(211, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Old Password"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(211, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "New Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(211, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Again Password"
        '
        'popupChangPassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(468, 212)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtpwold)
        Me.Controls.Add(Me.btcancel)
        Me.Controls.Add(Me.btok)
        Me.Controls.Add(Me.txtPnew1)
        Me.Controls.Add(Me.txtPnew)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "popupChangPassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Chang Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPnew As System.Windows.Forms.TextBox
    Friend WithEvents txtPnew1 As System.Windows.Forms.TextBox
    Friend WithEvents btok As System.Windows.Forms.Button
    Friend WithEvents btcancel As System.Windows.Forms.Button
    Friend WithEvents txtpwold As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class

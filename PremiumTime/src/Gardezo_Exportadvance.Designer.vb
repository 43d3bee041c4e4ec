<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gardezo_Exportadvance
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
        Me.txtfile = New System.Windows.Forms.TextBox
        Me.btbrowse = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtprogram = New System.Windows.Forms.TextBox
        Me.btprogram = New System.Windows.Forms.Button
        Me.btok = New System.Windows.Forms.Button
        Me.btcancel = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "File"
        '
        'txtfile
        '
        Me.txtfile.Location = New System.Drawing.Point(95, 12)
        Me.txtfile.Size = New System.Drawing.Size(300, 20)
        Me.txtfile.TabIndex = 0
        Me.txtfile.Name = "txtfile"
        '
        'btbrowse
        '
        Me.btbrowse.Location = New System.Drawing.Point(400, 10)
        Me.btbrowse.Size = New System.Drawing.Size(40, 24)
        Me.btbrowse.TabIndex = 1
        Me.btbrowse.Name = "btbrowse"
        Me.btbrowse.Text = "..."
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Open with"
        '
        'txtprogram
        '
        Me.txtprogram.Location = New System.Drawing.Point(95, 42)
        Me.txtprogram.Size = New System.Drawing.Size(300, 20)
        Me.txtprogram.TabIndex = 2
        Me.txtprogram.Name = "txtprogram"
        '
        'btprogram
        '
        Me.btprogram.Location = New System.Drawing.Point(400, 40)
        Me.btprogram.Size = New System.Drawing.Size(40, 24)
        Me.btprogram.TabIndex = 3
        Me.btprogram.Name = "btprogram"
        Me.btprogram.Text = "..."
        '
        'btok
        '
        Me.btok.Location = New System.Drawing.Point(280, 75)
        Me.btok.Size = New System.Drawing.Size(78, 28)
        Me.btok.TabIndex = 4
        Me.btok.Name = "btok"
        Me.btok.Text = "Send"
        '
        'btcancel
        '
        Me.btcancel.Location = New System.Drawing.Point(362, 75)
        Me.btcancel.Size = New System.Drawing.Size(78, 28)
        Me.btcancel.TabIndex = 5
        Me.btcancel.Name = "btcancel"
        Me.btcancel.Text = "Cancel"
        '
        'Gardezo_Exportadvance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(452, 114)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtfile)
        Me.Controls.Add(Me.btbrowse)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtprogram)
        Me.Controls.Add(Me.btprogram)
        Me.Controls.Add(Me.btok)
        Me.Controls.Add(Me.btcancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Gardezo_Exportadvance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Send to"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtfile As System.Windows.Forms.TextBox
    Friend WithEvents btbrowse As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtprogram As System.Windows.Forms.TextBox
    Friend WithEvents btprogram As System.Windows.Forms.Button
    Friend WithEvents btok As System.Windows.Forms.Button
    Friend WithEvents btcancel As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class

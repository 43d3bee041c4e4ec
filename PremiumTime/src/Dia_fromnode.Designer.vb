<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dia_fromnode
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label4 = New System.Windows.Forms.Label
        Me.txttypemodel = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtmodel = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtNewNodeName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtmachinenum = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtIpaddress = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtport = New System.Windows.Forms.TextBox
        Me.btnSubmit = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        CType(Me.txtmachinenum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 15)
        Me.Label4.Text = "Terminal Type"
        Me.txttypemodel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txttypemodel.Location = New System.Drawing.Point(130, 12)
        Me.txttypemodel.Size = New System.Drawing.Size(180, 21)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 42)
        Me.Label6.Text = "Model"
        Me.txtmodel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtmodel.Items.AddRange(New Object() {"CM210", "CM230", "CM260", "CMI600", "CMI661", "CM602", "CMI800", "C806", "CM818", "CM812", "CMI820", "CMI825", "CMI808"})
        Me.txtmodel.Location = New System.Drawing.Point(130, 39)
        Me.txtmodel.Size = New System.Drawing.Size(180, 21)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 69)
        Me.Label5.Text = "Terminal Name"
        Me.txtNewNodeName.Location = New System.Drawing.Point(130, 66)
        Me.txtNewNodeName.Size = New System.Drawing.Size(180, 20)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 95)
        Me.Label1.Text = "Terminal No."
        Me.txtmachinenum.Location = New System.Drawing.Point(130, 92)
        Me.txtmachinenum.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txtmachinenum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtmachinenum.Size = New System.Drawing.Size(80, 20)
        Me.txtmachinenum.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 121)
        Me.Label3.Text = "Connection Type"
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"TCP/IP", "USB", "URL"})
        Me.ComboBox2.Location = New System.Drawing.Point(130, 118)
        Me.ComboBox2.Size = New System.Drawing.Size(180, 21)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 147)
        Me.Label8.Text = "IP Address"
        Me.txtIpaddress.Location = New System.Drawing.Point(130, 144)
        Me.txtIpaddress.Size = New System.Drawing.Size(180, 20)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 173)
        Me.Label9.Text = "Port"
        Me.txtport.Location = New System.Drawing.Point(130, 170)
        Me.txtport.MaxLength = 5
        Me.txtport.Size = New System.Drawing.Size(80, 20)
        Me.txtport.Text = "4370"
        Me.btnSubmit.Location = New System.Drawing.Point(154, 204)
        Me.btnSubmit.Size = New System.Drawing.Size(75, 28)
        Me.btnSubmit.Text = "OK"
        Me.Button1.Location = New System.Drawing.Point(235, 204)
        Me.Button1.Size = New System.Drawing.Size(75, 28)
        Me.Button1.Text = "Cancel"
        Me.ClientSize = New System.Drawing.Size(324, 244)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.txttypemodel, Me.Label6, Me.txtmodel, Me.Label5, Me.txtNewNodeName, Me.Label1, Me.txtmachinenum, Me.Label3, Me.ComboBox2, Me.Label8, Me.txtIpaddress, Me.Label9, Me.txtport, Me.btnSubmit, Me.Button1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dia_fromnode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Terminal"
        CType(Me.txtmachinenum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txttypemodel As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtmodel As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNewNodeName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtmachinenum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtIpaddress As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtport As System.Windows.Forms.TextBox
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class

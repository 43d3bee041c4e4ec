<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Gardezo_exporttxt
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.btadd = New System.Windows.Forms.Button
        Me.btremove = New System.Windows.Forms.Button
        Me.btaddall = New System.Windows.Forms.Button
        Me.btremoveall = New System.Windows.Forms.Button
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Txtdir = New System.Windows.Forms.TextBox
        Me.btbrowse = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.comboBox2 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtChboxfont = New System.Windows.Forms.CheckBox
        Me.txtaciifont = New System.Windows.Forms.TextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.txtChboxmidle = New System.Windows.Forms.CheckBox
        Me.txtaciimidle = New System.Windows.Forms.TextBox
        Me.txtRdascii = New System.Windows.Forms.RadioButton
        Me.txtsingle = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtChboxback = New System.Windows.Forms.CheckBox
        Me.txtaciiback = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.btexport = New System.Windows.Forms.Button
        Me.btsave = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.btclose = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Size = New System.Drawing.Size(540, 300)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Name = "TabControl1"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ListBox1)
        Me.TabPage1.Controls.Add(Me.btadd)
        Me.TabPage1.Controls.Add(Me.btremove)
        Me.TabPage1.Controls.Add(Me.btaddall)
        Me.TabPage1.Controls.Add(Me.btremoveall)
        Me.TabPage1.Controls.Add(Me.ListBox2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Columns"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Txtdir)
        Me.TabPage2.Controls.Add(Me.btbrowse)
        Me.TabPage2.Controls.Add(Me.CheckBox1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "File"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.TextBox4)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.TextBox6)
        Me.TabPage3.Controls.Add(Me.CheckBox2)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.TextBox2)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.comboBox2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Format"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Separator"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(8, 8)
        Me.ListBox1.Size = New System.Drawing.Size(200, 254)
        Me.ListBox1.TabIndex = 0
        Me.ListBox1.Name = "ListBox1"
        '
        'btadd
        '
        Me.btadd.Location = New System.Drawing.Point(215, 40)
        Me.btadd.Size = New System.Drawing.Size(100, 28)
        Me.btadd.TabIndex = 1
        Me.btadd.Name = "btadd"
        Me.btadd.Text = ">"
        '
        'btremove
        '
        Me.btremove.Location = New System.Drawing.Point(215, 75)
        Me.btremove.Size = New System.Drawing.Size(100, 28)
        Me.btremove.TabIndex = 2
        Me.btremove.Name = "btremove"
        Me.btremove.Text = "<"
        '
        'btaddall
        '
        Me.btaddall.Location = New System.Drawing.Point(215, 110)
        Me.btaddall.Size = New System.Drawing.Size(100, 28)
        Me.btaddall.TabIndex = 3
        Me.btaddall.Name = "btaddall"
        Me.btaddall.Text = ">>"
        '
        'btremoveall
        '
        Me.btremoveall.Location = New System.Drawing.Point(215, 145)
        Me.btremoveall.Size = New System.Drawing.Size(100, 28)
        Me.btremoveall.TabIndex = 4
        Me.btremoveall.Name = "btremoveall"
        Me.btremoveall.Text = "<<"
        '
        'ListBox2
        '
        Me.ListBox2.Location = New System.Drawing.Point(322, 8)
        Me.ListBox2.Size = New System.Drawing.Size(200, 254)
        Me.ListBox2.TabIndex = 5
        Me.ListBox2.Name = "ListBox2"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Size = New System.Drawing.Size(510, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "File type"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(10, 25)
        Me.RadioButton1.Size = New System.Drawing.Size(100, 22)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Text = ".txt"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(130, 25)
        Me.RadioButton2.Size = New System.Drawing.Size(100, 22)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Text = ".xls"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(250, 25)
        Me.RadioButton3.Size = New System.Drawing.Size(100, 22)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Text = ".doc"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(370, 25)
        Me.RadioButton4.Size = New System.Drawing.Size(100, 22)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Text = ".csv"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 95)
        Me.Label3.Size = New System.Drawing.Size(50, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "File"
        '
        'Txtdir
        '
        Me.Txtdir.Location = New System.Drawing.Point(60, 92)
        Me.Txtdir.Size = New System.Drawing.Size(380, 20)
        Me.Txtdir.TabIndex = 1
        Me.Txtdir.Name = "Txtdir"
        '
        'btbrowse
        '
        Me.btbrowse.Location = New System.Drawing.Point(445, 90)
        Me.btbrowse.Size = New System.Drawing.Size(70, 24)
        Me.btbrowse.TabIndex = 2
        Me.btbrowse.Name = "btbrowse"
        Me.btbrowse.Text = "..."
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(8, 125)
        Me.CheckBox1.Size = New System.Drawing.Size(300, 22)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "Open the file after export"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 13)
        Me.Label2.Size = New System.Drawing.Size(130, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Number format"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(140, 10)
        Me.TextBox4.Size = New System.Drawing.Size(150, 20)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Text = "00000"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 43)
        Me.Label8.Size = New System.Drawing.Size(130, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Date/time format"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(140, 40)
        Me.TextBox6.Size = New System.Drawing.Size(150, 20)
        Me.TextBox6.TabIndex = 1
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Text = "dd/MM/yyyy HH:mm"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(8, 70)
        Me.CheckBox2.Size = New System.Drawing.Size(280, 22)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "Date and time as two fields"
        '
        'Label6
        '
        Me.Label6.Enabled = False
        Me.Label6.Location = New System.Drawing.Point(8, 103)
        Me.Label6.Size = New System.Drawing.Size(130, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Date format"
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(140, 100)
        Me.TextBox2.Size = New System.Drawing.Size(150, 20)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Text = "dd/MM/yyyy"
        '
        'Label7
        '
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(8, 133)
        Me.Label7.Size = New System.Drawing.Size(130, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Time format"
        '
        'comboBox2
        '
        Me.comboBox2.Enabled = False
        Me.comboBox2.Location = New System.Drawing.Point(140, 130)
        Me.comboBox2.Size = New System.Drawing.Size(150, 20)
        Me.comboBox2.TabIndex = 4
        Me.comboBox2.Name = "comboBox2"
        Me.comboBox2.Text = "HH:mm:ss"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.RadioButton6)
        Me.GroupBox2.Controls.Add(Me.RadioButton7)
        Me.GroupBox2.Controls.Add(Me.RadioButton8)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Size = New System.Drawing.Size(510, 52)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "Separator"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton5.Size = New System.Drawing.Size(100, 22)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Text = "Tab"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(130, 20)
        Me.RadioButton6.Size = New System.Drawing.Size(100, 22)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Text = "Comma"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(250, 20)
        Me.RadioButton7.Size = New System.Drawing.Size(100, 22)
        Me.RadioButton7.TabIndex = 2
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Text = "Space"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(370, 20)
        Me.RadioButton8.Size = New System.Drawing.Size(100, 22)
        Me.RadioButton8.TabIndex = 3
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Text = "Custom"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtChboxfont)
        Me.GroupBox3.Controls.Add(Me.txtaciifont)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(8, 66)
        Me.GroupBox3.Size = New System.Drawing.Size(160, 90)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Text = "Before the line"
        '
        'txtChboxfont
        '
        Me.txtChboxfont.Location = New System.Drawing.Point(10, 20)
        Me.txtChboxfont.Size = New System.Drawing.Size(140, 22)
        Me.txtChboxfont.TabIndex = 0
        Me.txtChboxfont.Name = "txtChboxfont"
        Me.txtChboxfont.Text = "Use"
        '
        'txtaciifont
        '
        Me.txtaciifont.Location = New System.Drawing.Point(10, 50)
        Me.txtaciifont.Size = New System.Drawing.Size(130, 20)
        Me.txtaciifont.TabIndex = 1
        Me.txtaciifont.Name = "txtaciifont"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtChboxmidle)
        Me.GroupBox8.Controls.Add(Me.txtaciimidle)
        Me.GroupBox8.Controls.Add(Me.txtRdascii)
        Me.GroupBox8.Controls.Add(Me.txtsingle)
        Me.GroupBox8.Enabled = False
        Me.GroupBox8.Location = New System.Drawing.Point(175, 66)
        Me.GroupBox8.Size = New System.Drawing.Size(180, 140)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Text = "Between fields"
        '
        'txtChboxmidle
        '
        Me.txtChboxmidle.Location = New System.Drawing.Point(10, 20)
        Me.txtChboxmidle.Size = New System.Drawing.Size(160, 22)
        Me.txtChboxmidle.TabIndex = 0
        Me.txtChboxmidle.Name = "txtChboxmidle"
        Me.txtChboxmidle.Text = "Use"
        '
        'txtaciimidle
        '
        Me.txtaciimidle.Location = New System.Drawing.Point(10, 48)
        Me.txtaciimidle.Size = New System.Drawing.Size(150, 20)
        Me.txtaciimidle.TabIndex = 1
        Me.txtaciimidle.Name = "txtaciimidle"
        '
        'txtRdascii
        '
        Me.txtRdascii.Location = New System.Drawing.Point(10, 78)
        Me.txtRdascii.Size = New System.Drawing.Size(160, 22)
        Me.txtRdascii.TabIndex = 2
        Me.txtRdascii.Name = "txtRdascii"
        Me.txtRdascii.Text = "As typed"
        '
        'txtsingle
        '
        Me.txtsingle.Location = New System.Drawing.Point(10, 104)
        Me.txtsingle.Size = New System.Drawing.Size(160, 22)
        Me.txtsingle.TabIndex = 3
        Me.txtsingle.Name = "txtsingle"
        Me.txtsingle.Text = "Character code"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtChboxback)
        Me.GroupBox4.Controls.Add(Me.txtaciiback)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Location = New System.Drawing.Point(362, 66)
        Me.GroupBox4.Size = New System.Drawing.Size(156, 90)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Text = "After the line"
        '
        'txtChboxback
        '
        Me.txtChboxback.Location = New System.Drawing.Point(10, 20)
        Me.txtChboxback.Size = New System.Drawing.Size(136, 22)
        Me.txtChboxback.TabIndex = 0
        Me.txtChboxback.Name = "txtChboxback"
        Me.txtChboxback.Text = "Use"
        '
        'txtaciiback
        '
        Me.txtaciiback.Location = New System.Drawing.Point(10, 50)
        Me.txtaciiback.Size = New System.Drawing.Size(130, 20)
        Me.txtaciiback.TabIndex = 1
        Me.txtaciiback.Name = "txtaciiback"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 315)
        Me.Label4.Size = New System.Drawing.Size(540, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Preview"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(8, 335)
        Me.Label1.Size = New System.Drawing.Size(540, 22)
        Me.Label1.Name = "Label1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 362)
        Me.ProgressBar1.Size = New System.Drawing.Size(540, 14)
        Me.ProgressBar1.Visible = False
        Me.ProgressBar1.Name = "ProgressBar1"
        '
        'btexport
        '
        Me.btexport.Location = New System.Drawing.Point(8, 385)
        Me.btexport.Size = New System.Drawing.Size(86, 30)
        Me.btexport.TabIndex = 1
        Me.btexport.Name = "btexport"
        Me.btexport.Text = "Export"
        '
        'btsave
        '
        Me.btsave.Location = New System.Drawing.Point(100, 385)
        Me.btsave.Size = New System.Drawing.Size(86, 30)
        Me.btsave.TabIndex = 2
        Me.btsave.Name = "btsave"
        Me.btsave.Text = "Save settings"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(192, 385)
        Me.Button1.Size = New System.Drawing.Size(86, 30)
        Me.Button1.TabIndex = 3
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Reset"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(284, 385)
        Me.Button2.Size = New System.Drawing.Size(86, 30)
        Me.Button2.TabIndex = 4
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "Count lines"
        '
        'btclose
        '
        Me.btclose.Location = New System.Drawing.Point(462, 385)
        Me.btclose.Size = New System.Drawing.Size(86, 30)
        Me.btclose.TabIndex = 5
        Me.btclose.Name = "btclose"
        Me.btclose.Text = "Close"
        Me.CheckBox1.Checked = True
        Me.RadioButton1.Checked = True
        Me.RadioButton5.Checked = True
        Me.txtRdascii.Checked = True
        '
        'Gardezo_exporttxt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 424)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btexport)
        Me.Controls.Add(Me.btsave)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btclose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Gardezo_exporttxt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents btadd As System.Windows.Forms.Button
    Friend WithEvents btremove As System.Windows.Forms.Button
    Friend WithEvents btaddall As System.Windows.Forms.Button
    Friend WithEvents btremoveall As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btbrowse As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btexport As System.Windows.Forms.Button
    Friend WithEvents btsave As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btclose As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class

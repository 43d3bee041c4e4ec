' Declares the controls and per-form state of a Windows Forms window, as the designer-maintained
' half of the partial class frm_realtime. The constructor builds the control tree, and Dispose
' releases the designer's component container before handing off to the base form. Beside the
' controls sit a UI timer, a thread field, a list of Device objects with a current selection, a
' current user, a few public fields that other code can set, and a CopyMemory declaration bound to
' RtlMoveMemory in kernel32. Only starting values are fixed here.
Imports Microsoft.VisualBasic
Imports System
Imports System.Threading
Imports Riss.Devices
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Threading.Timer

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_realtime
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the assembly reach these controls. WithEvents lets Handles clauses
    ''' attach to them, and if a field is reassigned, those handlers move to the new instance. Every
    ''' control field stays Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gridLogView As System.Windows.Forms.ListView
    Friend WithEvents recordListBox As System.Windows.Forms.ListBox
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btAddmachine As System.Windows.Forms.ToolStripButton
    Friend WithEvents btEditmachine As System.Windows.Forms.ToolStripButton
    Friend WithEvents btDeletemachine As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btfUSB As System.Windows.Forms.ToolStripButton
    Friend WithEvents btdownload As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btdownloadReccord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btdownloadfinger As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents phImage As System.Windows.Forms.PictureBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents stopmoniter As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btselects As System.Windows.Forms.ToolStripButton
    Friend WithEvents btcancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents nameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dinTextBox As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents btremote As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtid As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents operateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents userInfoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents imagesLarge As System.Windows.Forms.ImageList
    Friend WithEvents CheckedListBox2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTextBox3 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents CurrentMachineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllMachineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentMachineToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllMachinesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Unlike the other fields, this one uses a type from AxSBXPCLib rather than
    ''' System.Windows.Forms. It is still declared WithEvents, so its events can be handled the same
    ''' way.
    ''' </summary>
    Friend WithEvents SBXPC1 As AxSBXPCLib.AxSBXPC
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label

    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread. Tick handlers can therefore
    ''' update controls directly, but a long handler blocks the window while it runs.
    ''' </summary>
    Private monitoringTimer As New System.Windows.Forms.Timer
    ''' <summary>
    ''' Left Nothing until a Thread is created and assigned. A Thread object cannot be restarted, so
    ''' each run needs a new instance.
    ''' </summary>
    Private newThread As Thread
    ''' <summary>
    ''' A class-level Dim is Private, so Rset and zmd are visible only inside this form. Rset starts
    ''' as False.
    ''' </summary>
    Dim Rset As Boolean
    ''' <summary>
    ''' Created together with the form, so zmd is never Nothing when the constructor finishes.
    ''' </summary>
    Dim zmd As New Zkmodule
    ''' <summary>
    ''' All three fields are declared on one line. _int starts at 0, _obj is a separate new Object
    ''' for each form instance, and _connection starts as Nothing.
    ''' </summary>
    Private _int As Integer, _obj As New Object(), _connection As Object
    Dim extraProperty As New Object()
    Dim extraData As New Object()
    Private CurrentDevice As Device = Nothing
    Private SB100 As Boolean = False
    ''' <summary>
    ''' The two states are 0 and 1. Protected lets forms derived from this one use them.
    ''' </summary>
    Protected Const DEVICE_BUSY As Integer = &H0
    Protected Const DEVICE_IDLE As Integer = &H1

    ''' <summary>
    ''' Starts as an empty list rather than Nothing, so items can be added without a null check.
    ''' CurrentDevice stays Nothing until code picks one.
    ''' </summary>
    Private Devices As List(Of Device) = New List(Of Device)
    Private CurrentUser As User

    Private Const ARM9Size As Integer = 1404
    Private Const Arm7Size As Integer = 1416

    ''' <summary>
    ''' These are public, so any holder of the form can read or replace them. deviceG2,
    ''' deviceConnectionG2 and fpBytes stay Nothing until assigned, and LogUser starts as Nothing
    ''' rather than an empty string.
    ''' </summary>
    Public LogUser As String
    Public deviceG2 As Device
    Public deviceConnectionG2 As DeviceConnection
    Public fpBytes As Byte()

    ''' <summary>
    ''' Declare maps the name CopyMemory onto RtlMoveMemory in kernel32. Ansi sets how any string
    ''' arguments are marshalled. Destination, Source and Length are all passed ByVal.
    ''' </summary>
    Public Declare Ansi Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (ByVal Destination As Object, ByVal Source As Object, ByVal Length As Long)

    ''' <summary>
    ''' The control fields are Nothing until InitializeComponent assigns them, so it must run before
    ''' any control is used. Code that touches controls belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' disposing is False when the call comes from finalization, where other managed
            ' objects may already be gone, so the container is only touched on an explicit
            ' Dispose. components can be Nothing if nothing was ever added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call comes last so this form's own resources are released before the base
            ' form tears down its window handle and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

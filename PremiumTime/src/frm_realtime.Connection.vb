' Switches the real-time form's toolbar, tab and remote controls between two states, and holds the
' form's device connection. Each control is set through helpers that use Invoke to move the call
' onto the UI thread, so the helpers can be called from worker threads. Connection builds its
' DeviceConnection from CurrentDevice on first read and caches it in _connection; closing the form
' closes the device, then the connection.
Option Strict Off
Imports Riss.Devices

Partial Public Class frm_realtime
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Eb enables the device-action controls and disables the add and edit machine buttons, so
    ''' those two groups are opposite; an exception is swallowed, and any controls after the failing
    ''' call stay unchanged.
    ''' </summary>
    Private Sub EnableButton(ByVal Eb As Boolean)
        Try
            ThreadSafeToolStripButton(Eb, ToolStripButton1)
            ThreadSafeToolStripButton(Not Eb, btEditmachine)
            ThreadSafeToolStripButton(Not Eb, btAddmachine)
            ThreadSafeDropdownToolStripButton(Eb, btdownload)
            ThreadSafeToolStripButton(Eb, btDeletemachine)
            ' Finger download and stop monitor follow Eb only when DMODEL is "C806"; for any other
            ' model they are disabled even when Eb is True.
            If (DMODEL = "C806") Then
                ThreadSafeToolStripButton(Eb, btdownloadfinger)
                ThreadSafeToolStripButton(Eb, stopmoniter)

            Else
                ThreadSafeToolStripButton(False, btdownloadfinger)
                ThreadSafeToolStripButton(False, stopmoniter)

            End If
            ThreadSafeToolStripButton(Eb, ToolStripButton9)
            SetTabControlEnable(Eb, TabControl1)
            SetButtonEnable(Eb, btremote)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub ThreadSafeDropdownToolStripButton(ByVal Text As Boolean, ByVal obj As System.Windows.Forms.ToolStripDropDownButton)
        Try
            ' Off the UI thread, Invoke re-runs this same method synchronously on the UI thread,
            ' where InvokeRequired is False and the Else branch sets Enabled.
            If Me.InvokeRequired Then
                Dim d As New SetToolStripDrBtnCallback(AddressOf ThreadSafeDropdownToolStripButton)
                Me.Invoke(d, New Object() {Text, obj})
            Else

                obj.Enabled = Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Text is the Enabled flag, not a caption; this works like the dropdown variant above.
    ''' </summary>
    Public Sub ThreadSafeToolStripButton(ByVal Text As Boolean, ByVal obj As System.Windows.Forms.ToolStripButton)
        Try
            If Me.InvokeRequired Then
                Dim d As New SetToolStripBtnCallback(AddressOf ThreadSafeToolStripButton)
                Me.Invoke(d, New Object() {Text, obj})
            Else

                obj.Enabled = Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frm_realtime_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            CloseDevice()
        Catch ex As Exception

        End Try

        ' Reading Connection here creates and caches a connection if none exists yet.
        Try
            Connection.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Property Connection() As DeviceConnection
        Get
            If _connection Is Nothing Then
                InitDevice(CurrentDevice, String.Empty)
                ' An empty model, or one that matches none of these checks, keeps the
                ' ConnectionModel that InitDevice left.
                If Not String.IsNullOrEmpty(CurrentDevice.Model) Then
                    If IsZd100(CurrentDevice.Model) Then
                        CurrentDevice.ConnectionModel = 1
                    ElseIf IsZd101(CurrentDevice.Model) Then
                        CurrentDevice.ConnectionModel = 2
                    ElseIf IsZd2910(CurrentDevice.Model) Then
                        CurrentDevice.ConnectionModel = 1
                    ElseIf IsZD3000(CurrentDevice.Model) Then
                        CurrentDevice.ConnectionModel = 4
                    End If
                End If
                _connection = DeviceConnection.CreateConnection(CurrentDevice)
            End If
            Return _connection
        End Get
        Set(ByVal value As DeviceConnection)
            _connection = value
        End Set
    End Property
End Class

Imports Riss.Devices

Partial Public Class MDIParentmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the door of the terminal in use (the one chosen on the terminal screen) through the
    ''' connection frm_realtime uses, and says whether it was done.
    ''' </summary>
    Private Sub btopendoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btopendoor.Click
        If DDN = 0 Then
            MsgBox("Please select a terminal.", MsgBoxStyle.OkOnly, HeaderMsg)
            Exit Sub
        End If
        Dim ok As Boolean
        Try
            Dim dev As Device = Nothing
            InitDevice(dev, String.Empty)
            Dim conn As DeviceConnection = DeviceConnection.CreateConnection(dev)
            If conn.Open() = 0 Then
                Dim none As Object = Nothing
                ok = conn.SetProperty(DeviceProperty.DOOR_STATE, DoorState.Open, dev, none)
                conn.Close()
            End If
        Catch ex As Exception
            ok = False
        End Try
        MsgBox(m11 & " : " & If(ok, txtSuccess, txtNonSuccess), MsgBoxStyle.OkOnly, HeaderMsg)
    End Sub
End Class

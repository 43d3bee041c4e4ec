Imports System.Data.OleDb

''' <summary>
''' Renames a shift (NUM_RUN) and sets its cycle: CYLE units of UNITS, coded as frm_Table.ChexCycle
''' codes them (0 Day, 1 Week, 2 Month), which is also the order of cbunits.
''' </summary>
Public Class Gardezo_TableEdit
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' IDtxt is the NUM_RUNID of the shift being edited. It must be set before the form loads and
    ''' must parse as an integer, because both Load and Accept apply CInt to it.
    ''' </summary>
    Public IDtxt As String

    Private Sub Gardezo_TableEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            btaccept.Text = m217
            btcancel.Text = m218
        Catch ex As Exception
        End Try
        Try
            ' If no row has this id, dt.Rows(0) throws and the catch leaves every field blank.
            ' Accept then refuses until a name and a unit are given.
            Dim da As New OleDbDataAdapter("Select NAME,CYLE,UNITS from NUM_RUN Where NUM_RUNID=?", clsConn.DBConn)
            da.SelectCommand.Parameters.AddWithValue("@NUM_RUNID", CInt(IDtxt))
            Dim dt As New DataTable
            da.Fill(dt)
            txtname.Text = dt.Rows(0)("NAME").ToString
            ' Zero, empty and non-numeric values all become 1. For example, an empty CYLE gives
            ' Val 0, and Math.Max(1, 0) returns 1.
            txtcycle.Value = Math.Max(1, CInt(Val(dt.Rows(0)("CYLE").ToString)))
            ' A UNITS value outside cbunits' index range throws here. The name and cycle above are
            ' already filled, and no unit is selected.
            cbunits.SelectedIndex = CInt(Val(dt.Rows(0)("UNITS").ToString))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btaccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btaccept.Click
        If txtname.Text.Trim = "" Or cbunits.SelectedIndex < 0 Then
            MsgBox(txtNonSuccess, MsgBoxStyle.OkOnly, HeaderMsg)
            Exit Sub
        End If
        Try
            If clsConn.DBConn.State = ConnectionState.Closed Then clsConn.ConnectDBsql(clsConn.DBConn)
            ' OleDb binds ? parameters by position, so the AddWithValue calls must keep this
            ' order. The @ names are not used to match them.
            Dim cmd As New OleDbCommand("Update NUM_RUN SET NAME=?,CYLE=?,UNITS=? Where NUM_RUNID=?", clsConn.DBConn)
            cmd.Parameters.AddWithValue("@NAME", txtname.Text.Trim)
            cmd.Parameters.AddWithValue("@CYLE", CInt(txtcycle.Value))
            cmd.Parameters.AddWithValue("@UNITS", cbunits.SelectedIndex)
            cmd.Parameters.AddWithValue("@NUM_RUNID", CInt(IDtxt))
            cmd.ExecuteNonQuery()
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(txtNonSuccess, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub
End Class

''' <summary>
''' Calculation settings: the on-duty and off-duty windows, the check-in/out codes and the codes
''' shown for a punch's source (SN), kept in My.Settings for the searches and the calculation.
''' </summary>
Public Class Gardezo_method
    Inherits System.Windows.Forms.Form

    Private Sub Gardezo_method_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = m352
            MaskedTextBox1.Text = My.Settings.Oduty
            MaskedTextBox2.Text = My.Settings.Oduty1
            MaskedTextBox3.Text = My.Settings.Offduty
            MaskedTextBox4.Text = My.Settings.Offduty1
            txtCIN.Text = My.Settings.sCIN
            txtCOUT.Text = My.Settings.sCOUT
            txtATTN.Text = My.Settings.AddATTN
            txtATTU.Text = My.Settings.AddATTU
            txtATTS.Text = My.Settings.AddATTS
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the settings; a time that is not a time of day saves nothing.
    ''' </summary>
    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btsave.Click
        For Each t As MaskedTextBox In {MaskedTextBox1, MaskedTextBox2, MaskedTextBox3, MaskedTextBox4}
            Dim v As TimeSpan
            If Not TimeSpan.TryParse(t.Text, v) OrElse v.TotalHours >= 24 Then
                MsgBox(txtNonSuccess, MsgBoxStyle.Exclamation, HeaderMsg)
                t.Focus()
                Exit Sub
            End If
        Next
        Try
            My.Settings.Oduty = MaskedTextBox1.Text
            My.Settings.Oduty1 = MaskedTextBox2.Text
            My.Settings.Offduty = MaskedTextBox3.Text
            My.Settings.Offduty1 = MaskedTextBox4.Text
            My.Settings.sCIN = txtCIN.Text.Trim
            My.Settings.sCOUT = txtCOUT.Text.Trim
            My.Settings.AddATTN = txtATTN.Text.Trim
            My.Settings.AddATTU = txtATTU.Text.Trim
            My.Settings.AddATTS = txtATTS.Text.Trim
            My.Settings.Save()
            MsgBox(txtSaveok, MsgBoxStyle.Information, HeaderMsg)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, HeaderMsg)
        End Try
    End Sub

    Private Sub btcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btcancel.Click
        Me.Close()
    End Sub
End Class

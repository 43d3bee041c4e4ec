Imports System.Data.OleDb
Public Class Dia_fromnode
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The group (Menuview MID) the new terminal is added under.
    ''' </summary>
    Public ValueFromParent As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Dia_fromnode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Captions come from the shared text strings; any failure here leaves the designer's
            ' captions and doesn't stop the lists below from loading.
            Label4.Text = m76
            Label6.Text = m46
            Label5.Text = m44
            Label1.Text = m48
            Label3.Text = m78
            Label8.Text = m47
            Label9.Text = m49
            btnSubmit.Text = m217
            Button1.Text = m218
        Catch ex As Exception
        End Try
        Try
            ' GetData returns Nothing on a failed query, so dt.Columns throws and the catch leaves
            ' the lists unset. A failure at txtmodel's SelectedIndex also skips ComboBox2.
            Dim dt As DataTable = FunctionMain.GetData("Select * from Groupmachine")
            txttypemodel.DataSource = dt
            ' Column 1 is shown and column 0 becomes SelectedValue, which btnSubmit_Click stores
            ' as MType.
            txttypemodel.DisplayMember = dt.Columns(1).ColumnName
            txttypemodel.ValueMember = dt.Columns(0).ColumnName
            txtmodel.SelectedIndex = 0
            ComboBox2.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds the terminal to Menusubview; refused when the name is empty or another terminal has
    ''' the same name or number.
    ''' </summary>
    Private Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        ' One query finds rows that clash on either key, and the two checks below tell which key
        ' clashed. OLE DB binds ? by position, so the parameters go in this order.
        Dim cmd As New OleDbCommand("Select * from Menusubview Where MNameMachine=? or Mnum=?", clsConn.DBConn)
        cmd.Parameters.AddWithValue("@MNameMachine", txtNewNodeName.Text.Trim)
        cmd.Parameters.AddWithValue("@Mnum", CInt(txtmachinenum.Value))
        Dim same As New DataSet
        Dim da As New OleDbDataAdapter(cmd)
        da.Fill(same, "Tdp")
        ' The name test runs first, so a row that shares both the name and the number is reported
        ' as a name clash.
        If txtNewNodeName.Text.Trim = "" OrElse same.Tables(0).AsEnumerable().Any(Function(r) String.Equals(r("MNameMachine").ToString, txtNewNodeName.Text.Trim, StringComparison.OrdinalIgnoreCase)) Then
            MsgBox("ชื่อเครื่องซ้ำ กรุณากรอกข้อมูลใหม่", MsgBoxStyle.OkOnly, HeaderMsg)
            Exit Sub
        End If
        ' Any row left here matched only on Mnum. For example, a name "B2" with number 5, against
        ' a stored row "A1" with number 5, passes the name test and is refused here.
        If same.Tables(0).Rows.Count > 0 Then
            MessageBox.Show("หมายเลขเคื่องซำ กรุณาระบุใหม่", HeaderMsg)
            Exit Sub
        End If
        Try
            Dim SqlComm As New OleDbCommand("INSERT INTO Menusubview (MID, Mnum, MType, MNameMachine, MPicture, MGenerate, MIPaddress, MPort, MCon) VALUES (?,?,?,?,?,?,?,?,?)", clsConn.DBConn)
            ' Val reads the leading number of the parent's MID, so "12" gives 12 and text with no
            ' number gives 0.
            SqlComm.Parameters.AddWithValue("@MID", CInt(Val(ValueFromParent)))
            SqlComm.Parameters.AddWithValue("@Mnum", CInt(txtmachinenum.Value))
            SqlComm.Parameters.AddWithValue("@MType", CInt(txttypemodel.SelectedValue))
            SqlComm.Parameters.AddWithValue("@MNameMachine", txtNewNodeName.Text.Trim)
            SqlComm.Parameters.AddWithValue("@MPicture", txtmodel.Text)
            SqlComm.Parameters.AddWithValue("@MGenerate", txtmodel.Text)
            SqlComm.Parameters.AddWithValue("@MIPaddress", txtIpaddress.Text.Trim)
            SqlComm.Parameters.AddWithValue("@MPort", CInt(Val(txtport.Text)))
            ' The index is stored, not the text, so the order of ComboBox2's items fixes the
            ' stored values.
            SqlComm.Parameters.AddWithValue("@MCon", ComboBox2.SelectedIndex)
            SqlComm.ExecuteNonQuery()
            ' OK tells the opener that a row was added. Closing through Button1 leaves the modal
            ' result at Cancel.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' On failure the dialog stays open with its entries, so the user can correct them and
            ' submit again.
            MessageBox.Show(ex.Message, HeaderMsg)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class

' Edits one machine record in the Menusubview table, identified by the ID the caller writes into
' txtIDsub. On load it logs the opening, sets captions, fills the machine-type list from
' Groupmachine, and then copies the stored row into the controls. Submit first checks that no
' other record already uses the entered machine name, then runs a positional OleDb UPDATE and
' closes the form. The connection-type combo switches which input controls are shown, and the
' model combo shows a matching device picture.
Imports System.Data.OleDb
Public Class Dia_frmeditmachine
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Writes the record key into txtIDsub, which DataMachine reads on Load and Submit uses in its
    ''' WHERE clause, so it must be set before the form is shown.
    ''' </summary>
    Public WriteOnly Property ValueFromParentf() As String
        Set(ByVal Value As String)
            txtIDsub.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Backing store for NewNodeChintID, which only stores and returns it.
    ''' </summary>
    Private mNodeclintid As String

    Public Property NewNodeChintID() As String
        Get
            Return mNodeclintid
        End Get
        Set(ByVal Value As String)
            mNodeclintid = Value
        End Set
    End Property

    Private Sub callModelGSeries()

        Try
            Dim ds As New DataSet()
            ' The relative path resolves against the process working directory; the first table's
            ' column 0 is displayed and column 1 becomes the selected value.
            Dim xmlSFile As New System.IO.FileStream("Resources\StandAlone\m.xml", IO.FileMode.Open)
            ds.ReadXml(xmlSFile)
            txtmodel.DataSource = ds.Tables(0)
            txtmodel.ValueMember = ds.Tables(0).Columns(1).ColumnName
            txtmodel.DisplayMember = ds.Tables(0).Columns(0).ColumnName
            xmlSFile.Close()
        Catch ex As Exception

        End Try


    End Sub
    Private Sub Dia_frmeditmachine_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Runs before the caption is replaced below, so the log records the form's designer
            ' caption.
            clsConn.InsertSystemLog(My.Settings.USerNameLogin, Me.Text, USerBagLogin)
        Catch ex As Exception

        End Try
        Try
            Me.Text = m43
            GroupBox2.Text = m77
            Label4.Text = m76
            Label3.Text = m78
            Label1.Text = m48
            Label5.Text = m44
            Label6.Text = m46
            GroupBox3.Text = m40
            Label8.Text = m47
            Label9.Text = m49
            btnSubmit.Text = m217
            Button1.Text = m218


        Catch ex As Exception

        End Try
        Try

            ' Gives both combos a default selection; DataMachine may later overwrite ComboBox2
            ' from the stored MCon value.
            ComboBox2.SelectedIndex = 0
            txtcomport1.SelectedIndex = 0
        Catch ex As Exception

        End Try

        Try
            ' SeriesModel must run first so txttypemodel already has its bound items when
            ' DataMachine selects one by index.
            SeriesModel()
            DataMachine()
        Catch ex As Exception

        End Try
        Try
            txtmodel.Enabled = False
        Catch ex As Exception

        End Try
    End Sub
    Private Sub DataMachine()
        Try

            Dim SQLstring As String = ""
            SQLstring = "Select * from Menusubview Where IDSUB=?"
            Dim SqlCmd As New OleDbCommand(SQLstring, clsConn.DBConn)
            SqlCmd.Parameters.AddWithValue("@IDSUB", txtIDsub.Text.Trim.ToString)
            Dim DbAdapter1 As New OleDbDataAdapter(SqlCmd)
            Dim SqlDs As New DataSet
            DbAdapter1.Fill(SqlDs, "Tdp")
            Dim node As New TreeNode
            ' With no matching row every control keeps its default value.
            If SqlDs.Tables(0).Rows.Count <> 0 Then
                Try
                    ' Stored type n maps to list index n-1, so MTYPE 3 selects index 2; values
                    ' outside 1 to 4 leave the current selection.
                    Select Case CInt(SqlDs.Tables(0).Rows(0)("MTYPE"))
                        Case 1
                            txttypemodel.SelectedIndex = 0
                        Case 2
                            txttypemodel.SelectedIndex = 1
                        Case 3
                            txttypemodel.SelectedIndex = 2
                        Case 4
                            txttypemodel.SelectedIndex = 3
                    End Select
                Catch ex As Exception

                End Try
                ' Each field sits in its own Try so a null or badly typed column skips only that
                ' control and the rest still load.
                Try
                    txtNewNodeName.Text = SqlDs.Tables(0).Rows(0)("MNameMachine")

                Catch ex As Exception

                End Try
                Try
                    txtmachinenum.Value = CDec(SqlDs.Tables(0).Rows(0)("Mnum"))

                Catch ex As Exception

                End Try
                Try
                    txtdetail.Text = SqlDs.Tables(0).Rows(0)("MDetail")

                Catch ex As Exception

                End Try
                Try
                    txtIpaddress.Text = SqlDs.Tables(0).Rows(0)("MIPaddress")
                Catch ex As Exception

                End Try
                Try
                    txtport.Text = SqlDs.Tables(0).Rows(0)("MPort")
                Catch ex As Exception

                End Try
                Try
                    txtmodel.Text = SqlDs.Tables(0).Rows(0)("MPicture").ToString
                Catch ex As Exception

                End Try
                Try
                    ' Stored 0, 1 and 2 select the same index; any other value falls back to index
                    ' 0.
                    Select Case CInt(SqlDs.Tables(0).Rows(0)("MCon"))
                        Case 0
                            ComboBox2.SelectedIndex = 0
                        Case 1
                            ComboBox2.SelectedIndex = 1
                        Case 2
                            ComboBox2.SelectedIndex = 2
                        Case Else
                            ComboBox2.SelectedIndex = 0
                    End Select
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub SeriesModel()
        Try
            Dim SQLstring As String = ""
            SQLstring = "Select * from Groupmachine "
            Dim DbAdapter1 As New OleDbDataAdapter(SQLstring, clsConn.DBConn)
            Dim SqlDs As New DataSet
            DbAdapter1.Fill(SqlDs, "Tdp")
            If SqlDs.Tables(0).Rows.Count <> 0 Then
                txttypemodel.DataSource = SqlDs.Tables(0)

                txttypemodel.DisplayMember = SqlDs.Tables(0).Columns(1).ColumnName
                txttypemodel.ValueMember = SqlDs.Tables(0).Columns(0).ColumnName
            End If

        Catch ex As Exception

        End Try
        ' The type list is locked even when the query fails or returns no rows.
        txttypemodel.Enabled = False

    End Sub
    Private Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        ' The name check excludes this record's own IDSUB, so keeping an unchanged name passes.
        Dim i As Boolean = CheckClintname(txtNewNodeName.Text, txtIDsub.Text.Trim.ToString)
        If i = True Then

            Try


                Dim SqlComm As New OleDbCommand

                Dim strUpdate As String = ""
                Dim strIpaddress As String = ""

                strUpdate = "Update  Menusubview SET"

                strUpdate &= " [Mnum]=? ,"
                strUpdate &= " [MGenerate]=? ,"
                strUpdate &= " [MNameMachine]=? ,"
                strUpdate &= " [MPicture]=? ,"
                If ComboBox1.SelectedIndex = 2 Then
                    ' A Nothing result from URLToIP becomes an empty string so the parameter is
                    ' never null.
                    strIpaddress = If(URLToIP(txtIpaddress.Text.Trim.ToString), "")
                Else
                    strIpaddress = txtIpaddress.Text
                End If
                strUpdate &= " [MIPaddress]=? ,"

                strUpdate &= " [MPort]=? ,"


                Try


                    ' "USB" stores MCon '1', the URL choice (index 2) stores '2', and every other
                    ' choice stores '0'.
                    Dim strComName As String = ComboBox2.SelectedItem.ToString
                    If strComName = "USB" Then
                        strUpdate &= " [MCon]='1' "
                    ElseIf ComboBox2.SelectedIndex = 2 Then
                        strUpdate &= " [MCon]='2' "
                    Else
                        strUpdate &= " [MCon]='0' "
                    End If
                Catch ex As Exception

                End Try

                ' MCon is written as a literal rather than a placeholder, so the statement has
                ' seven ? markers: six in SET and IDSUB here.
                strUpdate &= " Where [IDSUB]=?"

                Try

                Catch ex As Exception

                End Try

                SqlComm = New OleDb.OleDbCommand(strUpdate, clsConn.DBConn)
                ' OleDb binds ? markers by position, not name, so these seven parameters must be
                ' added in the same order as the columns in strUpdate.
                SqlComm.Parameters.AddWithValue("@Mnum", txtmachinenum.Value.ToString)
                SqlComm.Parameters.AddWithValue("@MGenerate", txtmodel.Text)
                SqlComm.Parameters.AddWithValue("@MNameMachine", txtNewNodeName.Text)
                ' MGenerate and MPicture both receive the model combo text.
                SqlComm.Parameters.AddWithValue("@MPicture", txtmodel.Text)
                SqlComm.Parameters.AddWithValue("@MIPaddress", strIpaddress)
                SqlComm.Parameters.AddWithValue("@MPort", txtport.Text)
                SqlComm.Parameters.AddWithValue("@IDSUB", txtIDsub.Text.Trim.ToString)

                SqlComm.ExecuteNonQuery()

                ' The form closes only after the update succeeds; any exception in this block
                ' shows the message below and leaves the form open for correction.
                Me.Close()
            Catch ex As Exception
                MessageBox.Show("หมายเลขเคื่องซำ กรุณาระบุใหม่", HeaderMsg)
            End Try


        Else
            MsgBox("ชื่อเครื่องซ้ำ กรุณากรอกข้อมูลใหม่", MsgBoxStyle.OkOnly, HeaderMsg)
        End If

    End Sub

    ''' <summary>
    ''' Returns True when no other row in Menusubview has the same MNameMachine, and False when at
    ''' least one does.
    ''' </summary>
    Function CheckClintname(ByVal StrName As String, ByVal IDSub As String) As Boolean
        Try
            Dim STR As String = ""
            STR = "Select * from Menusubview Where MNameMachine=? and IDSUB <>?"
            Dim SqlCmd As New OleDbCommand(STR, clsConn.DBConn)
            ' Null arguments are replaced with empty strings before being bound.
            SqlCmd.Parameters.AddWithValue("@MNameMachine", If(StrName, ""))
            SqlCmd.Parameters.AddWithValue("@IDSUB", If(IDSub, ""))
            Dim DbAdapter1 As New OleDbDataAdapter(SqlCmd)
            Dim DataSet As New DataSet
            DbAdapter1.Fill(DataSet, "Tdp")

            If DataSet.Tables(0).Rows.Count <> 0 Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
        End Try
    End Function

    Private Sub txtmodel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim SS As String = txtmodel.SelectedValue.ToString

            ' SelectedValue is treated as an image file path; any load failure is swallowed and
            ' the previous picture stays.
            PictureBox1.Image = Image.FromFile(txtmodel.SelectedValue)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtmachinenum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Suppresses every key outside the digits 0 to 9 (codes 48 to 57), then lets backspace
        ' (code 8) through so the user can still delete.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True
        If Asc(e.KeyChar) = 8 Then e.Handled = False
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Try
            ' Index 0 enables GroupBox3, index 1 disables it and hides the port and rate inputs,
            ' and index 2 disables it and shows the URL box; txtdetail is hidden in all three
            ' cases.
            Select Case ComboBox2.SelectedIndex
                Case 0
                    GroupBox3.Enabled = True
                    txturl.Visible = False
                    txtdetail.Visible = False
                Case 1

                    txtcomport.Visible = False
                    txtbr.Visible = False
                    GroupBox3.Enabled = False
                    txturl.Visible = False
                    txtdetail.Visible = False
                Case 2
                    txtcomport.Visible = False
                    txturl.Visible = True
                    GroupBox3.Enabled = False
                    txtcomport.Visible = True
                    txtdetail.Visible = False

            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtmodel_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmodel.SelectedIndexChanged
        Try
            ' Builds the path from the trimmed model text, so a model "X1" loads ImgDevice\X1.jpg
            ' under the startup folder; a missing file leaves the current picture unchanged.
            PictureBox1.Image = Image.FromFile(Application.StartupPath + "\ImgDevice\" + txtmodel.Text.Trim + ".jpg")

        Catch ex As Exception
        End Try
    End Sub
End Class

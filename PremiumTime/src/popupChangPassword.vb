''' <summary>
''' Lets a user change the password stored in USERINFO for one badge number, which the caller must
''' set through BagNumber before OK is pressed. The OK handler first calls CallOldPw to check the
''' typed old password against the stored one. Only then does it check that the two new-password
''' boxes agree, and it writes the encrypted new value back with a parameterised OleDb update on the
''' shared clsConn.DBConn connection.
''' </summary>
Public Class popupChangPassword
    Dim Bnum As Integer
    Public WriteOnly Property BagNumber() As String
        Set(ByVal value As String)
            ' The string is converted to Integer here, so "0042" is stored as 42 and later queried
            ' as "42", and non-numeric text throws at assignment.
            Bnum = value
        End Set
    End Property
    Private Sub popupChangPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If setting the captions fails, the exception is swallowed and the default captions
            ' stay.
            btok.Text = m217
            btcancel.Text = m218
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btcancel.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btok.Click

        ' A failed old-password check and a failed new-password check show the same message, so
        ' the user is not told which one failed.
        If CallOldPw(txtpwold.Text.Trim) Then
            If txtPnew.Text.Trim = txtPnew1.Text.Trim And txtPnew.Text.Trim <> "" And txtPnew1.Text.Trim <> "" Then

                Try
                    Dim str As String = ""
                    Dim CmdUpdate As New OleDb.OleDbCommand
                    CmdUpdate.Connection = clsConn.DBConn
                    ' OleDb binds ? placeholders by position, so the parameters must be added in
                    ' this order: password first, then badge number.
                    str = "Update [USERINFO] set [PASSWORD] = ? where Badgenumber=?"
                    CmdUpdate.CommandText = str
                    CmdUpdate.Parameters.AddWithValue("@PASSWORD", clsConn.Encrypassword(txtPnew.Text.Trim).Trim)
                    CmdUpdate.Parameters.AddWithValue("@Badgenumber", Bnum.ToString.Trim)
                    CmdUpdate.ExecuteNonQuery()
                    MsgBox("Success....", , HeaderMsg)
                    ' The form closes only after a successful update, and any exception leaves it
                    ' open.
                    Me.Close()
                Catch ex As Exception
                    MsgBox(ex.Message, , HeaderMsg)
                End Try
            Else
                MsgBox("Please input again !", , HeaderMsg)
            End If
        Else
            MsgBox("Please input again !", , HeaderMsg)
        End If

    End Sub
    Private Function CallOldPw(ByVal pw As String) As Boolean
        Try
            Dim str As String = ""
            str = "Select Badgenumber,[PASSWORD],Name from USERINFO "
            str = str & " Where Badgenumber=?"
            Dim Da As New OleDb.OleDbDataAdapter(str, clsConn.DBConn)
            Da.SelectCommand.Parameters.AddWithValue("@Badgenumber", Bnum.ToString.Trim)
            Dim ds As New DataSet
            Da.Fill(ds, "Tdp")
            If ds.Tables(0).Rows.Count <> 0 Then

                ' An empty stored password accepts any old-password input, including blank.
                If ds.Tables(0).Rows(0).Item("PASSWORD").ToString = "" Then
                    Return True
                Else
                    Try
                        ' Equals is a case-sensitive ordinal compare, and the input arrives
                        ' already trimmed.
                        If clsConn.DeCryPassword(ds.Tables(0).Rows(0).Item("PASSWORD")).Equals(pw) Then
                            Return True
                        Else
                            Return False
                        End If
                    Catch ex As Exception
                        Return False
                    End Try
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, , HeaderMsg)
            Return False
        End Try
    End Function

End Class

Imports PremiumTime

Public Class LoginTests
    ''' <summary>A new database with employee 7 as an administrator whose password is 1234.</summary>
    Private Shared Sub NewAdmin()
        TestDb.NewDatabase()
        ' The password is stored in the form clsConn.Encrypassword produces, and the ULogin row is
        ' what marks badge 7 as a login user.
        TestDb.Exec("INSERT INTO USERINFO (Badgenumber, Name, SECURITYFLAGS, [PASSWORD]) VALUES (?, ?, 1, ?)", "7", "Somchai", clsConn.Encrypassword("1234"))
        TestDb.Exec("INSERT INTO ULogin (Badgenumber) VALUES (?)", "7")
    End Sub

    <Fact>
    Public Sub AdministratorIsAddedGivenAPasswordAndRemoved()
        TestDb.NewDatabase()
        TestDb.Exec("INSERT INTO USERINFO (Badgenumber, Name) VALUES (?, ?)", "7", "Somchai")
        Dim f As New Gardezo_authen
        f.Show()
        ' Each answer is posted, so the message box it opens is answered in turn.
        Using d As New DialogAnswer(Sub(w) w.BeginInvoke(Sub()
                                                           If TypeOf w Is popupUser Then
                                                               ' The grid handler is private, so reflection invokes
                                                               ' it with a double click on row 0 to pick the first
                                                               ' listed employee.
                                                               w.GetType().GetMethod("DataGridView1_CellMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                                                                   .Invoke(w, {Nothing, New DataGridViewCellMouseEventArgs(0, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
                                                           ElseIf TypeOf w Is popupChangPassword Then
                                                               Dim p = DirectCast(w, popupChangPassword)
                                                               ' Both new-password boxes are given the same text
                                                               ' before OK is clicked.
                                                               p.txtPnew.Text = "1234" : p.txtPnew1.Text = "1234"
                                                               p.btok.PerformClick()
                                                           Else
                                                               w.DialogResult = DialogResult.OK : w.Close()
                                                           End If
                                                       End Sub))
            f.btadd.PerformClick()
            Assert.Equal("7", f.DataGridView1.Rows(0).Cells(0).Value)
            ' Adding an administrator lists badge 7 but does not yet write a ULogin row.
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT COUNT(*) FROM ULogin")))
            f.btchangpw.PerformClick()
            ' The stored password, decrypted, gives back 1234, and setting it is what creates the
            ' ULogin row.
            Assert.Equal("1234", clsConn.DeCryPassword(TestDb.Scalar("SELECT [PASSWORD] FROM USERINFO WHERE Badgenumber='7'")))
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT COUNT(*) FROM ULogin")))
            ' Deleting removes the grid row and the ULogin row together.
            f.btdelete.PerformClick()
        End Using
        Assert.Equal(0, f.DataGridView1.Rows.Count)
        Assert.Equal(0, CInt(TestDb.Scalar("SELECT COUNT(*) FROM ULogin")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub LogInRefusesEmptyAndWrongPairsThenPassesTheRightOne()
        NewAdmin()
        Dim f As New frm_login
        f.Show()
        ' Always answers every message box with OK and collects its text.
        Using d = DialogAnswer.Always(DialogResult.OK)
            f.txtUser.Text = "7"
            f.btok.PerformClick()
            f.txtPassword.Text = "9999"
            f.btok.PerformClick()
            Assert.False(f.Pass)
            Assert.True(f.Visible)
            ' Two messages appear: one for the empty password and one for the wrong one; the form
            ' stays open after both.
            Assert.Equal(2, d.Texts.Count)
            f.txtPassword.Text = "1234"
            f.btok.PerformClick()
        End Using
        Assert.True(f.Pass)
        ' A successful login puts the badge in USerBagLogin and saves the employee's name in
        ' settings.
        Assert.Equal("7", USerBagLogin)
        Assert.Equal("Somchai", PremiumTime.My.MySettings.Default.USerNameLogin)
    End Sub

    <Fact>
    Public Sub CancelledLogInEndsWithOkAndNoPass()
        NewAdmin()
        Dim f As New frm_login
        ' The callback receives the login form shown by ShowDialog and clicks cancel; ShowDialog
        ' still returns OK, and Pass stays False.
        Using d As New DialogAnswer(Sub(w) DirectCast(w, frm_login).btcancel.PerformClick())
            Assert.Equal(DialogResult.OK, f.ShowDialog())
        End Using
        Assert.False(f.Pass)
    End Sub

    <Fact>
    Public Sub StartAsksForLogInOnlyWhenULoginHasRows()
        TestDb.NewDatabase()
        ' seen records the type name of every window the callback receives, in order.
        Dim seen As New List(Of String)
        Using d As New DialogAnswer(Sub(w)
                                        seen.Add(w.GetType().Name)
                                        If TypeOf w Is frm_login Then
                                            Dim l = DirectCast(w, frm_login)
                                            l.txtUser.Text = "7" : l.txtPassword.Text = "1234"
                                            l.btok.PerformClick()
                                        End If
                                    End Sub)
            Dim f As New MDIParentmain
            f.Show()
            f.Dispose()
            ' With ULogin empty, opening the main window shows only frm_show.
            Assert.Equal({"frm_show"}, seen)
            NewAdmin()
            f = New MDIParentmain
            f.Show()
            ' Once ULogin has a row, frm_login follows frm_show; the callback logs in as 7 with
            ' 1234, and the caption then shows "7 Somchai".
            Assert.Equal({"frm_show", "frm_show", "frm_login"}, seen)
            Assert.Contains("7 Somchai", f.Text)
            f.Dispose()
        End Using
    End Sub
End Class

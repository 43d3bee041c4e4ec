Imports PremiumTime

''' <summary>
''' Attendance imported from a USB disk file (the layout of the program's own text export).
''' </summary>
Public Class ImportUsbTests
    ''' <summary>
    ''' Every call overwrites the same usb.txt in the given folder, written as UTF-8, and returns
    ''' its path.
    ''' </summary>
    Private Shared Function WriteFile(ByVal dir As String, ParamArray lines() As String) As String
        Dim p = Path.Combine(dir, "usb.txt")
        File.WriteAllLines(p, lines, Text.Encoding.UTF8)
        Return p
    End Function

    <Fact>
    Public Sub ToolbarImportStoresPunchesWithSnUAndMakesTheUnknownUser()
        Dim dir = TestDb.NewDatabase()
        FunctionMain.GetData("INSERT INTO USERINFO(Badgenumber,Name) VALUES ('1','Ann')")
        ' The file holds four punches for badges 00001 and 00002: short two-field lines, one full
        ' ten-field line, and one line with seconds and a third field. The leading zeros do not
        ' stop 00001 from matching Ann's badge '1'.
        Dim file = WriteFile(dir, "00001" & vbTab & "05/03/2024 08:01", "00001" & vbTab & "05/03/2024 17:02",
                             String.Join(vbTab, "00002", "E2", "Bob", "Our Company", "05/03/2024 08:03", "3", "1", "", "S", "Our Company"),
                             "00002" & vbTab & "05/03/2024 17:04:05" & vbTab & "2")
        Dim f As New MDIParentmain
        f.Show()
        Using d As New DialogAnswer(Sub(w)
                                        ' The path box is taken to be the first plain ComboBox in
                                        ' DropDown style; any window without one, such as the
                                        ' result message, is closed.
                                        Dim box = w.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                                        If box Is Nothing Then w.Close() : Return
                                        box.Text = file
                                        CType(w.AcceptButton, Button).PerformClick()
                                    End Sub)
            f.ToolStripButton7.PerformClick()
            ' The result message must report four successes and no failures.
            Assert.Contains(d.Texts, Function(t) t.Contains(mdtext.txtSuccess & ": 4") AndAlso t.Contains(mdtext.txtNonSuccess & ": 0"))
        End Using
        f.Dispose()
        Assert.Equal(4L, TestDb.Scalar("SELECT COUNT(*) FROM CHECKINOUT WHERE SN = 'U'"))
        Assert.Equal("Ann", TestDb.Scalar("SELECT Name FROM USERINFO WHERE Badgenumber = '1'"))
        ' Badge 2 had no USERINFO row, so the import creates one whose name is the badge itself,
        ' not the "Bob" written in the file.
        Assert.Equal("2", TestDb.Scalar("SELECT Name FROM USERINFO WHERE Badgenumber = '2'"))
        Assert.Equal(New DateTime(2024, 3, 5, 17, 4, 5), TestDb.Scalar("SELECT CHECKTIME FROM CHECKINOUT WHERE Badgenumber = '2' ORDER BY CHECKTIME DESC"))
        ' On the full line, field 6 ("1") becomes VERIFYCODE and field 5 ("3") becomes SENSORID.
        Assert.Equal("1 3", TestDb.Scalar("SELECT VERIFYCODE || ' ' || SENSORID FROM CHECKINOUT WHERE CHECKTIME = #03/05/2024 08:03#"))
    End Sub

    <Fact>
    Public Sub LinesThatDoNotReadAsARecordAreRefused()
        Dim dir = TestDb.NewDatabase()
        Dim refused As Integer
        ' Only the first line is a valid day-first punch. The other five are blank,
        ' space-separated, non-numeric, month-first, and trailing text.
        Dim file = WriteFile(dir, "00003" & vbTab & "31/12/2024 23:59", "",
                             "00003 31/12/2024 23:59", "ABC" & vbTab & "31/12/2024 23:59",
                             "00003" & vbTab & "12/31/2024 23:59", "00003" & vbTab & "31/12/2024 23:59" & vbTab & "FP")
        ' One punch is stored. Only four of the other five lines are counted as refused.
        Assert.Equal(1, ImportUSB.ImportFile(file, refused))
        Assert.Equal(4, refused)
        ' A second import stores no punch twice.
        Assert.Equal(0, ImportUSB.ImportFile(file, refused))
        ' On the second import the punch that is already stored is refused too, which raises the
        ' count from four to five.
        Assert.Equal(5, refused)
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM CHECKINOUT"))
    End Sub
End Class

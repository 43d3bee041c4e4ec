Imports System.Data.OleDb
Imports System.Globalization
Imports System.IO

''' <summary>
''' Imports attendance records from a file on a USB disk: the tab-separated text the program's own
''' export writes with its default settings, one record a line. A line holds the badge (as "00001"),
''' the date and time as "dd/MM/yyyy HH:mm" (seconds allowed) and, where present, the verify code;
''' or it holds the export's ten grid columns, of which the badge is the 1st, the date and time the
''' 5th, the terminal number the 6th and the verify code (mode) the 7th. Each record is stored with
''' SN "U", the mark of a USB import; a line that does not read so is refused.
''' </summary>
Public Module ImportUSB
    Public Sub Run(ByVal owner As IWin32Window)
        Try
            Dim myOpenFile As New OpenFileDialog()
            myOpenFile.Filter = "Text Files (*.txt;*.csv;*.dat)|*.txt;*.csv;*.dat|All Files (*.*)|*.*"
            If myOpenFile.ShowDialog(owner) <> DialogResult.OK Then Exit Sub
            Dim refused As Integer = 0
            Dim stored As Integer = ImportFile(myOpenFile.FileName, refused)
            MsgBox(mdtext.m39 & vbCrLf & mdtext.txtSuccess & ": " & stored & vbCrLf & mdtext.txtNonSuccess & ": " & refused, MsgBoxStyle.OkOnly, HeaderMsg)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Stores each record of the file and returns how many were stored; refused counts the lines
    ''' that did not read as a record or were not stored. A badge with no employee gets one.
    ''' </summary>
    Public Function ImportFile(ByVal path As String, ByRef refused As Integer) As Integer
        Dim zk As New Zkmodule
        Dim stored As Integer = 0
        refused = 0
        For Each sLine As String In File.ReadAllLines(path)
            If sLine.Trim = "" Then Continue For
            Dim sField() As String = sLine.Split(vbTab)
            Dim bGrid As Boolean = sField.Length = 10
            Dim sVerify As String = If(bGrid, sField(6), If(sField.Length = 3, sField(2), "")).Trim
            Dim nBadge As Long, dCheck As DateTime, nVerify As Integer = 0
            If (sField.Length < 2 OrElse sField.Length > 3) AndAlso Not bGrid _
                OrElse Not Long.TryParse(sField(0).Trim, NumberStyles.None, CultureInfo.InvariantCulture, nBadge) _
                OrElse Not DateTime.TryParseExact(sField(If(bGrid, 4, 1)).Trim, {"dd/MM/yyyy HH:mm", "dd/MM/yyyy HH:mm:ss"}, CultureInfo.InvariantCulture, DateTimeStyles.None, dCheck) _
                OrElse (sVerify <> "" AndAlso Not Integer.TryParse(sVerify, NumberStyles.None, CultureInfo.InvariantCulture, nVerify)) Then
                refused += 1
                Continue For
            End If
            Dim sBadge As String = nBadge.ToString(CultureInfo.InvariantCulture)
            If Not zk.CheckUserID(sBadge) Then NewUser(sBadge)
            If zk.InsertDataCHEKINOUTBURY(sBadge, dCheck, "", nVerify, If(bGrid, sField(5).Trim, ""), "U") Then stored += 1 Else refused += 1
        Next
        Return stored
    End Function

    ''' <summary>
    ''' The employee row of a badge first seen in a file, named by its badge as a terminal's new
    ''' user is.
    ''' </summary>
    Private Sub NewUser(ByVal sBadge As String)
        Try
            If DBConn.State = ConnectionState.Closed Then ConnectDBsql(DBConn)
            Dim cmd As New OleDbCommand("INSERT INTO USERINFO(Badgenumber,Name)Values(? ,? )", DBConn)
            cmd.Parameters.AddWithValue("@param1", sBadge)
            cmd.Parameters.AddWithValue("@param2", sBadge)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorLog(ex.ToString)
        End Try
    End Sub
End Module

' Holds the logic behind an export-options form: resetting option controls to defaults, choosing
' the output file type, and two lookups against the attendance database. Picking a type radio
' button rewrites the extension of the path in Txtdir through SplitText, saves it to
' My.Settings.strex, and then enables or locks the fourth tab through ChkTypeExport. CalSPEDAY and
' CheckTimeEasy1 both open the shared DBConn through ConnectDBsql and query by badge number. Loan
' is a serializable container whose public fields hold the same kinds of option values the
' controls show.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports ADODB
Imports System.Data.OleDb
Imports PremiumTime.clsConn
Imports PremiumTime.clsUpdate
Imports PremiumTime.ChangeLanguage
Partial Public Class Gardezo_exporttxt
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txtdir As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl

    ''' <summary>
    ''' Restores every option control to its default. Each assignment has its own Try, so a failure
    ''' on one control does not stop the rest from being reset; the Catch repeats the assignment
    ''' once.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try      
            Try
                CheckBox1.Checked = True
            Catch ex As Exception
                CheckBox1.Checked = True
            End Try
            Try
                RadioButton1.Checked = False
            Catch ex As Exception
                RadioButton1.Checked = False
            End Try
            Try
                RadioButton2.Checked = False
            Catch ex As Exception
                RadioButton2.Checked = False
            End Try
            Try
                ' Default number pattern; "00000" is five zero placeholders.
                TextBox4.Text = "00000"
            Catch ex As Exception
                TextBox4.Text = "00000"
            End Try
            Try
                TextBox6.Text = "dd/MM/yyyy HH:mm"
            Catch ex As Exception
                TextBox6.Text = "dd/MM/yyyy HH:mm"
            End Try
            Try
                CheckBox2.Checked = False
            Catch ex As Exception
                CheckBox2.Checked = False
            End Try
            Try
                TextBox2.Text = "dd/MM/yyyy"
            Catch ex As Exception
                TextBox2.Text = "dd/MM/yyyy"
            End Try
            Try
                comboBox2.Text = "HH:mm:ss"
            Catch ex As Exception
                comboBox2.Text = "HH:mm:ss"
            End Try
            Try
                RadioButton5.Checked = True
            Catch ex As Exception
                RadioButton5.Checked = True
            End Try
            Try
                RadioButton6.Checked = False
            Catch ex As Exception
                RadioButton6.Checked = False
            End Try
            Try
                RadioButton7.Checked = False
            Catch ex As Exception
                RadioButton7.Checked = False
            End Try
            Try
                RadioButton8.Checked = False
            Catch ex As Exception
                RadioButton8.Checked = False
            End Try
            Try
                txtChboxfont.Checked = False
            Catch ex As Exception
                txtChboxfont.Checked = False
            End Try
            Try
                txtaciifont.Text = ""
            Catch ex As Exception
                txtaciifont.Text = ""
            End Try
            Try
                txtChboxmidle.Checked = ""
            Catch ex As Exception
                txtChboxmidle.Checked = False
            End Try
            Try
                txtaciimidle.Text = ""
            Catch ex As Exception
                txtaciimidle.Text = ""
            End Try
            Try
                txtRdascii.Checked = False
            Catch ex As Exception
                txtRdascii.Checked = False
            End Try
            Try
                txtsingle.Checked = False
            Catch ex As Exception
                txtsingle.Checked = False
            End Try
            Try
                txtChboxback.Checked = False
            Catch ex As Exception
                txtChboxback.Checked = False
            End Try
            Try
                txtaciiback.Text = ""
            Catch ex As Exception
                txtaciiback.Text = ""
            End Try           
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' An empty path is left untouched and nothing is saved. Otherwise the extension is replaced to
    ''' match the checked type and written back, so the box shows exactly what was stored in
    ''' settings.
    ''' </summary>
    Private Sub ChkPath()
        Try
            If Txtdir.Text.Trim = String.Empty Then Exit Sub
            My.Settings.strex = SplitText(Txtdir.Text.Trim)
            My.Settings.Save()
            Txtdir.Text = My.Settings.strex
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' CheckedChanged fires both on the button being cleared and on the one being checked.
    ''' SplitText reads the live Checked states, so the saved extension follows whichever button is
    ''' checked at that moment.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Try         
            ChkPath()
            ChkTypeExport(1)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        Try            
            ChkPath()
            ChkTypeExport(2)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The codes are 1 = txt (RadioButton1), 2 = csv (RadioButton4), 3 = xls (RadioButton2) and 4 =
    ''' doc (RadioButton3). CSV and XLS lock the fourth tab and force a fixed option, RadioButton6
    ''' for CSV and RadioButton5 for XLS; txt and doc unlock it.
    ''' </summary>
    Private Sub ChkTypeExport(value As Integer)
        Try
            Select Case value
                Case 2
                    ' TabPages(3) is the fourth tab. If the control has fewer than four pages, the
                    ' index throws and the empty Catch ignores it.
                    TabControl1.TabPages(3).Enabled = False
                    RadioButton6.Checked = True
                Case 3
                    TabControl1.TabPages(3).Enabled = False
                    RadioButton5.Checked = True
                Case Else
                    TabControl1.TabPages(3).Enabled = True
            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Try            
            ChkPath()
            ChkTypeExport(3)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Try          
            ChkPath()
            ChkTypeExport(4)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Applies the CSV rule from ChkTypeExport(2) without touching the tab.
    ''' </summary>
    Private Sub CheckExportType()
        If RadioButton4.Checked Then RadioButton6.Checked = True
    End Sub
    ''' <summary>
    ''' No return type is declared, so with Option Strict Off the result is an Object. Empty input
    ''' jumps to xx and returns Nothing.
    ''' </summary>
    Private Function SplitText(ByVal t As String)
        Dim s() As String
        Try
            ReDim s(1)
            If t = String.Empty Then GoTo xx

            ' Only the extension of the file name is replaced. With CSV selected, "C:\data.v2\out.txt"
            ' becomes "C:\data.v2\out.csv".
            s(0) = IO.Path.ChangeExtension(t, Nothing)
            ' These are separate Ifs, not ElseIf, so if several buttons were checked the last
            ' match wins. If none is checked, the function returns Nothing.
            If RadioButton1.Checked = True Then
                SplitText = s(0) & ".txt".Trim
            End If
            If RadioButton2.Checked = True Then
                SplitText = s(0) & ".xls".Trim
            End If
            If RadioButton3.Checked Then
                SplitText = s(0) & ".doc".Trim
            End If
            If RadioButton4.Checked Then
                SplitText = s(0) & ".csv".Trim
            End If
            Return SplitText

        Catch ex As Exception

        End Try
xx:
    End Function
    ''' <summary>
    ''' Counts lines by reading until ReadLine returns Nothing, so an empty file shows 0. There is
    ''' no Try, so a missing or locked file raises the exception to the caller.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim intNumLines As Integer = 0
        Dim objReader As New IO.StreamReader(Txtdir.Text)
        Do While Not objReader.ReadLine() Is Nothing
            intNumLines = intNumLines + 1
        Loop
        objReader.Close()
        MessageBox.Show(intNumLines)
    End Sub
    ''' <summary>
    ''' Returns False as soon as Time lies inside any special-day range for the badge, with both
    ''' ends included. For a range of 08:00 to 17:00 on one day, a Time of 17:00 gives False. True
    ''' means rows were found and none contained Time. With no rows or an error, the function ends
    ''' without a Return and gives the Boolean default, False.
    ''' </summary>
    Public Function CalSPEDAY(UserID As String, Time As Date) As Boolean
        Dim STRSQL = " SELECT USER_SPEDAY.Badgenumber,USER_SPEDAY.STARTSPECDAY,USER_SPEDAY.ENDSPECDAY"
        STRSQL = STRSQL & " FROM USER_SPEDAY INNER JOIN USERINFO ON USER_SPEDAY.Badgenumber = USERINFO.Badgenumber"
        STRSQL = STRSQL & " Where USERINFO.Badgenumber=?"
        Dim strUserID As String = UserID.ToString
        Try
            ' A failed connect is ignored here; the Fill below then fails and lands in the outer
            ' Catch.
            ConnectDBsql(DBConn)
        Catch ex As Exception
        End Try
        Try
            Dim objcmd1 As New OleDbDataAdapter(STRSQL, DBConn)
            ' OleDb binds "?" markers by position, not by name, so the order of AddWithValue calls
            ' must match the order of markers in the SQL.
            objcmd1.SelectCommand.Parameters.AddWithValue("?", strUserID)
            Dim objDs1 As New DataSet
            objcmd1.Fill(objDs1, "Tdp")
            If objDs1.Tables(0).Rows.Count <> 0 Then
                For i As Integer = 0 To objDs1.Tables(0).Rows.Count - 1
                    Dim StartTime As Date = CDate(objDs1.Tables(0).Rows(i).Item("STARTSPECDAY"))
                    Dim EndTime As Date = CDate(objDs1.Tables(0).Rows(i).Item("ENDSPECDAY"))
                    If Time >= CDate(objDs1.Tables(0).Rows(i).Item("STARTSPECDAY")) And Time <= CDate(objDs1.Tables(0).Rows(i).Item("ENDSPECDAY")) Then
                        Return False
                        Exit Function
                    End If
                Next
                Return True
            End If

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Finds the badge's punches between times st and sp on the day of sDate, sorted ascending.
    ''' With f = 0 it returns the earliest as short time text, and with f = 1 the latest. It returns
    ''' "-----" when nothing is found or the value cannot be converted. Any other f, or an error in
    ''' the outer Try, returns Nothing.
    ''' </summary>
    Private Function CheckTimeEasy1(ByVal sBnum As String, ByVal sDate As Date, ByVal st As String, ByVal sp As String, ByVal f As Integer) As String
        Dim strSQLx As String
        Try
            Try
                ConnectDBsql(DBConn)
            Catch ex As Exception
            End Try
            strSQLx = ""
            strSQLx = " SELECT  CHECKINOUT.CHECKTIME"
            strSQLx = strSQLx + " FROM CHECKINOUT INNER JOIN USERINFO ON CHECKINOUT.Badgenumber = USERINFO.Badgenumber"
            strSQLx = strSQLx & " WHERE (USERINFO.Badgenumber=?)"
            ' The date is formatted month-first with the invariant culture inside # delimiters,
            ' the Access date literal form, so the current culture cannot reorder it. Month 3, day
            ' 2 gives "03/02/" followed by the year. st and sp are inserted as raw text, so they
            ' must be time strings the provider accepts, such as "08:00:00".
            strSQLx = strSQLx & " And (CHECKINOUT.CHECKTIME  between #" + sDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + " " + st + "# And #" + sDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + " " + sp + "#) ORDER BY CHECKTIME ASC"
            Dim cmd As New OleDbDataAdapter(strSQLx, DBConn)
            cmd.SelectCommand.Parameters.AddWithValue("?", sBnum)
            Dim ds As New DataSet
            cmd.Fill(ds, "Tdp")

            ' Closing the connection before reading is possible because the filled DataSet holds
            ' its own copy of the rows.
            Try
                If DBConn.State = ConnectionState.Open Then
                    DBConn.Close()
                End If
            Catch ex As Exception
            End Try

            If ds.Tables(0).Rows.Count <> 0 Then
                Select Case f
                    Case 0
                        Try
                            ' Row 0 is the earliest punch because of ORDER BY CHECKTIME ASC.
                            Return FormatDateTime(Convert.ToDateTime(ds.Tables(0).Rows(0).Item("CHECKTIME")), VB.DateFormat.ShortTime).ToString()
                        Catch ex As Exception
                            Return "-----"
                        End Try
                    Case 1
                        Try
                            ' The last row, Count - 1, is the latest punch in the window.
                            Return FormatDateTime(Convert.ToDateTime(ds.Tables(0).Rows(ds.Tables(0).Rows.Count - 1).Item("CHECKTIME")), VB.DateFormat.ShortTime).ToString()
                        Catch ex As Exception
                            Return "-----"
                        End Try
                End Select
            Else
                Return "-----"
            End If

        Catch ex As Exception

        End Try
    End Function
#Region "Class Loan"
    ''' <summary>
    ''' The Serializable attribute lets the runtime serializers write all of these fields. None has
    ''' an initializer, so the Strings and Lists start as Nothing and the Booleans as False.
    ''' </summary>
    <Serializable()>
    Public Class Loan
        ''' <summary>
        ''' The four _Texport flags match the four export types, and the four _Toption flags a
        ''' second group of four choices.
        ''' </summary>
        Public _Opentext As Boolean
        Public _Texport1 As Boolean
        Public _Texport2 As Boolean
        Public _Texport3 As Boolean
        Public _Texport4 As Boolean
        Public _numformat As String
        Public _dateformat As String
        Public _extractdt As Boolean
        Public _date As String
        Public _time As String
        Public _Toption1 As Boolean
        Public _Toption2 As Boolean
        Public _Toption3 As Boolean
        Public _Toption4 As Boolean

        ''' <summary>
        ''' Each symbol setting is a pair: a Boolean that turns it on, and a String holding the
        ''' symbol text.
        ''' </summary>
        Public _frontsymbol As Boolean
        Public _frontsymbolvalue As String
        Public _midlesymbol As Boolean
        Public _midlesymbolvalue As String
        Public _symbol As Boolean
        Public _space As Boolean
        Public _backsymbol As Boolean
        Public _backsymbolvalue As String

        ''' <summary>
        ''' The lists must be created with New before anything is added; otherwise Add throws
        ''' NullReferenceException.
        ''' </summary>
        Public _listR1 As List(Of String)
        Public _listR2 As List(Of String)
        Public _listF1 As List(Of String)
        Public _listF2 As List(Of String)
        Public _listL1 As List(Of String)
        Public _listL2 As List(Of String)

    End Class
#End Region
End Class   

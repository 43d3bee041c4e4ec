' Windows form that lists NUM_RUN records in listAuthors and lets the user add, edit, re-icon and
' delete them through the OleDb connection held in clsConn.DBConn. Clicking an item stores its key
' in My.Settings.NUMRUNID and saves it. Nearly every other handler reads that setting as the
' current record's key, so a selection must come first. Each database action builds its SQL by
' concatenation and runs it directly, then the list is reloaded through tview and the detail view
' through SiftTablevalue. Exceptions are caught and discarded throughout, so failures are silent.
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Partial Public Class frm_Table
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Four fixed colors, indexed 0 to 3.
    ''' </summary>
    Dim colorArray() As Color = {Color.Red, Color.Green, Color.Blue, Color.Black}

    ''' <summary>
    ''' iddp1 supplies the id handed to the shift dialog in ToolStripButton4_Click; listAuthors
    ''' holds one item per record, with the record key in SubItems(1).
    ''' </summary>
    Friend WithEvents iddp1 As System.Windows.Forms.Label
    Friend WithEvents listAuthors As System.Windows.Forms.ListView
    ''' <summary>
    ''' Seven numbered groups, each with a before and after check box plus start and stop text
    ''' boxes; TextClear resets all of them.
    ''' </summary>
    Friend WithEvents afterOTcheck1 As System.Windows.Forms.CheckBox
    Friend WithEvents beforOTcheck1 As System.Windows.Forms.CheckBox
    Friend WithEvents afterOTcheck2 As System.Windows.Forms.CheckBox
    Friend WithEvents beforOTcheck2 As System.Windows.Forms.CheckBox
    Friend WithEvents afterOTcheck3 As System.Windows.Forms.CheckBox
    Friend WithEvents beforOTcheck3 As System.Windows.Forms.CheckBox
    Friend WithEvents afterOTcheck4 As System.Windows.Forms.CheckBox
    Friend WithEvents beforOTcheck4 As System.Windows.Forms.CheckBox
    Friend WithEvents afterOTcheck5 As System.Windows.Forms.CheckBox
    Friend WithEvents beforOTcheck5 As System.Windows.Forms.CheckBox
    Friend WithEvents afterOTcheck6 As System.Windows.Forms.CheckBox
    Friend WithEvents beforOTcheck6 As System.Windows.Forms.CheckBox
    Friend WithEvents afterOTcheck7 As System.Windows.Forms.CheckBox
    Friend WithEvents beforOTcheck7 As System.Windows.Forms.CheckBox
    Friend WithEvents afterTimeStop1 As System.Windows.Forms.TextBox
    Friend WithEvents afterTimeStart1 As System.Windows.Forms.TextBox
    Friend WithEvents beforTimeStart1 As System.Windows.Forms.TextBox
    Friend WithEvents afterTimeStop2 As System.Windows.Forms.TextBox
    Friend WithEvents afterTimeStart2 As System.Windows.Forms.TextBox
    Friend WithEvents beforTimeStop2 As System.Windows.Forms.TextBox
    Friend WithEvents beforTimeStart2 As System.Windows.Forms.TextBox
    Friend WithEvents afterTimeStop3 As System.Windows.Forms.TextBox
    Friend WithEvents afterTimeStart3 As System.Windows.Forms.TextBox
    Friend WithEvents beforTimeStop3 As System.Windows.Forms.TextBox
    Friend WithEvents beforTimeStart3 As System.Windows.Forms.TextBox
    Friend WithEvents afterTimeStop4 As System.Windows.Forms.TextBox
    Friend WithEvents afterTimeStart4 As System.Windows.Forms.TextBox
    Friend WithEvents beforTimeStop4 As System.Windows.Forms.TextBox
    Friend WithEvents beforTimeStart4 As System.Windows.Forms.TextBox
    Friend WithEvents beforTimeStop5 As System.Windows.Forms.TextBox
    Friend WithEvents beforTimeStart5 As System.Windows.Forms.TextBox
    Friend WithEvents afterTimeStop5 As System.Windows.Forms.TextBox
    Friend WithEvents afterTimeStart5 As System.Windows.Forms.TextBox
    Friend WithEvents afterTimeStop6 As System.Windows.Forms.TextBox
    Friend WithEvents afterTimeStart6 As System.Windows.Forms.TextBox
    Friend WithEvents beforTimeStop6 As System.Windows.Forms.TextBox
    Friend WithEvents beforTimeStart6 As System.Windows.Forms.TextBox
    Friend WithEvents afterTimeStop7 As System.Windows.Forms.TextBox
    Friend WithEvents afterTimeStart7 As System.Windows.Forms.TextBox
    Friend WithEvents beforTimeStop7 As System.Windows.Forms.TextBox
    Friend WithEvents beforTimeStart7 As System.Windows.Forms.TextBox

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Unchecks every check box and blanks every text box for groups 1 to 7. Check boxes and text
    ''' boxes are reset in separate Try blocks, so a failure among the check boxes does not stop the
    ''' text boxes being cleared, while a failure midway through one block skips the rest of that
    ''' block.
    ''' </summary>
    Private Sub TextClear()
        Try

            beforOTcheck1.CheckState = CheckState.Unchecked
            afterOTcheck1.CheckState = CheckState.Unchecked

            beforOTcheck2.CheckState = CheckState.Unchecked
            afterOTcheck2.CheckState = CheckState.Unchecked

            beforOTcheck3.CheckState = CheckState.Unchecked
            afterOTcheck3.CheckState = CheckState.Unchecked

            beforOTcheck4.CheckState = CheckState.Unchecked
            afterOTcheck4.CheckState = CheckState.Unchecked

            beforOTcheck5.CheckState = CheckState.Unchecked
            afterOTcheck5.CheckState = CheckState.Unchecked

            beforOTcheck5.CheckState = CheckState.Unchecked
            afterOTcheck5.CheckState = CheckState.Unchecked

            beforOTcheck6.CheckState = CheckState.Unchecked
            afterOTcheck6.CheckState = CheckState.Unchecked

            beforOTcheck7.CheckState = CheckState.Unchecked
            afterOTcheck7.CheckState = CheckState.Unchecked
        Catch ex As Exception

        End Try

        Try

            beforTimeStart1.Text = ""
            beforTimeStop1.Text = ""

            afterTimeStart1.Text = ""
            afterTimeStop1.Text = ""

            beforTimeStart2.Text = ""
            beforTimeStop2.Text = ""

            afterTimeStart2.Text = ""
            afterTimeStop2.Text = ""

            beforTimeStart3.Text = ""
            beforTimeStop3.Text = ""

            afterTimeStart3.Text = ""
            afterTimeStop3.Text = ""

            beforTimeStart4.Text = ""
            beforTimeStop4.Text = ""

            afterTimeStart4.Text = ""
            afterTimeStop4.Text = ""

            beforTimeStart5.Text = ""
            beforTimeStop5.Text = ""

            afterTimeStart5.Text = ""
            afterTimeStop5.Text = ""

            beforTimeStart6.Text = ""
            beforTimeStop6.Text = ""

            afterTimeStart6.Text = ""
            afterTimeStop6.Text = ""

            beforTimeStart7.Text = ""
            beforTimeStop7.Text = ""

            afterTimeStart7.Text = ""
            afterTimeStop7.Text = ""

        Catch ex As Exception

        End Try
    End Sub
    'check cycle days , week or month function
    Public Function ChexCycle(ByVal ck As String, ByVal s As Integer) As Integer
        Try
            ' Maps a cycle name to a code: "Day" gives 0, "Week" 1, "Month" 2. Any other text
            ' matches no Case and returns s unchanged, so the caller's s acts as the default;
            ' ChexCycle("Week", 9) returns 1 and ChexCycle("Year", 9) returns 9.
            Select Case ck


                Case "Day"

                    s = 0

                Case "Week"

                    s = 1

                Case "Month"

                    s = 2

            End Select
            Return s

        Catch ex As Exception

            ' Exit Function here leaves the Integer default 0 as the result.
            Exit Function
        End Try
    End Function

    Private Sub DataGridView1_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GanttChart2_BarChanged(ByVal sender As System.Object, ByRef barValue As Object)
        Dim body As BarInformation = CType(barValue, BarInformation)
        Dim sTest As String = body.RowText & " has changed"
    End Sub

    ''' <summary>
    ''' Deletes every NUM_RUN_DEIL row for the selected record and returns True only when the delete
    ''' ran without an exception. The connection is closed if open and reopened through ConnectDBsql
    ''' before the command, then closed after. SiftTablevalue runs in its own Try, so the detail
    ''' view is refreshed whether the delete succeeded or not.
    ''' </summary>
    Private Function DeleteDetailShif() As Boolean
        Dim cmd As OleDbCommand

        Dim strCmd As String


        Try

            cmd = New OleDbCommand
            strCmd = ""

            If clsConn.DBConn.State = ConnectionState.Open Then clsConn.DBConn.Close()
            clsConn.ConnectDBsql(clsConn.DBConn)

            ' CType throws if NUMRUNID is empty or not numeric, which lands in the Catch and
            ' returns False; NUMRUNID "12" gives "Where NUM_RUNID=12".
            strCmd = "Delete From NUM_RUN_DEIL Where NUM_RUNID=" & CType(My.Settings.NUMRUNID, Integer)
            cmd = New OleDbCommand(strCmd, clsConn.DBConn)
            cmd.ExecuteNonQuery()

            If clsConn.DBConn.State = ConnectionState.Open Then clsConn.DBConn.Close()

            DeleteDetailShif = True

        Catch ex As Exception
            DeleteDetailShif = False
        End Try
        Try


            SiftTablevalue(My.Settings.NUMRUNID)

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Reports whether any USER_OF_RUN row references the given record id. Any error, such as a
    ''' non-numeric id or a failed query, returns True, so the delete handler treats the record as
    ''' in use and refuses to delete it. Fill opens clsConn.DBConn itself if it is closed and closes
    ''' it again afterwards.
    ''' </summary>
    Private Function CHECKUSEROF_RUN(sNumShiff As String) As Boolean
        Try

            Dim str As String
            Dim adp As OleDbDataAdapter
            Dim ds As DataSet

            Dim ua As DataRow
            str = ""
            str = "SELECT * From USER_OF_RUN Where NUM_OF_RUN_ID=" & CType(sNumShiff, Integer)

            adp = New OleDbDataAdapter(str, clsConn.DBConn)
            ds = New DataSet
            adp.Fill(ds, "bd")

            ' Tables(0) is the "bd" table just filled; one or more rows means the record is in
            ' use.
            If ds.Tables(0).Rows.Count <> 0 Then

                CHECKUSEROF_RUN = True

            Else

                CHECKUSEROF_RUN = False

            End If

        Catch ex As Exception
            CHECKUSEROF_RUN = True

        End Try
    End Function



    ''' <summary>
    ''' Inserts a placeholder record named 'New Shiff' with CYLE and UNITS both '1', closes the
    ''' connection, then reloads the list through tview so the new item appears.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Try
            If clsConn.DBConn.State = ConnectionState.Open Then clsConn.DBConn.Close()
            clsConn.ConnectDBsql(clsConn.DBConn)


            Dim cmd As OleDbCommand
            cmd = New OleDbCommand

            Dim strCmd As String
            strCmd = ""

            strCmd = "INSERT INTO NUM_RUN(NAME,CYLE,UNITS)Values("

            strCmd &= "'New Shiff' ,"

            strCmd &= "'1',"
            strCmd &= "'1' )"


            cmd = New OleDbCommand(strCmd, clsConn.DBConn)

            cmd.ExecuteNonQuery()
            If clsConn.DBConn.State = ConnectionState.Open Then clsConn.DBConn.Close()
            tview()
            Try

                Call tview()

            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the edit dialog for the selected record. ShowDialog blocks until the dialog closes, so
    ''' tview runs only afterwards and shows any saved changes.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        Try

            If My.Settings.NUMRUNID = "" Then
                MsgBox("Please select any before.", 0, HeaderMsg)
                Exit Sub
            Else



                Dim ac As Gardezo_TableEdit
                ac = New Gardezo_TableEdit
                ac.IDtxt = My.Settings.NUMRUNID

                ac.ShowDialog()

                tview()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After OK confirmation, deletes the selected record only if CHECKUSEROF_RUN finds no users.
    ''' Detail rows in NUM_RUN_DEIL go first, then the NUM_RUN row; the second delete runs even when
    ''' DeleteDetailShif returns False. The list is reloaded in every case, including Cancel and the
    ''' in-use message.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click, ToolStripMenuItem3.Click

        If MsgBox(txtDeletNow, MsgBoxStyle.OkCancel, HeaderMsg) = MsgBoxResult.Ok Then
            If CHECKUSEROF_RUN(My.Settings.NUMRUNID) = False Then
                Try
                    If DeleteDetailShif() = True Then

                    End If
                Catch ex As Exception

                End Try
                Try
                    If clsConn.DBConn.State = ConnectionState.Open Then clsConn.DBConn.Close()
                    clsConn.ConnectDBsql(clsConn.DBConn)

                    Dim cmd As OleDbCommand
                    cmd = New OleDbCommand

                    Dim strCmd As String
                    strCmd = ""

                    strCmd = "Delete From NUM_RUN Where NUM_RUNID=" & CType(My.Settings.NUMRUNID, Integer)
                    cmd = New OleDbCommand(strCmd, clsConn.DBConn)
                    cmd.ExecuteNonQuery()

                    If clsConn.DBConn.State = ConnectionState.Open Then clsConn.DBConn.Close()

                Catch ex As Exception

                End Try
            Else
                MsgBox("This have Employee use.", 0, HeaderMsg)

            End If
        End If

        Try
            tview()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the shift dialog for the selected record. The guard checks My.Settings.NUMRUNID, but
    ''' the id handed to the dialog is iddp1.Text. After the dialog closes, the detail view is
    ''' reloaded through SiftTablevalue; the early Exit Sub skips that reload.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        Try
            If My.Settings.NUMRUNID = "" Then
                MsgBox("Please select any before.", 0, HeaderMsg)
                Exit Sub
            Else


                Dim stdaily As Gardezo_Tableshift
                stdaily = New Gardezo_Tableshift
                stdaily.IDsh = iddp1.Text

                stdaily.ShowDialog()

            End If

        Catch ex As Exception

        End Try

        Try


            SiftTablevalue(My.Settings.NUMRUNID)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the detail rows of the selected record while keeping the record itself;
    ''' DeleteDetailShif also reloads the detail view.
    ''' </summary>
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        If My.Settings.NUMRUNID = "" Then
            MsgBox("Please select any before.", 0, HeaderMsg)
            Exit Sub
        Else
            Call DeleteDetailShif()
        End If
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem1 and ToolStripMenuItem2 only switch listAuthors between the LargeIcon and
    ''' Details views.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Try
            listAuthors.View = View.LargeIcon
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Try
            listAuthors.View = View.Details
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same flow as ToolStripButton2_Click: guard on an empty selection, edit in a modal dialog,
    ''' then reload the list.
    ''' </summary>
    Private Sub btedistcontip_Click(sender As Object, e As EventArgs) Handles btedistcontip.Click
        Try
            If My.Settings.NUMRUNID = "" Then
                MsgBox("Please select any before.", 0, HeaderMsg)
                Exit Sub
            Else


                Dim stdaily As Gardezo_TableEdit
                stdaily = New Gardezo_TableEdit
                stdaily.IDtxt = My.Settings.NUMRUNID

                stdaily.ShowDialog()

                tview()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Menu items map to icon indexes: item 5 to 1, items 6 and 7 to 2, items 8, 9 and 10 to 3.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        Try
            updateicon(2)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes id into the IMGINDEX column of the selected record, then reloads the list; id 3 with
    ''' NUMRUNID "12" gives "Update NUM_RUN SET IMGINDEX='3' Where NUM_RUNID=12". Unlike the other
    ''' commands it neither opens nor closes clsConn.DBConn, so the connection must already be open.
    ''' If it is closed, ExecuteNonQuery throws, the error is swallowed and tview still runs.
    ''' </summary>
    Private Function updateicon(id As Integer)
        Try


            Dim cmd As OleDbCommand
            cmd = New OleDbCommand

            Dim strCmd As String
            strCmd = ""
            strCmd = "Update  NUM_RUN SET"

            strCmd = strCmd & " IMGINDEX='" & id & "' "

            strCmd = strCmd & " Where NUM_RUNID=" & CInt(My.Settings.NUMRUNID)

            cmd = New OleDbCommand(strCmd, clsConn.DBConn)
            cmd.ExecuteNonQuery()


        Catch ex As Exception

        End Try
        tview()
    End Function

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        Try
            updateicon(2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        Try
            updateicon(1)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        Try
            updateicon(3)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        Try
            updateicon(3)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        Try
            updateicon(3)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Makes the clicked item the current record. Only the first selected index is read, because
    ''' Exit For leaves the loop after one pass. The text of its second column becomes NUMRUNID and
    ''' is saved to user settings so it persists, then SiftTablevalue loads the detail view for it.
    ''' </summary>
    Private Sub listAuthors_Click(sender As Object, e As EventArgs) Handles listAuthors.Click
        Dim selList As String
        Dim indx As Integer
        Dim selIndics As ListView.SelectedIndexCollection
        Try


            selIndics = listAuthors.SelectedIndices
            For Each indx In selIndics

                selList = listAuthors.Items(indx).SubItems(1).Text
                Exit For

            Next

            ' With nothing selected the loop never runs and selList stays Nothing; Visual Basic
            ' compares Nothing equal to "", so the empty-selection guards in the other handlers
            ' still catch it.
            My.Settings.NUMRUNID = selList
            My.Settings.Save()
            Try


                SiftTablevalue(My.Settings.NUMRUNID)

            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub
End Class

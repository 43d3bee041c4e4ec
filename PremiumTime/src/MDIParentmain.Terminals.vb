' Manages the terminal tree of the main MDI window and its toolbar and menu commands. It deletes
' groups and machines from the OleDb database and loads the selected machine's row into form
' fields. It also opens child forms and dialogs, switches the interface language and starts an
' external download program. The selected tree node's Name is the key for the group and detail
' queries. detailMachine fills the shared fields that the edit and delete-machine handlers read
' later, so it must run for the intended machine first. Most handlers end by calling CallMenu and
' swallow exceptions, so failures show either as a message box or not at all.
Imports System.Data.OleDb
Imports System.Data
Imports Riss.Devices
Imports System.BitConverter
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Net.Sockets
Imports System.Net.Mail
Imports System.Windows.Forms

Partial Public Class MDIParentmain
    Inherits System.Windows.Forms.Form

#Region "Varriable"
    ''' <summary>
    ''' Machine fields filled by detailMachine from one Menusubview row. They keep their previous
    ''' values when a read fails or no row matches, so they can hold data from an earlier selection.
    ''' </summary>
    Dim sName_ As String
    Dim sComport_ As String
    Dim sMacNumber_ As Integer
    Dim sMtype_ As Integer
    Dim sIp_ As String
    Dim sPort_ As String
    Dim sIDsub_ As String
    Dim sCon_ As String
    Dim sPic_ As String
#End Region

    ''' <summary>
    ''' Asks for confirmation, then deletes the Menuview row for the selected node. The delete only
    ''' runs when no Menusubview row shares that MID. CallMenu runs whether the user confirms or
    ''' cancels. It is skipped only when something throws outside the inner Try, such as
    ''' CheckValueInTableM rethrowing.
    ''' </summary>
    Private Sub btdeletdData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdeletData.Click
        Try
            If MsgBox(mdtext.m198, vbOKCancel, "") = vbOK Then

                ' A count of zero is the only case that deletes. For example, a group holding two
                ' machines returns 2, so the warning is shown and nothing is removed.
                If CheckValueInTableM() = 0 Then
                    'Delete Menu Type 

                    Try
                        Dim DbComMst As New OleDbCommand
                        Dim sSQL As String = ""

                        sSQL = "Delete From Menuview Where MID=?"

                        DbComMst = New OleDbCommand(sSQL, clsConn.DBConn)
                        ' OleDb binds parameters by position, not by name, so the name "@MID" is
                        ' ignored and the value fills the single ? in order.
                        DbComMst.Parameters.AddWithValue("@MID", TreeView1.SelectedNode.Name)
                        DbComMst.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else
                    MsgBox("Please Delete Fingerprint...")
                End If
            End If

            CallMenu()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the number of Menusubview rows whose MID equals the selected node's Name by filling
    ''' a DataSet and counting the rows. Errors, including a null SelectedNode, are rethrown to the
    ''' caller.
    ''' </summary>
    Private Function CheckValueInTableM() As Integer

        Try

            Dim cmd As New OleDbCommand
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim sSQL As String = ""

            sSQL = "select * From Menusubview Where MID=?"
            da = New OleDbDataAdapter(sSQL, clsConn.DBConn)
            da.SelectCommand.Parameters.AddWithValue("@MID", TreeView1.SelectedNode.Name)
            ds = New DataSet
            da.Fill(ds, "Tdp")
            Dim rscount As Integer
            rscount = ds.Tables(0).Rows.Count
            Return rscount

        Catch ex As Exception
            Throw
        End Try
        Return False


    End Function

    ''' <summary>
    ''' Hands the selected node's Name to the add dialog and waits for it to close modally before
    ''' calling CallMenu.
    ''' </summary>
    Private Sub btAddmachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim f As New Dia_fromnode
            f.ValueFromParent = TreeView1.SelectedNode.Name

            f.ShowDialog()

            CallMenu()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Passes sIDsub_, so the dialog edits whichever machine detailMachine last loaded, not
    ''' necessarily the one currently selected.
    ''' </summary>
    Private Sub btEditmachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim f As New Dia_frmeditmachine
            f.ValueFromParentf = sIDsub_

            f.ShowDialog()

            CallMenu()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Maps 0, 1 and 2 to connection labels. Any other value leaves the Select without a Return, so
    ''' the function gives Nothing, the default for String.
    ''' </summary>
    Private Function Checkcon(ByVal v As Integer) As String
        Try
            Select Case v
                Case 0
                    Return "TCP/IP"
                Case 1
                    Return "USB"
                Case 2
                    Return "URL"
            End Select
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Loads the machine whose IDSUB equals the selected node's Name. The INNER JOIN on MType = GID
    ''' means a machine with no matching Groupmachine row returns no rows and leaves every field
    ''' unchanged.
    ''' </summary>
    Private Sub detailMachine()
        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim sSQL As String = ""
            sSQL = "SELECT Menusubview.IDSUB, Menusubview.MID, Menusubview.Mnum, Menusubview.MType, Menusubview.MNameMachine,"
            sSQL += " Menusubview.MDetail, Menusubview.MPicture, Menusubview.MIPaddress, Menusubview.MPort, Menusubview.MGenerate,Groupmachine.GName,Menusubview.MCon"
            sSQL += " FROM Menusubview INNER JOIN Groupmachine ON Menusubview.MType = Groupmachine.GID"
            sSQL += " Where Menusubview.IDSUB=?"

            da = New OleDbDataAdapter(sSQL, clsConn.DBConn)
            da.SelectCommand.Parameters.AddWithValue("@IDSUB", TreeView1.SelectedNode.Name)
            ds = New DataSet
            da.Fill(ds, "Tdp")
            If ds.Tables(0).Rows.Count <> 0 Then
                ' Each column is read in its own Try, so one bad value only leaves that field
                ' stale and the remaining columns still load.
                Try
                    sName_ = ds.Tables(0).Rows(0)("MNameMachine").ToString
                Catch ex As Exception

                End Try
                Try
                    sComport_ = ds.Tables(0).Rows(0)("MCon").ToString
                Catch ex As Exception

                End Try
                Try
                    sIDsub_ = ds.Tables(0).Rows(0)("IDSUB").ToString
                Catch ex As Exception

                End Try
                Try
                    ' Implicit conversion to Integer. A DBNull here throws, so sMacNumber_ keeps
                    ' its old value.
                    sMacNumber_ = ds.Tables(0).Rows(0)("MNum")
                Catch ex As Exception

                End Try
                Try
                    sMtype_ = ds.Tables(0).Rows(0)("MType")
                Catch ex As Exception

                End Try
                Try
                    sIp_ = ds.Tables(0).Rows(0)("MIPaddress").ToString
                Catch ex As Exception

                End Try
                Try
                    ' The port passes through CInt before becoming text, so a stored 4370 gives
                    ' "4370". A null port throws and sPort_ is not updated.
                    sPort_ = CStr(CInt(ds.Tables(0).Rows(0)("MPort")))
                Catch ex As Exception

                End Try
                Try
                    ' Assigned without ToString, so a DBNull picture fails the String conversion
                    ' and sPic_ keeps its prior value.
                    sPic_ = ds.Tables(0).Rows(0)("MPicture")
                Catch ex As Exception

                End Try


                Try
                    ' Reads the same MCon column as sComport_ but normalised through CInt. A text
                    ' value that is not numeric sets sComport_ and leaves sCon_ unchanged.
                    sCon_ = CStr(CInt(ds.Tables(0).Rows(0)("MCon")))
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes the machine row first and then its fingerprint templates by the same IDSUB. If the
    ''' first delete throws, the template delete is skipped.
    ''' </summary>
    Private Sub btDeletemachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If MsgBox(mdtext.m198, vbOKCancel, "") = vbOK Then
                Try
                    Dim DbComMst As New OleDbCommand
                    Dim sSQL As String = ""

                    sSQL = "Delete From Menusubview Where IDSUB=?"

                    DbComMst = New OleDbCommand(sSQL, clsConn.DBConn)
                    DbComMst.Parameters.AddWithValue("@IDSUB", sIDsub_)
                    DbComMst.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox(ex.Message)
                    ' Leaving here also skips CallMenu, so after a failed machine delete the tree
                    ' is not refreshed.
                    Exit Sub
                End Try
                Try
                    Dim DbComMst As New OleDbCommand
                    Dim sSQL As String = ""

                    sSQL = "Delete From [TEMPLATE] Where IDSUB=?"

                    DbComMst = New OleDbCommand(sSQL, clsConn.DBConn)
                    DbComMst.Parameters.AddWithValue("@IDSUB", sIDsub_)
                    ' A failure deleting the templates is silent. The machine row is already gone
                    ' and CallMenu still runs.
                    DbComMst.ExecuteNonQuery()
                Catch ex As Exception

                End Try

            End If

            CallMenu()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Now is converted to text with the current culture's date and time format.
            txtTime.Text = Now
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Try
            ' Closes the current MDI child first. When none is open, ActiveMdiChild is Nothing,
            ' the call throws and is ignored, and the new child still opens in the next Try.
            Me.ActiveMdiChild.Close()
        Catch ex As Exception

        End Try
        Try
            Dim f As New frm_morniter
            f.MdiParent = Me
            f.Show()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        Try
            Me.ActiveMdiChild.Close()
        Catch ex As Exception

        End Try
        Try
            Dim f As New gardezo_TimeZone
            f.MdiParent = Me
            f.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Try
            ' Opened modally and not as an MDI child, so the active child form stays open.
            Dim f As New Gardezo_Table
            f.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Try
            ' Modal dialog as well, leaving the MDI children as they are.
            Dim f As New frm_Table
            f.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Try
            Me.ActiveMdiChild.Close()
        Catch ex As Exception

        End Try
        Try
            Dim f As New frm_employeeTable
            f.MdiParent = Me
            f.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btdownloadReccord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Try
            ' Each language handler follows the same order. It saves the settings file name,
            ' raises mdtext.FlagChangLanguage, writes the language number to Slanguage.dat, reruns
            ' MDIParentmain_Load and then deletes Output.bin.
            My.Settings.sLanguage = "LTH2011.ini"
            My.Settings.Save()
            mdtext.FlagChangLanguage = True
            Try
                ' A failed write to Slanguage.dat is ignored, so the saved setting and this file
                ' can disagree.
                clsConn.SaveTextToFile("Language=1", Application.StartupPath & "\Slanguage.dat", "")
            Catch ex As Exception

            End Try
            MDIParentmain_Load(Nothing, Nothing)
        Catch ex As Exception

        End Try
        Try
            ' Runs in its own Try, so Output.bin is deleted even if the reload above failed.
            Varmoduls.DeleteFile(Application.StartupPath & "\Output.bin")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        Try
            My.Settings.sLanguage = "LEN2011.ini"
            My.Settings.Save()
            mdtext.FlagChangLanguage = True
            Try
                clsConn.SaveTextToFile("Language=2", Application.StartupPath & "\Slanguage.dat", "")
            Catch ex As Exception

            End Try
            MDIParentmain_Load(Nothing, Nothing)
        Catch ex As Exception

        End Try
        Try
            Varmoduls.DeleteFile(Application.StartupPath & "\Output.bin")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        Try
            ' This handler pairs LCht2011.ini with Language=4, while ToolStripMenuItem12 pairs
            ' LChs2011.ini with 3. The numbers do not follow the order of the menu items.
            My.Settings.sLanguage = "LCht2011.ini"
            My.Settings.Save()
            mdtext.FlagChangLanguage = True
            Try
                clsConn.SaveTextToFile("Language=4", Application.StartupPath & "\Slanguage.dat", "")
            Catch ex As Exception

            End Try
            MDIParentmain_Load(Nothing, Nothing)
        Catch ex As Exception

        End Try
        Try
            Varmoduls.DeleteFile(Application.StartupPath & "\Output.bin")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        Try
            My.Settings.sLanguage = "LChs2011.ini"
            My.Settings.Save()
            mdtext.FlagChangLanguage = True
            Try
                ' Writes 3 for LChs2011.ini. The number and the ini name must be changed together.
                clsConn.SaveTextToFile("Language=3", Application.StartupPath & "\Slanguage.dat", "")
            Catch ex As Exception

            End Try
            MDIParentmain_Load(Nothing, Nothing)
        Catch ex As Exception

        End Try
        Try
            Varmoduls.DeleteFile(Application.StartupPath & "\Output.bin")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        Try
            My.Settings.sLanguage = "LVN2011.ini"
            My.Settings.Save()
            mdtext.FlagChangLanguage = True
            Try
                clsConn.SaveTextToFile("Language=5", Application.StartupPath & "\Slanguage.dat", "")
            Catch ex As Exception

            End Try
            MDIParentmain_Load(Nothing, Nothing)
        Catch ex As Exception

        End Try
        Try
            Varmoduls.DeleteFile(Application.StartupPath & "\Output.bin")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AutoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAutoDownload.Click, Settingsystem.Click
        Try
            Dim pro1 As Process
            Dim psi As ProcessStartInfo
            ' Starts autodownload.exe from the application folder for both btAutoDownload and
            ' Settingsystem. A missing file raises an exception that is swallowed, and the
            ' returned Process is not used afterwards.
            psi = New ProcessStartInfo(Application.StartupPath & "\autodownload.exe")
            psi.WindowStyle = ProcessWindowStyle.Normal
            pro1 = Process.Start(psi)
        Catch ex As Exception

        End Try
    End Sub

    Public Delegate Sub SetLabelCallback(ByVal [text] As String, ByVal obj As Label)


    Private Sub ToolStripMenuItem4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

    End Sub
End Class

' Routes double-clicks on the main tree view to a screen or action, chosen by the selected node's
' Name. Most entries either open a modal dialog, or close the active MDI child and show a new form
' with this window as its MdiParent. The C9 entry edits the database connection through the OLE DB
' data-link dialogs, saves it to settings and a link file, then reconnects. The L entries switch
' the language file, record the choice and rerun this form's load handler. Most steps have their
' own Try with an empty Catch, so a failing step does not stop the next one.
Imports Riss.Devices
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.Data.SqlClient

Partial Public Class MDIParentmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' If no node is selected, reading SelectedNode.Name throws and the outer Catch swallows it, so
    ''' the double-click does nothing. A node name with no matching Case also has no effect.
    ''' </summary>
    Private Sub TreeView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles TreeView1.DoubleClick
        Try
            Select Case TreeView1.SelectedNode.Name
                Case "M1"
                    Try
                    Catch ex As Exception

                    End Try
                    Try
                    Catch ex As Exception

                    End Try
                    ' The active child is closed first, so the new form replaces it instead of
                    ' stacking beside it. With no child open, ActiveMdiChild is Nothing and the
                    ' call throws, but the empty Catch still lets the new form open below.
                    Try
                        ActiveMdiChild.Close()
                    Catch ex As Exception

                    End Try
                    ' Show is non-modal and returns at once, leaving the form running inside this
                    ' MDI window.
                    Try
                        Dim MyfrmXepLoai As New frm_realtime
                        MyfrmXepLoai.MdiParent = Me
                        MyfrmXepLoai.Show()
                    Catch ex As Exception

                    End Try
                ' M2 opens the same realtime form type as M1, with the same close-then-replace
                ' order.
                Case "M2"
                    Try
                    Catch ex As Exception

                    End Try
                    Try
                        ActiveMdiChild.Close()
                    Catch ex As Exception

                    End Try
                    Try
                        Dim MyfrmXepLoai As New frm_realtime
                        MyfrmXepLoai.MdiParent = Me
                        MyfrmXepLoai.Show()
                    Catch ex As Exception

                    End Try
                Case "M3"
                    Try
                    Catch ex As Exception

                    End Try
                    Try
                    Catch ex As Exception

                    End Try
                    Try
                        ActiveMdiChild.Close()
                    Catch ex As Exception

                    End Try
                    Try
                        ' M3 and C8 both open frm_employee as an MDI child.
                        Dim MyfrmXepLoai As New frm_employee
                        MyfrmXepLoai.MdiParent = Me
                        MyfrmXepLoai.Show()
                    Catch ex As Exception

                    End Try

                ' ShowDialog blocks until the dialog closes and leaves any open MDI child in
                ' place, unlike the MdiParent entries.
                Case "A1"
                    Try
                        Dim nonatt As New Gardezo_nonatt
                        nonatt.ShowDialog()
                    Catch ex As Exception

                    End Try
                Case "A2"
                    Try
                    Catch ex As Exception

                    End Try
                    Try
                    Catch ex As Exception

                    End Try
                    Try
                        ActiveMdiChild.Close()
                    Catch ex As Exception

                    End Try
                    Try
                        ' A2 hosts frm_Vocation as an MDI child, while C4 opens the same form type
                        ' modally.
                        Dim MyfrmXepLoai As New frm_Vocation
                        MyfrmXepLoai.MdiParent = Me
                        MyfrmXepLoai.Show()
                    Catch ex As Exception

                    End Try
                Case "B1"
                    Try
                        Dim Table As New Gardezo_Table
                        Table.ShowDialog()
                    Catch ex As Exception

                    End Try
                ' B1 and B2 open two different table forms, both as modal dialogs.
                Case "B2"
                    Try
                        Dim Table As New frm_Table
                        Table.ShowDialog()
                    Catch ex As Exception

                    End Try
                Case "B3"
                    Try
                    Catch ex As Exception

                    End Try
                    Try
                    Catch ex As Exception

                    End Try
                    Try
                        ActiveMdiChild.Close()
                    Catch ex As Exception

                    End Try
                    Try
                        Dim MyfrmXepLoai As New frm_employeeTable
                        MyfrmXepLoai.MdiParent = Me
                        MyfrmXepLoai.Show()
                    Catch ex As Exception

                    End Try
                Case "C1"
                    Try
                        Dim CN As New Gardezo_Company
                        CN.ShowDialog()
                    Catch ex As Exception

                    End Try

                Case "C2"
                    Try
                        ' C2, C7 and C8 follow the same close-then-replace order as the M entries.
                        ActiveMdiChild.Close()
                    Catch ex As Exception

                    End Try
                    Try
                        Dim MyfrmXepLoai As New Gardezo_EmployeetoDept
                        MyfrmXepLoai.MdiParent = Me
                        MyfrmXepLoai.Show()
                    Catch ex As Exception

                    End Try
                Case "C6"
                    Try
                        Dim MyfrmXepLoai As New Gardezo_Vacation
                        MyfrmXepLoai.ShowDialog()
                    Catch ex As Exception

                    End Try
                Case "C3"
                    Try
                        Dim Authen_card As New Gardezo_authen
                        Authen_card.ShowDialog()
                    Catch ex As Exception

                    End Try
                Case "C4"
                    Try
                        Dim Vocation As New frm_Vocation
                        Vocation.ShowDialog()
                    Catch ex As Exception

                    End Try
                Case "C7"
                    Try
                        ActiveMdiChild.Close()
                    Catch ex As Exception

                    End Try
                    Try
                        Dim holiday As New Gardezo_holidays
                        holiday.MdiParent = Me
                        holiday.Show()
                    Catch ex As Exception

                    End Try
                Case "C8"
                    Try
                        ActiveMdiChild.Close()
                    Catch ex As Exception

                    End Try
                    Try
                        Dim MyfrmXepLoai As New frm_employee
                        MyfrmXepLoai.MdiParent = Me
                        MyfrmXepLoai.Show()
                    Catch ex As Exception

                    End Try
                ' C9 builds or edits the stored connection string through the MSDASC data-link
                ' dialogs, then reconnects.
                Case "C9"
                    Try
                        Dim ConSQL As ADODB._Connection
                        ' blnNewLink marks a string created by PromptNew in this call. Because of
                        ' it, a confirmed edit that leaves the string unchanged is still saved
                        ' with SetDataPath.
                        Dim blnNewLink As Boolean = False
                        Dim data As New MSDASC.DataLinks
                        ' With no saved string, PromptNew builds one, and it is stored in settings
                        ' and the link file at once. If this throws, the error is shown and the
                        ' code still goes on to the edit step.
                        If My.Settings.DBConnect = String.Empty Then
                            Try
                                ConSQL = data.PromptNew
                                My.Settings.DBConnect = ConSQL.ConnectionString.ToString() 'Link den SQL
                                My.Settings.Save() 'Ghi lại se dung
                                blnNewLink = True
                                Try
                                    WriteLinkConDb(ConSQL.ConnectionString)
                                Catch ex As Exception
                                End Try
                            Catch ex As Exception
                                MessageBox.Show(ex.ToString)
                            End Try
                        Else
                            ' An ADODB connection object is created here only to carry the saved
                            ' string into PromptEdit.
                            ConSQL = New ConnectionClass
                            ConSQL.ConnectionString = My.Settings.DBConnect
                        End If
                        Try
                            ' The main window is hidden while the data-link dialog is open. The
                            ' Finally makes it visible again even if the dialog or a save throws.
                            Me.Visible = False
                            ' PromptEdit returns True only when the user confirms the dialog. On
                            ' cancel, no setting or link file is written.
                            If data.PromptEdit(ConSQL) Then
                                ' Settings are rewritten only when the edited string differs or a
                                ' new link was just created, but the link file below is written on
                                ' every confirmed edit.
                                If blnNewLink OrElse My.Settings.DBConnect <> ConSQL.ConnectionString Then
                                    My.Settings.DBConnect = ConSQL.ConnectionString
                                    ' A string that cannot be parsed throws and the catch below
                                    ' shows it.
                                    SetDataPath(ConSQL.ConnectionString)
                                    My.Settings.Save()
                                End If
                                Try
                                    WriteLinkConDb(ConSQL.ConnectionString)
                                Catch ex As Exception
                                End Try
                            End If
                        Catch ex As Exception
                            MessageBox.Show(ex.ToString)
                        Finally
                            Me.Visible = True
                        End Try
                        ' ConnectDBsql(DBConn) runs whether the dialog was confirmed or cancelled,
                        ' and whether or not the steps above failed.
                        ConnectDBsql(DBConn)
                    Catch ex As Exception

                    End Try
                Case "C10"
                    Try
                        Dim m As New Gardezo_method
                        m.ShowDialog()
                    Catch ex As Exception

                    End Try
                Case "R1"
                    Try
                        ' R1 opens the day report popup modally.
                        Dim frr As New pupup_reportofDay
                        frr.ShowDialog()
                    Catch ex As Exception

                    End Try

                Case "L1"
                    Try
                        ' Each language entry runs the same steps in order: store the .ini name in
                        ' settings and save, set FlagChangLanguage, record the choice in
                        ' Slanguage.dat, rerun MDIParentmain_Load, then delete Output.bin. The
                        ' settings are saved before the load handler runs again.
                        My.Settings.sLanguage = "LTH2011.ini"
                        My.Settings.Save()
                        FlagChangLanguage = True
                        Try
                            ' A failure writing Slanguage.dat is swallowed on its own, so the form
                            ' still reloads.
                            SaveTextToFile("Language=1", Application.StartupPath & "\Slanguage.dat", "")
                        Catch ex As Exception
                        End Try
                        ' The load handler is called directly with Nothing arguments, so it must
                        ' not depend on sender or e.
                        MDIParentmain_Load(Nothing, Nothing)
                    Catch ex As Exception
                    End Try
                    Try
                        ' Deleting Output.bin has its own Try, so it still runs if the language
                        ' switch above failed.
                        DeleteFile(Application.StartupPath & "\Output.bin")
                    Catch ex As Exception
                    End Try


                Case "L2"
                    Try
                        My.Settings.sLanguage = "LEN2011.ini"
                        My.Settings.Save()
                        FlagChangLanguage = True
                        Try
                            SaveTextToFile("Language=2", Application.StartupPath & "\Slanguage.dat", "")
                        Catch ex As Exception
                        End Try
                        MDIParentmain_Load(Nothing, Nothing)
                    Catch ex As Exception
                    End Try
                    Try
                        DeleteFile(Application.StartupPath & "\Output.bin")
                    Catch ex As Exception
                    End Try

                Case "L3"
                    Try
                        My.Settings.sLanguage = "LCht2011.ini"
                        My.Settings.Save()
                        FlagChangLanguage = True
                        Try
                            ' L3 writes Language=4 and L4 writes Language=3, so the numbers in
                            ' Slanguage.dat do not follow the node order.
                            SaveTextToFile("Language=4", Application.StartupPath & "\Slanguage.dat", "")
                        Catch ex As Exception
                        End Try
                        MDIParentmain_Load(Nothing, Nothing)
                    Catch ex As Exception
                    End Try
                    Try
                        DeleteFile(Application.StartupPath & "\Output.bin")
                    Catch ex As Exception
                    End Try

                Case "L4"
                    Try
                        My.Settings.sLanguage = "LChs2011.ini"
                        My.Settings.Save()
                        FlagChangLanguage = True
                        Try
                            SaveTextToFile("Language=3", Application.StartupPath & "\Slanguage.dat", "")
                        Catch ex As Exception
                        End Try
                        MDIParentmain_Load(Nothing, Nothing)
                    Catch ex As Exception
                    End Try
                    Try
                        DeleteFile(Application.StartupPath & "\Output.bin")
                    Catch ex As Exception
                    End Try


                Case "TZ1"
                    Try
                        ' The TZ entries open their door and door-group setting forms as modal
                        ' dialogs, leaving the MDI child untouched.
                        Dim MyfrmXepLoai As New gardezo_addpassingdoor
                        MyfrmXepLoai.ShowDialog()
                    Catch ex As Exception

                    End Try


                Case "TZ2"
                    Try
                        Dim MyfrmXepLoai As New gardezo_addpassingdoorgroup
                        MyfrmXepLoai.ShowDialog()
                    Catch ex As Exception

                    End Try
                Case "TZ3"
                    Try
                        Dim MyfrmXepLoai As New gardezo_addpassingdoorsettinguser
                        MyfrmXepLoai.ShowDialog()
                    Catch ex As Exception

                    End Try
            End Select
        Catch ex As Exception

        End Try
    End Sub
End Class

' Resets the attendance database behind the shared connection clsConn.DBConn by emptying its
' tables with unconditional DELETE statements. When the form loads, it labels the buttons from
' mdtext and at once offers a full wipe through Deletsoft. Each button then offers a narrower wipe
' of one group of tables. Every destructive path first needs Ok on an OkCancel prompt and runs its
' statements inside Try blocks that swallow errors, so the same completion message appears however
' many deletes succeeded. Nothing here opens the connection, so it is expected to be open already;
' otherwise every delete throws and is ignored.
Imports System.Data.OleDb
Public Class frm_Newsystem

    ''' <summary>
    ''' The two Try blocks are independent, so a failure while setting captions does not stop the
    ''' wipe prompt from appearing.
    ''' </summary>
    Private Sub frm_Newsystem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' If any caption assignment throws, the remaining buttons keep their designer text.
            btdeleteDept.Text = mdtext.m179
            btdeleteUser.Text = mdtext.m180
            btdeleteFinger.Text = mdtext.m181
            btdeleteAtt.Text = mdtext.m182
            btTimetable.Text = mdtext.m183
            btdeleteshiff.Text = mdtext.m184

        Catch ex As Exception
        End Try

        Try
            ' The full wipe is offered on every load of this form, before any button is pressed.
            ' Only Ok proceeds; Cancel leaves the data untouched and the form open for the
            ' single-group buttons.
            If MsgBox(mdtext.m198, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                Deletsoft()
                ' This message appears even when some deletes failed, because Deletsoft swallows
                ' every error.
                MsgBox(mdtext.txtOperationTH, MsgBoxStyle.OkOnly, Varmoduls.HeaderMsg)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Empties nine tables in a fixed order: USERINFO, ULogin, TEMPLATE, CHECKINOUT, SCHCLASS,
    ''' SHIFT, NUM_RUN, NUM_RUN_DEIL and USER_OF_RUN. DEPARTMENTS is not touched here; only
    ''' btdeleteDept_Click resets it. Each group sits in its own Try, so a failing group is skipped
    ''' and the next still runs.
    ''' </summary>
    Private Sub Deletsoft()
        Try
            Try
                Dim cmd As New OleDbCommand
                Dim chkStr As String = ""
                chkStr = "Delete From USERINFO"
                ' USERINFO and ULogin share one Try. If the USERINFO delete throws, the ULogin
                ' delete is skipped, but the later groups still run.
                cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                cmd.ExecuteNonQuery()
                ' The administrators who log in go with the employees they are.
                cmd = New OleDbCommand("Delete From ULogin", clsConn.DBConn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            Try
                Dim cmd As New OleDbCommand
                Dim chkStr As String = ""
                chkStr = "Delete From TEMPLATE"
                cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            Try
                Dim cmd As New OleDbCommand
                Dim chkStr As String = ""
                chkStr = "Delete From CHECKINOUT"
                cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            Try
                Dim cmd As New OleDbCommand
                Dim chkStr As String = ""
                chkStr = "Delete From SCHCLASS"
                cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            Try
                Dim cmd As New OleDbCommand
                Dim chkStr As String = ""
                chkStr = "Delete From SHIFT"
                cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            Try
                Dim cmd As New OleDbCommand
                Dim chkStr As String = ""
                ' NUM_RUN and NUM_RUN_DEIL are cleared only by this full wipe; none of the buttons
                ' below touches them.
                chkStr = "Delete From NUM_RUN"
                cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            Try
                Dim cmd As New OleDbCommand
                Dim chkStr As String = ""
                chkStr = "Delete From NUM_RUN_DEIL"
                cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            Try
                Dim cmd As New OleDbCommand
                Dim chkStr As String = ""
                chkStr = "Delete From USER_OF_RUN"
                cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
            End Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets departments to a single root row rather than leaving the table empty.
    ''' </summary>
    Private Sub btdeleteDept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdeleteDept.Click
        Try

            ' The prompt is fixed Thai text joined to HeaderMsg, unlike the mdtext captions. Only
            ' Ok continues.
            If MsgBox("ต้องการเริ่มระบบใหม่หรือไม่" & Varmoduls.HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                Try
                    Dim cmd As New OleDbCommand
                    Dim chkStr As String = ""
                    chkStr = "Delete From DEPARTMENTS"
                    cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try
                ' Runs whether or not the delete above succeeded, so the new row is added either
                ' way.
                Try
                    Dim cmd As New OleDbCommand
                    Dim chkStr As String = ""
                    ' The new row sets only DEPTNAME to 'Our Company' and SUBDEPTID to '0'; every
                    ' other column is left to the table's defaults.
                    chkStr = "INSERT INTO DEPARTMENTS(DEPTNAME,SUBDEPTID)Values("
                    chkStr &= "'Our Company' ,"
                    chkStr &= "'0' )"
                    cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                End Try

                ' Shown whether or not either statement succeeded.
                MsgBox(mdtext.txtOperationTH, MsgBoxStyle.OkOnly, Varmoduls.HeaderMsg)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the same tables as the first group in Deletsoft. As there, a failed USERINFO delete
    ''' also skips the ULogin delete.
    ''' </summary>
    Private Sub btdeleteUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdeleteUser.Click
        Try

            If MsgBox("ต้องการเริ่มระบบใหม่หรือไม่" & Varmoduls.HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                Try
                    Dim cmd As New OleDbCommand
                    Dim chkStr As String = ""
                    chkStr = "Delete From USERINFO"
                    cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                    cmd.ExecuteNonQuery()
                    cmd = New OleDbCommand("Delete From ULogin", clsConn.DBConn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try
                MsgBox(mdtext.txtOperationTH, MsgBoxStyle.OkOnly, Varmoduls.HeaderMsg)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears only TEMPLATE. USERINFO rows stay, so the users remain but lose their stored
    ''' templates.
    ''' </summary>
    Private Sub btdeleteFinger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdeleteFinger.Click
        Try

            If MsgBox("ต้องการเริ่มระบบใหม่หรือไม่" & Varmoduls.HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                Try
                    Dim cmd As New OleDbCommand
                    Dim chkStr As String = ""
                    chkStr = "Delete From TEMPLATE"
                    cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try
                MsgBox(mdtext.txtOperationTH, MsgBoxStyle.OkOnly, Varmoduls.HeaderMsg)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears only CHECKINOUT, leaving users, templates, shifts and timetables in place.
    ''' </summary>
    Private Sub btdeleteAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdeleteAtt.Click
        Try
            If MsgBox("ต้องการเริ่มระบบใหม่หรือไม่" & Varmoduls.HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                Try
                    Dim cmd As New OleDbCommand
                    Dim chkStr As String = ""
                    chkStr = "Delete From CHECKINOUT"
                    cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try
                MsgBox(mdtext.txtOperationTH, MsgBoxStyle.OkOnly, Varmoduls.HeaderMsg)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears SCHCLASS, SHIFT and USER_OF_RUN in the same order that Deletsoft uses for them.
    ''' </summary>
    Private Sub btTimetable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTimetable.Click
        Try

            If MsgBox("ต้องการเริ่มระบบใหม่หรือไม่" & Varmoduls.HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                ' Clearing timetables also clears SHIFT and USER_OF_RUN. SCHCLASS goes first, then
                ' shifts, then the user-to-run links.
                Try
                    Dim cmd As New OleDbCommand
                    Dim chkStr As String = ""
                    chkStr = "Delete From SCHCLASS"
                    cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try
                ' This runs even if the SCHCLASS delete failed.
                Try
                    Dim cmd As New OleDbCommand
                    Dim chkStr As String = ""
                    chkStr = "Delete From SHIFT"
                    cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try
                Try
                    Dim cmd As New OleDbCommand
                    Dim chkStr As String = ""
                    ' USER_OF_RUN is emptied both here and by btdeleteshiff_Click, so either
                    ' button drops every user-to-run link.
                    chkStr = "Delete From USER_OF_RUN"
                    cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try

                ' The message appears regardless of which of the three deletes succeeded.
                MsgBox(mdtext.txtOperationTH, MsgBoxStyle.OkOnly, Varmoduls.HeaderMsg)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btdeleteshiff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdeleteshiff.Click
        Try

            If MsgBox("ต้องการเริ่มระบบใหม่หรือไม่" & Varmoduls.HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                ' Clearing shifts also clears USER_OF_RUN but leaves SCHCLASS, so timetable rows
                ' survive this button.
                Try
                    Dim cmd As New OleDbCommand
                    Dim chkStr As String = ""
                    chkStr = "Delete From SHIFT"
                    cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try

                ' Runs even if the SHIFT delete above failed.
                Try
                    Dim cmd As New OleDbCommand
                    Dim chkStr As String = ""
                    chkStr = "Delete From USER_OF_RUN"
                    cmd = New OleDbCommand(chkStr, clsConn.DBConn)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try
                ' As in the other handlers, this message does not reflect whether the deletes
                ' succeeded.
                MsgBox(mdtext.txtOperationTH, MsgBoxStyle.OkOnly, Varmoduls.HeaderMsg)
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class

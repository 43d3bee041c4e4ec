Imports System.Data.OleDb
''' <summary>
''' Door time zones (ACTimeZones, numbers 0 to 31), each with a start and an end time a weekday.
''' Add and edit go through gardezo_addpassingdoorPopup. The door menu's gardezo_addpassingdoor is
''' this same screen.
''' </summary>
Public Class gardezo_TimeZone

    ''' <summary>
    ''' Each step has its own Try, so a failure while setting the captions does not stop the list
    ''' from loading, and a failed list does not stop the log entry; every such failure is dropped
    ''' without a message.
    ''' </summary>
    Private Sub gardezo_TimeZone_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = m12
            btadd.Text = m214
            btedit.Text = m215
            btdelete.Text = m216
        Catch ex As Exception
        End Try
        Try
            Call TimeZoneList()
        Catch ex As Exception
        End Try
        Try
            Call clsConn.InsertSystemLog(My.Settings.USerNameLogin, Me.Text, USerBagLogin)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One row a time zone: number, name, then "HH:mm-HH:mm" for Monday to Sunday.
    ''' </summary>
    Private Sub TimeZoneList()
        T1.Rows.Clear()
        ' Column names are built from these prefixes, e.g. "Mon" & "Start" gives MonStart; day d
        ' is shown in grid column d + 2, after the number and the name, so Monday is in column 2
        ' and Sunday in column 8.
        Dim days() As String = {"Mon", "Tues", "Wed", "Thurs", "Fri", "Sat", "Sun"}
        For Each row As DataRow In FunctionMain.GetData("SELECT * FROM ACTimeZones ORDER BY TimeZoneID").Rows
            Dim i As Integer = T1.Rows.Add()
            T1.Item(0, i).Value = row("TimeZoneID").ToString
            T1.Item(1, i).Value = row("Name").ToString
            For d As Integer = 0 To 6
                ' A day whose Start or End cannot be read as a date, such as a Null, leaves only
                ' that cell blank, and the other days of the row are still filled.
                Try
                    T1.Item(d + 2, i).Value = Format(CDate(row(days(d) & "Start")), "HH:mm") & "-" & Format(CDate(row(days(d) & "End")), "HH:mm")
                Catch ex As Exception
                End Try
            Next
        Next
    End Sub

    Private Sub btadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btadd.Click
        Try
            Dim f As New gardezo_addpassingdoorPopup
            ' A new zone is opened with number 0 and eventZone 0, while edit passes eventZone 1
            ' and the selected number.
            f.IDZone = 0
            f.eventZone = 0
            f.ShowDialog()
            ' The list is rebuilt once the dialog closes, whether or not anything was saved.
            Call TimeZoneList()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btedit.Click
        Try
            If T1.CurrentRow Is Nothing Then
                MsgBox(txtPleasSelect, MsgBoxStyle.OkOnly, HeaderMsg)
                Exit Sub
            End If
            Dim f As New gardezo_addpassingdoorPopup
            f.IDZone = T1.CurrentRow.Cells(0).Value
            f.eventZone = 1
            f.ShowDialog()
            Call TimeZoneList()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdelete.Click
        Try
            If T1.CurrentRow Is Nothing Then
                MsgBox(txtPleasSelect, MsgBoxStyle.OkOnly, HeaderMsg)
                Exit Sub
            End If
            If MsgBox(txtDeletNow, MsgBoxStyle.OkCancel, HeaderMsg) = MsgBoxResult.Ok Then
                ' The number shown in column 0 is turned back into an integer; if that conversion
                ' or the delete fails, the error text is shown to the user.
                Dim cmd As New OleDbCommand("DELETE FROM ACTimeZones WHERE TimeZoneID=?", clsConn.DBConn)
                cmd.Parameters.AddWithValue("@TimeZoneID", CInt(T1.CurrentRow.Cells(0).Value))
                cmd.ExecuteNonQuery()
                Call TimeZoneList()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub
End Class

' Windows form for keeping rows of the COMPANY table through OleDb on the shared connection
' DBConn. tview fills listAuthors with each company's COMNAMETH as the caption and its COMID as
' subitem 1. Clicking an item loads that row into the text boxes and logo box through
' DetailEmployee and leaves its COMID in txtCOMID. Adding and editing take two steps: btadd or
' btedit sets FagAction and unlocks the fields, and btaccept then runs an INSERT or UPDATE chosen
' by FagAction. Deleting uses the COMID in txtCOMID and is refused while DEPARTMENTS still has
' rows for it.
Imports System.Data.OleDb
Imports System.IO


Public Class Gardezo_Company
    ''' <summary>
    ''' Pending mode, "ADD" or "EDIT", set by btadd_Click or btedit_Click and read by btaccept_Click
    ''' to choose the SQL statement. btcancel_Click resets it to empty. A successful accept leaves
    ''' it unchanged, but by then the accept button is disabled again.
    ''' </summary>
    Dim FagAction As String = ""
    Dim stm As FileStream
    Dim r As StreamReader
    ''' <summary>
    ''' Full path of the logo file chosen in Button1_Click, or empty when no logo is pending. Only
    ''' txtClear and the start of Button1_Click clear it, so it stays set across list clicks until
    ''' one of those runs.
    ''' </summary>
    Dim Photopath As String = ""
    ''' <summary>
    ''' Captions are set from the shared message strings in their own Try, so a failure there does
    ''' not stop the second block. That block puts the buttons in browse state, loads the list and
    ''' locks the entry fields, so nothing can be typed until add or edit is pressed.
    ''' </summary>
    Private Sub Gardezo_Company_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            btadd.Text = m214
            btedit.Text = m215
            btdelete.Text = m216
            btaccept.Text = m217
            btcancel.Text = m218
            Button1.Text = m79
            Me.Text = m233
            GroupBox1.Text = m233
            Label2.Text = m233
            GroupBox3.Text = m234
            Label11.Text = m235
            Label10.Text = m236
            GroupBox2.Text = m395
            Label4.Text = m395
            Label5.Text = m175
            Label6.Text = m176
            Label9.Text = m171
            Label8.Text = m237
        Catch ex As Exception

        End Try
        Try
            EnableMenu()
            tview()
            listAuthors.View = View.LargeIcon
            DataEnableFlase()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds listAuthors from COMPANY. With an empty table the list is simply left cleared.
    ''' </summary>
    Private Sub tview()
        Try
            listAuthors.Items.Clear()
        Catch ex As Exception

        End Try
        Try
        Catch ex As Exception

        End Try

        Dim SQL As String = ""
        SQL = " SELECT COMNAMETH,COMID"
        SQL += " FROM COMPANY"
        ' The adapter's Fill opens DBConn if it is closed and returns it to the state it found it
        ' in, so no explicit open is needed here.
        Dim da As New OleDbDataAdapter(SQL, DBConn)
        Dim ds As New DataSet
        da.Fill(ds, "bd")
        If ds.Tables(0).Rows.Count <> 0 Then
            ' BeginUpdate and EndUpdate hold off repainting while the items are added one by one.
            listAuthors.BeginUpdate()

            listAuthors.SmallImageList = imagesLarge
            listAuthors.LargeImageList = imagesLarge
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim item As New ListViewItem(ds.Tables(0).Rows(i).Item("COMNAMETH").ToString)
                item.ImageIndex = 0
                ' The COMID goes into subitem 1. listAuthors_Click and btdelete_Click read the ID
                ' back from SubItems(1), so this order must stay.
                item.SubItems.Add(ds.Tables(0).Rows(i).Item("COMID").ToString)
                listAuthors.Items.Add(item)
            Next i
            listAuthors.Columns.Add("Company", 100, HorizontalAlignment.Center)
            listAuthors.Columns.Add("", 100, HorizontalAlignment.Center)
            listAuthors.EndUpdate()
        End If

    End Sub

    Private Sub btAddgroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            tview()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Browse state: add, edit and delete are available while accept and cancel are not. Because of
    ''' this, btaccept_Click can only be reached after btadd or btedit has set FagAction.
    ''' </summary>
    Private Sub EnableMenu()
        Try
            btadd.Enabled = True
            btedit.Enabled = True
            btdelete.Enabled = True
            btaccept.Enabled = False
            btcancel.Enabled = False
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' ADD and EDIT lock the menu into accept-or-cancel. Any other flag returns to the browse state
    ''' of EnableMenu, including "DELETE" and the empty string passed after a save.
    ''' </summary>
    Private Sub EDitEnable(ByVal Flag As String)
        Try
            Select Case Flag
                Case "ADD"
                    btadd.Enabled = False
                    btedit.Enabled = False
                    btdelete.Enabled = False
                    btaccept.Enabled = True
                    btcancel.Enabled = True
                Case "EDIT"
                    btadd.Enabled = False
                    btedit.Enabled = False
                    btdelete.Enabled = False
                    btaccept.Enabled = True
                    btcancel.Enabled = True
                Case "ACCEPT"
                    EnableMenu()
                Case "CANCEL"
                    EnableMenu()
                Case Else
                    EnableMenu()
            End Select
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Starts an insert. The fields are unlocked and emptied, and emptying them also clears
    ''' Photopath, so a new company gets a logo only if one is picked after this.
    ''' </summary>
    Private Sub btadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btadd.Click
        Try
            EDitEnable("ADD")
            FagAction = "ADD"
            DataEnableTrue()
            txtClear()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Starts an update of the company already loaded by listAuthors_Click. The fields keep their
    ''' loaded values for editing.
    ''' </summary>
    Private Sub btedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btedit.Click
        Try
            EDitEnable("EDIT")
            FagAction = "EDIT"
            DataEnableTrue()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Checks run in this order: the protected ID "OUR", then a user confirmation, then CheckDept.
    ''' The DELETE runs only when all three pass.
    ''' </summary>
    Private Sub btdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdelete.Click
        Try
            Dim i As Integer
            Dim MyID As String

            EDitEnable("DELETE")
            Try
                Try
                    ' Only the first selected index is used. With nothing selected MyID stays
                    ' Nothing, which VB compares as an empty string, so the test below then
                    ' depends only on txtCOMID.
                    For Each i In listAuthors.SelectedIndices
                        MyID = listAuthors.Items(i).SubItems(1).Text
                        Exit For
                    Next
                    ' A company whose COMID is "OUR" is never deleted here, whether it is selected
                    ' or loaded in txtCOMID. The warning m409 is shown instead.
                    If MyID = "OUR" Or txtCOMID.Text.Trim() = "OUR" Then
                        ' Exit Sub leaves the whole handler, so the list is not rebuilt in this
                        ' case.
                        MsgBox(m409, MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Catch ex As Exception
                End Try

                If MsgBox(mdtext.txtDeletNow & HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                    ' CheckDept and the DELETE both use txtCOMID, the ID loaded by the last list
                    ' click. That is not necessarily MyID from the current selection.
                    If CheckDept(txtCOMID.Text) = False Then
                        'Delete data fox
                        Try
                            ' A command, unlike an adapter fill, needs an open connection. DBConn
                            ' is therefore opened here if it is closed and closed again after the
                            ' statement.
                            If DBConn.State = ConnectionState.Closed Then
                                ConnectDBsql(DBConn)
                            End If
                            Dim com As OleDbCommand = New OleDbCommand()
                            Dim SQL1 As String = ""
                            SQL1 = "Delete From COMPANY Where COMID=?"
                            com = New OleDbCommand(SQL1, DBConn)
                            com.Parameters.AddWithValue("@COMID", txtCOMID.Text.Trim())
                            com.ExecuteNonQuery()
                            If DBConn.State = ConnectionState.Open Then
                                DBConn.Close()
                            End If
                        Catch ex As Exception

                        End Try
                    Else
                        '"ไม่สามารถลบบริษัทนี้ได้\nเนื่องจากมี ข้อมูล  แผนก อยู่ใน บริษัทแล้ว
                        MsgBox(m408, MsgBoxStyle.Exclamation)
                    End If
                End If
            Catch ex As Exception

            End Try
            ' This runs on every path except the protected-ID exit, so a cancelled or refused
            ' delete also refreshes the list.
            tview()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True when at least one DEPARTMENTS row carries the given COMID, and a True result
    ''' blocks the delete. A Nothing argument is sent as an empty string. If the query throws, the
    ''' Catch falls through to the end of the function, which then returns the Boolean default
    ''' False, and the delete goes ahead.
    ''' </summary>
    Private Function CheckDept(ByVal cmid As String) As Boolean
        Try
            Dim SQL As String = ""
            SQL = "Select DEPTID From DEPARTMENTS WHere COMID=?"
            Dim dpda As New OleDbDataAdapter(SQL, DBConn)
            dpda.SelectCommand.Parameters.AddWithValue("@COMID", If(cmid, ""))
            Dim rsdp As New DataSet
            dpda.Fill(rsdp, "Tdp")
            Dim dtdp As New TreeNode
            If rsdp.Tables(0).Rows.Count <> 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Abandons an add or edit: clears FagAction, returns the buttons to browse state and locks the
    ''' fields. The typed values stay in the boxes.
    ''' </summary>
    Private Sub btcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btcancel.Click
        Try
            EDitEnable("CANCEL")
            FagAction = ""
            DataEnableFlase()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Saves according to FagAction, and does nothing for any other value. An error inside either
    ''' case is swallowed by that case's Catch before EDitEnable("") runs. The buttons then stay in
    ''' accept-or-cancel state and the typed values remain for another try.
    ''' </summary>
    Private Sub btaccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btaccept.Click
        Try
            Select Case FagAction
                Case "ADD"
                    Dim Sqlstr As String = ""
                    Try
                        If DBConn.State = ConnectionState.Closed Then
                            ConnectDBsql(DBConn)
                        End If
                        ' GetPhoto is called only when a file is pending. Otherwise PhotoInPut is
                        ' Nothing and is never bound.
                        Dim PhotoInPut() As Byte = If(Photopath = "", Nothing, GetPhoto(Photopath))
                        Dim com As OleDbCommand
                        Sqlstr = "INSERT INTO COMPANY(COMID,COMNAMETH,COMNAMEEN,ADDRESSTH1,ADDRESSTH2,PROVICETH,ZIPCODETH,PHONE,FAX,CODENUMBER,CODETAX"
                        ' COMLOGO and its parameter are added only when a file was picked for this
                        ' save. Otherwise the column is left out, which on edit keeps the logo
                        ' already stored.
                        If Not Photopath = "" Then
                            Sqlstr &= ",COMLOGO"
                        End If
                        Sqlstr &= ")"
                        ' With a file picked, the statement has 12 columns and 12 placeholders,
                        ' ending in COMLOGO and @param12. Without one, both lists stop at 11, so
                        ' the two conditional additions must always be made together.
                        Sqlstr &= "  VALUES (@param1, @param2, @param3,@param4,@param5,@param6,@param7,@param8,@param9,@param10,@param11"
                        If Not Photopath = "" Then
                            Sqlstr &= ",@param12"
                        End If
                        Sqlstr &= ")"
                        com = New OleDbCommand(Sqlstr, DBConn)
                        ' OleDb binds parameters by position rather than by name, so the Add calls
                        ' must follow the column order above. The new COMID is whatever
                        ' GetRandomPasswordUsingGUID(5) returns.
                        com.Parameters.Add("@param1", SqlDbType.NVarChar).Value = GetRandomPasswordUsingGUID(5)
                        com.Parameters.Add("@param2", SqlDbType.NVarChar).Value = txtcomthai.Text
                        com.Parameters.Add("@param3", SqlDbType.NVarChar).Value = txtcomen.Text
                        com.Parameters.Add("@param4", SqlDbType.NVarChar).Value = txtaddress1.Text
                        com.Parameters.Add("@param5", SqlDbType.NVarChar).Value = txtaddress2.Text
                        com.Parameters.Add("@param6", SqlDbType.NVarChar).Value = txtprovice.Text
                        com.Parameters.Add("@param7", SqlDbType.NVarChar).Value = txtzipcode.Text
                        com.Parameters.Add("@param8", SqlDbType.NVarChar).Value = txtphone.Text
                        com.Parameters.Add("@param9", SqlDbType.NVarChar).Value = txtfax.Text
                        com.Parameters.Add("@param10", SqlDbType.NVarChar).Value = txtcodesocial.Text
                        com.Parameters.Add("@param11", SqlDbType.NVarChar).Value = txtcodetax.Text
                        If Not Photopath = "" Then
                            com.Parameters.Add("@param12", SqlDbType.Image).Value = PhotoInPut
                        End If
                        com.CommandType = CommandType.Text
                        com.ExecuteNonQuery()
                        If DBConn.State = ConnectionState.Open Then
                            DBConn.Close()
                        End If

                        MsgBox(mdtext.txtSaveok, MsgBoxStyle.OkOnly, HeaderMsg)
                        EDitEnable("")
                        ' The list is rebuilt only after a successful insert, because this sits
                        ' inside the Try.
                        tview()
                        txtClear()
                    Catch ex As Exception
                    End Try

                Case "EDIT"
                    Dim Sqlstr As String
                    Try
                        Dim PhotoInPut() As Byte
                        ' A failed photo read only leaves PhotoInPut as Nothing.
                        Try
                            PhotoInPut = GetPhoto(Photopath)
                        Catch ex As Exception
                        End Try
                        If DBConn.State = ConnectionState.Closed Then
                            ConnectDBsql(DBConn)
                        End If
                        Dim com As OleDbCommand
                        Sqlstr = ""
                        ' The key placeholder @param12 comes last in the text, after the optional
                        ' COMLOGO, and its parameter is also added last. Positional binding
                        ' therefore still lines up when the logo is left out: 11 values are bound,
                        ' the tenth being FAX and the eleventh the key.
                        Sqlstr = "Update COMPANY SET COMNAMETH=@param1,COMNAMEEN=@param2,ADDRESSTH1=@param3,ADDRESSTH2=@param4,PROVICETH=@param5,"
                        Sqlstr &= " ZIPCODETH=@param6,CODENUMBER=@param7,CODETAX=@param8,PHONE=@param9,FAX=@param10"
                        If Not Photopath = "" Then
                            Sqlstr &= ",COMLOGO=@param11"
                        End If
                        Sqlstr &= " where COMID=@param12"

                        com = New OleDbCommand(Sqlstr, DBConn)
                        com.Parameters.Add("@param1", SqlDbType.Text).Value = txtcomthai.Text
                        com.Parameters.Add("@param2", SqlDbType.Text).Value = txtcomen.Text
                        com.Parameters.Add("@param3", SqlDbType.Text).Value = txtaddress1.Text
                        com.Parameters.Add("@param4", SqlDbType.Text).Value = txtaddress2.Text
                        com.Parameters.Add("@param5", SqlDbType.Text).Value = txtprovice.Text
                        com.Parameters.Add("@param6", SqlDbType.Text).Value = txtzipcode.Text
                        com.Parameters.Add("@param7", SqlDbType.Text).Value = txtcodesocial.Text
                        com.Parameters.Add("@param8", SqlDbType.Text).Value = txtcodetax.Text
                        com.Parameters.Add("@param9", SqlDbType.Text).Value = txtphone.Text
                        com.Parameters.Add("@param10", SqlDbType.Text).Value = txtfax.Text
                        If Not Photopath = "" Then
                            com.Parameters.Add("@param11", SqlDbType.Image).Value = PhotoInPut
                        End If
                        ' The row updated is the one whose COMID equals txtCOMID, as loaded by
                        ' listAuthors_Click.
                        com.Parameters.Add("@param12", SqlDbType.Text).Value = txtCOMID.Text.ToString
                        com.CommandType = CommandType.Text
                        com.ExecuteNonQuery()
                        If DBConn.State = ConnectionState.Open Then
                            DBConn.Close()
                        End If

                        MsgBox(mdtext.txtSaveok, MsgBoxStyle.OkOnly, HeaderMsg)
                        EDitEnable("")
                        txtClear()
                    Catch ex As Exception

                    End Try
                    ' Unlike the insert case, the list is rebuilt even when the update fails.
                    Try
                        tview()
                    Catch ex As Exception

                    End Try
            End Select
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loads one COMPANY row by COMID into the text boxes and PictureBox1. The picture is cleared
    ''' first, but the text boxes are not. Each field is copied in its own Try, so a DBNull column,
    ''' which cannot convert to String, leaves that box with its previous text while the other
    ''' fields still load. When no row matches, everything except the picture stays as it was.
    ''' </summary>
    Private Sub DetailEmployee(ByVal IDCompany As String)
        Try
            PictureBox1.Image = Nothing
        Catch ex As Exception

        End Try
        Try
            Dim SQL As String = ""
            SQL = "Select COMID,COMNAMETH,COMNAMEEN,ADDRESSTH1,ADDRESSTH2,PROVICETH,ZIPCODETH,PHONE,FAX,CODENUMBER,CODETAX,COMLOGO From Company WHere COMID=?"
            Dim dpda As New OleDbDataAdapter(SQL, DBConn)
            dpda.SelectCommand.Parameters.AddWithValue("@COMID", If(IDCompany, ""))
            Dim rsdp As New DataSet
            dpda.Fill(rsdp, "Tdp")
            Dim dtdp As New TreeNode
            If rsdp.Tables(0).Rows.Count <> 0 Then
                Try
                    txtCOMID.Text = rsdp.Tables(0).Rows(0).Item("COMID")
                Catch ex As Exception

                End Try
                Try
                    txtcomthai.Text = rsdp.Tables(0).Rows(0).Item("COMNAMETH")
                Catch ex As Exception

                End Try
                Try
                    txtcomen.Text = rsdp.Tables(0).Rows(0).Item("COMNAMEEN")
                Catch ex As Exception

                End Try
                Try
                    txtaddress1.Text = rsdp.Tables(0).Rows(0).Item("ADDRESSTH1")
                Catch ex As Exception

                End Try
                Try
                    txtaddress2.Text = rsdp.Tables(0).Rows(0).Item("ADDRESSTH2")
                Catch ex As Exception

                End Try
                Try
                    txtprovice.Text = rsdp.Tables(0).Rows(0).Item("PROVICETH")
                Catch ex As Exception

                End Try
                Try
                    txtzipcode.Text = rsdp.Tables(0).Rows(0).Item("ZIPCODETH")
                Catch ex As Exception

                End Try
                Try
                    txtcodesocial.Text = rsdp.Tables(0).Rows(0).Item("CODENUMBER")
                Catch ex As Exception

                End Try
                Try
                    txtcodetax.Text = rsdp.Tables(0).Rows(0).Item("CODETAX")
                Catch ex As Exception

                End Try
                Try
                    txtphone.Text = rsdp.Tables(0).Rows(0).Item("PHONE")
                Catch ex As Exception

                End Try
                Try
                    txtfax.Text = rsdp.Tables(0).Rows(0).Item("FAX")
                Catch ex As Exception

                End Try
                Try
                    ' The COMLOGO bytes are wrapped in a MemoryStream and decoded as an image. A
                    ' DBNull or undecodable value fails the cast or the decode, and the box stays
                    ' empty from the clearing above.
                    Dim ms As New MemoryStream(CType(rsdp.Tables(0).Rows(0).Item("COMLOGO"), Byte()))
                    Dim returnImage As System.Drawing.Image = System.Drawing.Image.FromStream(ms)
                    PictureBox1.Image = returnImage
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub bttablework_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Empties the editable fields and the pending logo path. txtCOMID and PictureBox1 are left as
    ''' they are.
    ''' </summary>
    Private Sub txtClear()
        Try
            txtcomthai.Text = ""
            txtcomen.Text = ""
            txtaddress1.Text = ""
            txtaddress2.Text = ""
            txtprovice.Text = ""
            txtzipcode.Text = ""
            txtcodetax.Text = ""
            txtcodesocial.Text = ""
            txtphone.Text = ""
            txtfax.Text = ""
            Photopath = ""
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Unlocks the ten data boxes for typing. txtCOMID is not among them, so the key used by the
    ''' UPDATE and the DELETE cannot be typed over here.
    ''' </summary>
    Private Sub DataEnableTrue()
        Try
            txtcomthai.Enabled = True
            txtcomen.Enabled = True
            txtaddress1.Enabled = True
            txtaddress2.Enabled = True
            txtprovice.Enabled = True
            txtzipcode.Enabled = True
            txtcodetax.Enabled = True
            txtcodesocial.Enabled = True
            txtphone.Enabled = True
            txtfax.Enabled = True

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Reverse of DataEnableTrue: locks the same ten boxes for browse state.
    ''' </summary>
    Private Sub DataEnableFlase()
        Try
            txtcomthai.Enabled = False
            txtcomen.Enabled = False
            txtaddress1.Enabled = False
            txtaddress2.Enabled = False
            txtprovice.Enabled = False
            txtzipcode.Enabled = False
            txtcodetax.Enabled = False
            txtcodesocial.Enabled = False
            txtphone.Enabled = False
            txtfax.Enabled = False
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Picks a logo file. Photopath is cleared before the dialog opens, so cancelling leaves no
    ''' pending logo and the next save keeps the stored COMLOGO, even if PictureBox1 still shows an
    ''' earlier image. On OK the path is kept for btaccept_Click, which reads the file again through
    ''' GetPhoto at save time.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Photopath = ""
            dlgFile.Filter = "JPEG Images (*.jpg,*.jpeg)|*.jpg;*.jpeg|Gif Images (*.gif)|*.gif|Bitmaps (*.bmp)|*.bmp"
            dlgFile.InitialDirectory = Application.StartupPath
            Dim dr As DialogResult = dlgFile.ShowDialog()
            If dr = System.Windows.Forms.DialogResult.OK Then
                Photopath = dlgFile.FileName
                PictureBox1.Image = Image.FromFile(dlgFile.FileName)
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub fncOpen(ByVal obj As Object, ByVal ea As EventArgs)

        Try
            Dim OpenFile As New OpenFileDialog()

            OpenFile.Filter = "JPEG Images (*.jpg,*.jpeg)|*.jpg;*.jpeg|Gif Images (*.gif)|*.gif|Bitmaps (*.bmp)|*.bmp"
            OpenFile.FilterIndex = 1

            If OpenFile.ShowDialog() = DialogResult.OK Then
                If OpenFile.OpenFile() Is Nothing Then
                    Dim names As String = OpenFile.FileName

                    stm.Close()
                    PictureBox1.Image = Image.FromFile(names)
                End If

            End If
        Catch ex As Exception
            Console.WriteLine(ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Takes the first selected item's COMID from SubItems(1) and loads that company. It then
    ''' writes the ID to txtCOMID again, which is the key that btdelete_Click and the UPDATE use. A
    ''' click with nothing selected passes Nothing, which DetailEmployee sends to the query as an
    ''' empty string.
    ''' </summary>
    Private Sub listAuthors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listAuthors.Click
        Try
            Dim i As Integer
            Dim MYID As String
            For Each i In listAuthors.SelectedIndices
                MYID = listAuthors.Items(i).SubItems(1).Text
                Exit For
            Next
            Try
                DetailEmployee(MYID)
            Catch ex As Exception
            End Try
            txtCOMID.Text = MYID
        Catch ex As Exception

        End Try

    End Sub
End Class

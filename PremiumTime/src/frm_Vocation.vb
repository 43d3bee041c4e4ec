' A Windows form for browsing departments and employees and for managing their leave records in
' USER_SPEDAY, using the shared OleDb connection clsConn.DBConn. On load it reconnects if needed,
' fills TreeView1 with one top-level node per department whose Name is the DEPTID, sets the
' captions and loads DataGridView1. Selecting a department runs SearchEmployee, which fills
' DataGridView2 with that department's employees, Badgenumber first. Clicking an employee row
' copies that Badgenumber into IDUser and reloads the employee's leave records into DataGridView1
' through sAllTopGrid. btedit opens Gardezo_addVocation for IDUser, and btdelete deletes the
' USER_SPEDAY rows whose IDs are in column 0 of the selected DataGridView1 rows; both then reload
' the grid, so these column positions tie the methods together. Most steps sit in Try blocks with
' empty catches, so a failure leaves a blank or earlier display rather than raising an error.
#Region "Imports"

Imports System.Data.OleDb
Imports System.Globalization

#End Region

Public Class frm_Vocation
#Region "Variables"

    ''' <summary>
    ''' Badgenumber of the employee whose leave records are shown. It is set from column 0 of a
    ''' clicked DataGridView2 row, or to "allUser" or "" by the toolbar handlers. It is read by
    ''' sAllTopGrid, sAllTop and the dialogs opened here.
    ''' </summary>
    Dim IDUser As String 'ใช้สำหรับเก็บ รหัสพนักงาน
    ''' <summary>
    ''' Zkmodule instance whose CheckUserID is called only by DataGridView2_CellMouseClick.
    ''' </summary>
    Dim zdo As New Zkmodule 'เรียก ฟังค์ชั่น ใน Zkmodule
    ''' <summary>
    ''' Comma-separated list of USER_SPEDAY IDs built by btdelete_Click, with a comma after every
    ''' ID.
    ''' </summary>
    Dim ida As String
    ''' <summary>
    ''' Result of splitting ida on commas; the last element is always empty because of the trailing
    ''' comma.
    ''' </summary>
    Dim astrSplitItems() As String
    ''' <summary>
    ''' Set from column 0 of a clicked DataGridView1 row, which sAllTopGrid fills with the
    ''' USER_SPEDAY ID.
    ''' </summary>
    Dim Idspaday As String = "" 'รับค่าของ ID แต่ละ record ในตาราง USER_SPEDAY

#End Region

#Region "Method"

#Region "Event Form"

    ''' <summary>
    ''' Load Form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Create: 01-01-2013
    ''' Modify: 12-12-2013
    ''' </remarks>
    Private Sub frm_Vocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Pins the form to the top-left corner and docks it to fill its container.
        Try
            Me.Top = 0
            Me.Left = 0
            Me.Dock = DockStyle.Fill
        Catch ex As Exception

        End Try


        '**** ฟังค์ชั่น เช็คว่า connect database ****
        Try
            ' Reopens the shared connection only when it is closed. btdelete_Click repeats this
            ' check before each ExecuteNonQuery, which needs an open connection.
            If clsConn.DBConn.State = ConnectionState.Closed Then
                clsConn.ConnectDBsql(clsConn.DBConn)
            End If
        Catch ex As Exception

        End Try
        '*****************************************

        '*** ฟังค์ชั่น ดึงข้อมูลของเเผนก มาแสดงใน TreeView '***
        Try
            ' Departments must be in the tree before anything else can load, because selecting a
            ' node is what loads employees.
            Dp()
        Catch ex As Exception
        End Try
        '********************************


        Try
            ' Captions come from mdtext fields rather than literals.
            Me.Text = mdtext.m131
            btedit.Text = mdtext.m214
            btdelete.Text = mdtext.m216
            Label3.Text = mdtext.m222
        Catch ex As Exception

        End Try


        ' Sets header captions for DataGridView1 columns 1 to 5. Columns 0, 6 and 7 keep their
        ' designer headers; column 0 holds the record ID that btdelete_Click and
        ' DataGridView1_CellMouseClick read.
        With DataGridView1
            .Columns(1).HeaderText = mdtext.m153
            .Columns(2).HeaderText = mdtext.m152
            .Columns(3).HeaderText = mdtext.m75
            .Columns(4).HeaderText = mdtext.m111
            .Columns(5).HeaderText = mdtext.m112
        End With


        '*** ฟังค์ชั่น ดึงข้อมูลแสดงใน datagridview ***
        Try
            ' Errors from loading the leave records are swallowed so that Detailview still runs.
            sAllTopGrid()
        Catch ex As Exception

        End Try
        '*******************************************

        '*** ฟังค์ชั่น แสดง Header listview ###

        Try
            Detailview()
        Catch ex As Exception

        End Try
        '*********************************
    End Sub


    ''' <summary>
    ''' ฟังค์ชั่น Header listview
    ''' </summary>
    ''' <remarks>
    ''' Create: 01-01-2013
    ''' Modify: 12-12-2013
    ''' </remarks>
    Sub Detailview()
        ' Rebuilds ListView1's seven columns in the same order in which sAllTop passes values to
        ' Listview_vSetGridViewRealtime. The first five captions match DataGridView1 columns 1 to
        ' 5, followed by Time Start and Time Stop.
        ListView1.Items.Clear()
        Dim strCollect As String()
        Dim strItem As String
        strCollect = {mdtext.m153, mdtext.m152, mdtext.m75, mdtext.m111, mdtext.m112, "Time Start", "Time Stop"}
        With ListView1
            .Items.Clear()
            ' Clears the columns as well, so a repeated call does not add a second set of headers.
            .Columns.Clear()
            For Each strItem In strCollect
                ' Every column starts 80 pixels wide and centered; the lines after this override
                ' the first, second and fifth columns.
                .Columns.Add(strItem, 80, HorizontalAlignment.Center)
            Next
            .Columns(0).Width = 80
            .Columns(0).TextAlign = HorizontalAlignment.Left
            .Columns(1).Width = 80
            .Columns(1).TextAlign = HorizontalAlignment.Left
            .Columns(4).Width = 150
            .Columns(4).TextAlign = HorizontalAlignment.Left
        End With

    End Sub

    ''' <summary>
    ''' ฟังค์ชั่น Grid ข้อมูลพนักงาน
    ''' </summary>
    ''' <param name="DepT"></param>
    ''' <remarks>
    ''' Create: 01-01-2013
    ''' Modify: 12-12-2013
    ''' </remarks>
    Private Function TimeShowVocation(ByVal DepT As String) As String

        ' Binds the employees of department DepT (USERID, Name, DEPTNAME) directly as
        ' DataGridView2's DataSource, whereas SearchEmployee adds rows one by one. DepT goes into
        ' the SQL text as it is, so it must be a numeric DEPTID.
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim tsql As String

        Try

            tsql = ""
            tsql = " SELECT  USERINFO.USERID, USERINFO.Name, DEPARTMENTS.DEPTNAME"
            tsql += " FROM USERINFO INNER JOIN"
            tsql += " DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID"
            tsql += " Where USERINFO.DEFAULTDEPTID=" & DepT


            da = New OleDbDataAdapter(tsql, clsConn.DBConn)
            ds = New DataSet

            da.Fill(ds, "Tdp")
            ' On an empty result the DataSource is detached, but the same five headers are still
            ' set, with different widths.
            If ds.Tables(0).Rows.Count <> 0 Then

                DataGridView2.DataSource = ds.Tables(0)

                With DataGridView2
                    .Columns(0).HeaderText = mdtext.m223 'Ecode
                    .Columns(0).Width = 120
                    .Columns(1).HeaderText = mdtext.m160 'FullName
                    .Columns(1).Width = 350
                    .Columns(2).HeaderText = mdtext.m221 'Department
                    .Columns(2).Width = 150

                    .Columns(3).HeaderText = mdtext.m152
                    .Columns(3).Width = 800
                    .Columns(4).HeaderText = mdtext.m221 'Department
                    .Columns(4).Width = 100
                End With
            Else

                DataGridView2.DataSource = Nothing
                With DataGridView2
                    .Columns(0).HeaderText = mdtext.m223 'Ecode
                    .Columns(0).Width = 120
                    .Columns(1).HeaderText = mdtext.m160 'FullName
                    .Columns(1).Width = 350
                    .Columns(2).HeaderText = mdtext.m221 'Department
                    .Columns(2).Width = 800

                    .Columns(3).HeaderText = mdtext.m152
                    .Columns(3).Width = 100
                    .Columns(4).HeaderText = mdtext.m221 'Department
                    .Columns(4).Width = 100
                End With
            End If

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' ฟังค์ชั่น Check user in database adminTimeAttLite2010
    ''' </summary>
    ''' <param name="sDept"></param>
    ''' <remarks>
    ''' Create: 01-01-2013
    ''' Modify: 12-12-2013
    ''' </remarks>
    Private Function SearchEmployee(ByVal sDept As String) As Boolean


        Try
            ' Rows.Clear empties the unbound grid before it is refilled. Captions for columns 0 to
            ' 3 are reset each time a department is chosen.
            DataGridView2.Rows.Clear()

            DataGridView2.Columns(0).HeaderText = mdtext.m224

            DataGridView2.Columns(1).HeaderText = mdtext.m223

            DataGridView2.Columns(2).HeaderText = mdtext.m160
            DataGridView2.Columns(3).HeaderText = mdtext.m221

            DataGridView2.Refresh()
        Catch ex As Exception

        End Try

        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim tsql As String
        Try
            tsql = ""

            Try
            Catch ex As Exception
            End Try

            ' The joins bring in the department name and that department's company. Only
            ' Badgenumber, SSN, Name, DEPTNAME and HIREDDAY are copied into the grid.
            tsql = "  SELECT USERINFO.USERID,USERINFO.Badgenumber,USERINFO.SSN,USERINFO.Name,USERINFO.HIREDDAY, DEPARTMENTS.DEPTNAME, COMPANY.COMNAMETH"
            tsql += " FROM (USERINFO INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID) INNER JOIN COMPANY ON DEPARTMENTS.COMID = COMPANY.COMID"
            Dim sComID As String = Nothing
            ' A numeric sDept filters by department: "3" gives "Where USERINFO.DEFAULTDEPTID= 3
            ' ORDER BY int(Badgenumber)". Text that CInt cannot convert, such as "C01", throws,
            ' and the catch switches to a company filter with sDept as the parameter. A sComID
            ' that is not Nothing marks that branch.
            Try
                ' int(Badgenumber) makes the sort numeric, so badge 9 comes before 10 rather than
                ' after it as text would.
                tsql += " Where USERINFO.DEFAULTDEPTID= " & CInt(sDept) & " ORDER BY int(Badgenumber)"
            Catch ex As Exception
                tsql += " Where COMPANY.COMID= ? ORDER BY int(Badgenumber)"
                sComID = sDept
            End Try

            da = New OleDbDataAdapter(tsql, clsConn.DBConn)
            If sComID IsNot Nothing Then
                ' OleDb binds ? markers by position, so the @COMID name is only a label for this
                ' single parameter.
                da.SelectCommand.Parameters.AddWithValue("@COMID", sComID)
            End If
            ds = New DataSet

            da.Fill(ds, "Tdp")
            If ds.Tables(0).Rows.Count <> 0 Then

                ' The tree stays disabled while rows are added, so no other department starts loading.
                TreeView1.Enabled = False
                ' Each result row becomes one grid row, and its cells are always written to the
                ' index of the row just added.
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    DataGridView2.Rows.Add()

                    Try
                        ' Column 0 holds Badgenumber, which DataGridView2_CellMouseClick_2 later
                        ' copies into IDUser. Each cell has its own Try, so an unreadable value
                        ' leaves only that cell blank.
                        DataGridView2(0, DataGridView2.Rows.Count - 1).Value = ds.Tables(0).Rows(i)("Badgenumber").ToString
                    Catch ex As Exception

                    End Try


                    Try
                        DataGridView2(1, DataGridView2.Rows.Count - 1).Value = ds.Tables(0).Rows(i)("SSN").ToString
                    Catch ex As Exception

                    End Try

                    Try
                        DataGridView2(2, DataGridView2.Rows.Count - 1).Value = ds.Tables(0).Rows(i)("Name").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView2(3, DataGridView2.Rows.Count - 1).Value = ds.Tables(0).Rows(i)("DEPTNAME").ToString
                    Catch ex As Exception

                    End Try

                    Try
                        ' HIREDDAY is shown as day/month/four-digit year. A null date fails
                        ' Convert.ToDateTime and the cell stays empty.
                        DataGridView2(4, DataGridView2.Rows.Count - 1).Value = Format(Convert.ToDateTime(ds.Tables(0).Rows(i)("HIREDDAY")), "dd/MM/yyyy")
                    Catch ex As Exception

                    End Try

                    ' Lets the form handle pending messages between rows, so a long department
                    ' list repaints while it loads.
                    Application.DoEvents()
                Next
            Else

            End If
        Catch ex As Exception

        End Try
        ' Sits outside every Try, so the tree is enabled again even when the query or the fill
        ' fails.
        TreeView1.Enabled = True

    End Function


    ''' <summary>
    ''' ฟังค์ชั่น แสดงค่าใน datagridview1
    ''' </summary>
    ''' <remarks>
    ''' Create: 01-01-2013
    ''' Modify: 12-12-2013
    ''' </remarks>
    Private Sub sAllTopGrid()
        Dim oCultureInfo As New CultureInfo("en-US")


        '*** ลบ listview ออกก่อน ###
        Try
            ' ListView1 is emptied here too, although this method fills only DataGridView1.
            ListView1.Items.Clear()
        Catch ex As Exception

        End Try
        '*******************************

        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim tsql As String
        ' Gets one employee's leave records by joining USER_SPEDAY to USERINFO on Badgenumber and
        ' to LEAVECLASS on the report symbol to get the leave name. Rows whose symbol has no
        ' LEAVECLASS entry drop out of the inner join.
        tsql = " SELECT USER_SPEDAY.Badgenumber,USER_SPEDAY.ID, USER_SPEDAY.STARTSPECDAY, USER_SPEDAY.TStart, USER_SPEDAY.TStop,USER_SPEDAY.SPVALUE,USER_SPEDAY.SPCHECK, USER_SPEDAY.ENDSPECDAY, USER_SPEDAY.YUANYING, USER_SPEDAY.DATE, LEAVECLASS.LEAVENAME, LEAVECLASS.REPORTSYMBOL"
        tsql += " FROM (USER_SPEDAY INNER JOIN USERINFO ON USER_SPEDAY.Badgenumber = USERINFO.Badgenumber) INNER JOIN LEAVECLASS ON USER_SPEDAY.REPORTSYMBL = LEAVECLASS.REPORTSYMBOL"
        ' When IDUser is Nothing, Trim throws before any Try in this method and the caller's catch
        ' absorbs it, leaving DataGridView1 unchanged. Otherwise the surrounding spaces are
        ' dropped before the value is bound to the ? marker.
        Dim sBadgenumber As String = IDUser.Trim()
        ' Ascending STARTSPECDAY keeps each employee's leaves in date order.
        tsql += " Where USERINFO.Badgenumber=? ORDER BY USER_SPEDAY.STARTSPECDAY ASC"

        Try
        Catch ex As Exception

        End Try

        Try
            ' Clears the rows before the fill, so an employee with no records shows an empty grid
            ' rather than the previous employee's rows.
            DataGridView1.Rows.Clear()
        Catch ex As Exception

        End Try


        Try
            da = New OleDbDataAdapter(tsql, clsConn.DBConn)
            da.SelectCommand.Parameters.AddWithValue("@Badgenumber", sBadgenumber)
            ds = New DataSet

            da.Fill(ds, "Tdp")
            If ds.Tables(0).Rows.Count <> 0 Then

                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    DataGridView1.Rows.Add()

                    Try
                        ' Column 0 receives the USER_SPEDAY ID. btdelete_Click uses it in its
                        ' DELETE, and DataGridView1_CellMouseClick stores it in Idspaday.
                        DataGridView1(0, DataGridView1.Rows.Count - 1).Value = ds.Tables(0).Rows(i)("ID").ToString
                    Catch ex As Exception

                    End Try


                    Try
                        DataGridView1(1, DataGridView1.Rows.Count - 1).Value = ds.Tables(0).Rows(i)("REPORTSYMBOL").ToString
                    Catch ex As Exception

                    End Try

                    Try
                        DataGridView1(2, DataGridView1.Rows.Count - 1).Value = ds.Tables(0).Rows(i)("LEAVENAME").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1(3, DataGridView1.Rows.Count - 1).Value = ds.Tables(0).Rows(i)("YUANYING").ToString
                    Catch ex As Exception

                    End Try

                    Try
                        ' Dates go through ToString and Convert.ToDateTime under the current
                        ' culture and are then shown as dd/MM/yyyy. An empty or null value throws
                        ' and leaves the cell blank.
                        DataGridView1(4, DataGridView1.Rows.Count - 1).Value = Format(Convert.ToDateTime(ds.Tables(0).Rows(i)("STARTSPECDAY").ToString), "dd/MM/yyyy")
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1(5, DataGridView1.Rows.Count - 1).Value = Format(Convert.ToDateTime(ds.Tables(0).Rows(i)("ENDSPECDAY").ToString), "dd/MM/yyyy")
                    Catch ex As Exception

                    End Try

                    Try
                        ' Times are copied in their raw string form without reformatting.
                        DataGridView1(6, DataGridView1.Rows.Count - 1).Value = ds.Tables(0).Rows(i)("TStart").ToString
                    Catch ex As Exception

                    End Try

                    Try
                        DataGridView1(7, DataGridView1.Rows.Count - 1).Value = ds.Tables(0).Rows(i)("TStop").ToString
                    Catch ex As Exception

                    End Try

                Next

            Else
                ' The grid is filled through Rows.Add rather than bound, so the earlier Rows.Clear
                ' is what actually empties it in this case.
                DataGridView1.DataSource = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ฟังค์ชั่น แสดงค่าใน listview
    ''' </summary>
    ''' <remarks>
    ''' Create: 01-01-2013
    ''' Modify: 12-12-2013
    ''' </remarks>
    Private Sub sAllTop()

        '*** ลบ listview ออกก่อน ###
        Try
            ListView1.Items.Clear()
        Catch ex As Exception

        End Try
        '*******************************
        Dim tsql As String
        ' Uses the same query as sAllTopGrid but without ORDER BY, so rows come in whatever order
        ' the database returns them. Results go to ListView1, while DataGridView1 is cleared and
        ' not refilled.
        tsql = " SELECT USER_SPEDAY.Badgenumber,USER_SPEDAY.ID, USER_SPEDAY.STARTSPECDAY, USER_SPEDAY.TStart, USER_SPEDAY.TStop,USER_SPEDAY.SPVALUE,USER_SPEDAY.SPCHECK, USER_SPEDAY.ENDSPECDAY, USER_SPEDAY.YUANYING, USER_SPEDAY.DATE, LEAVECLASS.LEAVENAME, LEAVECLASS.REPORTSYMBOL"
        tsql += " FROM (USER_SPEDAY INNER JOIN USERINFO ON USER_SPEDAY.Badgenumber = USERINFO.Badgenumber) INNER JOIN LEAVECLASS ON USER_SPEDAY.REPORTSYMBL = LEAVECLASS.REPORTSYMBOL"
        Dim sBadgenumber As String = IDUser.Trim()
        tsql += " Where USERINFO.Badgenumber=?"


        Try
        Catch ex As Exception

        End Try

        Try
            DataGridView1.Rows.Clear()
        Catch ex As Exception

        End Try

        Dim da As OleDbDataAdapter
        Dim ds As DataSet

        Try
            da = New OleDbDataAdapter(tsql, clsConn.DBConn)
            da.SelectCommand.Parameters.AddWithValue("@Badgenumber", sBadgenumber)
            ds = New DataSet

            da.Fill(ds, "Tdp")
            If ds.Tables(0).Rows.Count <> 0 Then

                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    '*** เช็คที่ defult ของข้อมูลหรือยัง ###
                    Dim _starts As String
                    ' Per-row values start empty so that a failed read leaves a blank column.
                    ' _starts and _ends have no initial value and stay Nothing when their date
                    ' cannot be converted.
                    Dim _ends As String
                    Dim _rept As String = ""
                    Dim _leavename As String = ""
                    Dim _Day As String = ""
                    Dim _Dstart As String = ""
                    Dim _Dstop As String = ""
                    Dim _Tstart As String = ""
                    Dim _Tstop As String = ""

                    Try
                        _starts = Format(Convert.ToDateTime(ds.Tables(0).Rows(i)("STARTSPECDAY").ToString), "dd/MM/yyyy")
                    Catch ex As Exception

                    End Try
                    Try
                        _ends = Format(Convert.ToDateTime(ds.Tables(0).Rows(i)("ENDSPECDAY").ToString), "dd/MM/yyyy")
                    Catch ex As Exception

                    End Try

                    Try
                        _rept = ds.Tables(0).Rows(i)("REPORTSYMBOL").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        _leavename = ds.Tables(0).Rows(i)("LEAVENAME").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        _Day = ds.Tables(0).Rows(i)("YUANYING").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        _Dstart = _starts
                    Catch ex As Exception

                    End Try
                    Try
                        _Dstop = _ends
                    Catch ex As Exception

                    End Try

                    Try
                        ' Assigned without ToString, so a null TStart cannot convert to String and
                        ' the catch keeps "" instead.
                        _Tstart = ds.Tables(0).Rows(i)("TStart")
                    Catch ex As Exception

                    End Try
                    Try
                        _Tstop = ds.Tables(0).Rows(i)("TStop")
                    Catch ex As Exception

                    End Try

                    Try
                        ' The arguments follow Detailview's column order, and each record becomes
                        ' one ListView item.
                        Listview_vSetGridViewRealtime(_rept, _leavename, _Day, _Dstart, _Dstop, _Tstart, _Tstop, ListView1)
                    Catch ex As Exception
                    End Try

                Next

            Else
                DataGridView1.DataSource = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region
   

#Region "TreeView"

    ''' <summary>
    ''' ฟังค์ชั่นดึงค่าของแเผนก มาแสดงใน treeview
    ''' </summary>
    ''' <remarks>
    ''' Create: 01-01-2013
    ''' Modify: 12-12-2013
    ''' </remarks>
    Private Sub Dp()

        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim tsql As String


        '*** เคลียร์ แผนก ออกก่อน ###
        Try
            ' Clearing first lets Dp run again without duplicating departments.
            TreeView1.Nodes.Clear()
        Catch ex As Exception
        End Try
        '*****************************

        Try


            tsql = ""

            tsql = "Select * from DEPARTMENTS order by DEPTID asc"


            da = New OleDbDataAdapter(tsql, clsConn.DBConn)
            ds = New DataSet

            da.Fill(ds, "Tdp")

            Dim nodeA As New TreeNode

            If ds.Tables(0).Rows.Count <> 0 Then
                Try

                    For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                        ' Nodes.Add(key, text) stores DEPTID as the node's Name, which
                        ' TreeView1_AfterSelect passes to SearchEmployee; all nodes are top level.
                        ' A value CStr cannot convert, such as a null DEPTNAME, ends the loop
                        ' through the catch, and the remaining departments are not added.
                        TreeView1.Nodes.Add(CStr(ds.Tables(0).Rows(i)("DEPTID")), CStr(ds.Tables(0).Rows(i)("DEPTNAME")))
                    Next

                Catch ex As Exception

                End Try

            End If
            TreeView1.ExpandAll()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' ฟังค์ชั่น load ข้อมูลพนักงาน โดยเลือก แผนก
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Create: 01-01-2013
    ''' Modify: 12-12-2013
    ''' </remarks>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Try
            ' SelectedNode.Name is the DEPTID string from Dp, so SearchEmployee takes its numeric
            ' department branch. A Name that is not numeric would filter by COMID instead.
            SearchEmployee(TreeView1.SelectedNode.Name)
        Catch ex As Exception
        End Try

    End Sub

   
#End Region

#Region "RunNumber"

    ''' <summary>
    ''' ฟังค์ชั่นดึง ค่า 
    ''' </summary>
    ''' <param name="bn"></param>
    ''' <remarks>
    '''  Create: 01-01-2013
    ''' Modify: 12-12-2013
    ''' </remarks>
    Private Function CallUSEROFRUM(ByVal bn As String) As String


        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim tsql As String = ""

            ' Looks up the NUM_RUN name linked to a badge through USER_OF_RUN. When several rows
            ' match, only the first row's NAME is returned.
            tsql = " SELECT  NUM_RUN.NAME, USERINFO.Badgenumber"
            tsql += " FROM  NUM_RUN INNER JOIN"
            tsql += " USER_OF_RUN ON NUM_RUN.NUM_RUNID = USER_OF_RUN.NUM_OF_RUN_ID INNER JOIN"
            tsql += " USERINFO ON USER_OF_RUN.USERID = USERINFO.USERID"
            tsql += " Where USERINFO.Badgenumber= ?"


            da = New OleDbDataAdapter(tsql, clsConn.DBConn)
            ' If(bn, "") binds an empty string when bn is Nothing, so the query still runs and
            ' matches only badges equal to "".
            da.SelectCommand.Parameters.AddWithValue("@Badgenumber", If(bn, ""))
            ds = New DataSet

            da.Fill(ds, "Tdp")
            ' No match, or a NAME that cannot be read, gives "".
            If ds.Tables(0).Rows.Count <> 0 Then
                Try
                    CallUSEROFRUM = ds.Tables(0).Rows(0)("NAME").ToString
                Catch ex As Exception
                    CallUSEROFRUM = ""
                End Try
            Else

                CallUSEROFRUM = ""
            End If

            ' The result is held in the function-name variable. If the query throws, the catch
            ' ends the function without a Return and the caller gets Nothing.
            Return CallUSEROFRUM

        Catch ex As Exception

        End Try

    End Function
#End Region

#Region "Definition Method"


    ''' <summary>
    ''' In VB a Nothing string compares equal to "", so the prompt also appears when no employee has
    ''' been clicked yet. Otherwise the current IDUser, which may be "allUser", goes to
    ''' Gardezo_employeeOption shown modally.
    ''' </summary>
    Private Sub ToolbtSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If IDUser = "" Then
                MsgBox(mdtext.txtPleasSelect, MsgBoxStyle.OkOnly, Varmoduls.HeaderMsg)
            Else
                Dim frm As New Gardezo_employeeOption
                frm.vSallID = IDUser
                frm.ShowDialog()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Selects every DataGridView2 row and sets IDUser to the literal "allUser" rather than a
    ''' badge, so later readers of IDUser receive that word.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            DataGridView2.SelectAll()
            IDUser = "allUser"
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Reverses ToolStripButton4_Click by clearing the selection and resetting IDUser to "", which
    ''' makes ToolbtSearch_Click show its prompt.
    ''' </summary>
    Private Sub ToolbtDeleteLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            DataGridView2.ClearSelection()
            IDUser = ""
        Catch ex As Exception
        End Try

    End Sub
#End Region

#End Region

#Region "Event"

    ''' <summary>
    ''' ฟังค์ชั่น สำหรับ เก็บ id ของพนักงาน 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DataGridView2_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Try
            ' Stores what zdo.CheckUserID returns for the column 0 Badgenumber, instead of the raw
            ' cell value that DataGridView2_CellMouseClick_2 uses. A header click has RowIndex -1,
            ' throws and leaves IDUser unchanged.
            IDUser = zdo.CheckUserID(DataGridView2.Rows(e.RowIndex).Cells(0).Value.ToString)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' event บันทึกการลา
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btedit.Click


        Try

            ' ShowDialog blocks until Gardezo_addVocation closes, so the reload below runs only
            ' afterwards and shows the records as they stand then.
            Dim fif As New Gardezo_addVocation
            fif.sUSERID = IDUser.Trim
            fif.ShowDialog()

        Catch ex As Exception

        End Try

        'เรียกแสดงข้อมูลพนักงาน
        Try
            sAllTopGrid()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' events ยกเลิกการลา 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdelete.Click

        Try
            ' ida is rebuilt from scratch on each click. Selecting rows with IDs 12 and 15 gives
            ' "12,15,", which splits into "12", "15" and "".
            ida = ""
            For i As Integer = 0 To DataGridView1.SelectedRows.Count - 1
                ida = ida + DataGridView1.SelectedRows(i).Cells(0).Value & ","
            Next
        Catch ex As Exception

        End Try


        Try
            ' Nothing is deleted unless the user answers Ok. The prompt text is mdtext.txtDeletNow
            ' joined with Varmoduls.HeaderMsg, and the title is empty.
            If MsgBox(mdtext.txtDeletNow & Varmoduls.HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then

                astrSplitItems = Split(ida, ",")


                ' Each ID is deleted by its own command in its own Try, so one failure does not
                ' stop the rest, and no transaction groups them.
                For iRows As Integer = 0 To UBound(astrSplitItems)
                    '*** ลบข้อมูลพนักงานออกก่อน ###
                    Try
                        ' ExecuteNonQuery needs an open connection, unlike the adapter fills used
                        ' elsewhere, so the state is checked on every pass.
                        If clsConn.DBConn.State = ConnectionState.Closed Then clsConn.ConnectDBsql(clsConn.DBConn)
                        Dim com As New OleDbCommand
                        Dim ssql As String = ""

                        ' For an empty item, such as the one after the last comma, CInt throws
                        ' and the catch skips the delete for that pass.
                        ssql = "Delete From USER_SPEDAY  Where ID=" & CInt(astrSplitItems(iRows))
                        com = New OleDbCommand(ssql, clsConn.DBConn)
                        com.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try
                Next
            End If
        Catch ex As Exception

        End Try
        'เรียกแสดงข้อมูลพนักงาน
        Try
            ' The grid is reloaded whether or not anything was deleted.
            sAllTopGrid()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' event auto คลิกเลือก จะแสดงข้อมูลประวัติการลา
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DataGridView2_CellMouseClick_2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseClick

        Try
            ' Column 0 of DataGridView2 holds Badgenumber, so IDUser becomes that badge. A header
            ' click has RowIndex -1, throws and keeps the previous IDUser, and the grid reloads
            ' for that employee.
            IDUser = DataGridView2.Rows(e.RowIndex).Cells(0).Value
        Catch ex As Exception
        End Try

        'เรียกแสดงข้อมูลพนักงาน
        Try
            sAllTopGrid()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Icon toolstrip
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ToolStrip2_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip2.ItemClicked

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    '#########################################################################################
    '------------------------------------ ฟังก์ชั่นใช้ใน ListView

#Region "ListView "

#Region "sGrideViewItem Realtime +++++++++++++++++++++++++++++"
    ''' <summary>
    ''' Delegate with the same signature as Listview_vSetGridViewRealtime, so the call can be
    ''' re-posted to the UI thread.
    ''' </summary>
    Delegate Sub Listview_SetGridCallbackRealtime1(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal text6 As String, ByVal text7 As String, ByVal obj1 As ListView)
    Private Sub Listview_vSetGridViewRealtime(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal text6 As String, ByVal text7 As String, ByVal obj1 As ListView)
        ' When called from a thread other than the one that created obj1, Me.Invoke reruns this
        ' same method on the form's thread with the same arguments and waits. On that thread
        ' InvokeRequired is false, and the else branch adds the item.
        If obj1.InvokeRequired Then
            Dim d As New Listview_SetGridCallbackRealtime1(AddressOf Listview_vSetGridViewRealtime)
            Me.Invoke(d, New Object() {text1, text2, text3, text4, text5, text6, text7, obj1})
        Else

            Dim IT As ListViewItem
            ' text1 becomes the first column and text2 to text6 its sub-items, in the order of the
            ' headers that Detailview creates.
            IT = New ListViewItem(text1)

            IT.SubItems.Add(text2)
            IT.SubItems.Add(text3)
            IT.SubItems.Add(text4)
            IT.SubItems.Add(text5)
            IT.SubItems.Add(text6)

            obj1.Items.Add(IT)
            obj1.EndUpdate()
            obj1.Refresh()

        End If
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' cell select get id user
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DataGridView1_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        Try
            ' Idspaday takes the USER_SPEDAY ID from column 0. A header click (RowIndex -1) throws
            ' and keeps the previous value.
            Idspaday = DataGridView1.Rows(e.RowIndex).Cells(0).Value
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class

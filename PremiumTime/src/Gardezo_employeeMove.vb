' A form that moves employees into a department chosen from a tree. On load, DepartmenNode fills
' TreeView1 with a root node per company and a child node per department of that company. Before
' Button1 is clicked, the caller must pass a comma-separated list of badge numbers through
' sDeptvalue. Button1 then writes the selected department's ID into each badge's USERINFO row, and
' Button2 closes the form without saving.
Imports System.Data.sqlClient
Imports System.Data.OleDb

Public Class Gardezo_employeeMove
    Dim astrSplitItems() As String
    Dim sValue As String
    ''' <summary>
    ''' This write-only property is the only way to supply badges. For example, "101,102," splits
    ''' into three items, and the empty last item is skipped.
    ''' </summary>
    Public WriteOnly Property sDeptvalue() As String
        Set(ByVal value As String)
            sValue = value
        End Set
    End Property

    Private Sub Gardezo_employeeMove_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Tree errors are caught here, but DepartmenNode also shows its own message boxes.
            DepartmenNode()

        Catch ex As Exception
        End Try

        Try

            ' Captions are set after the tree is built. If this fails, the designer text stays.
            Me.Text = mdtext.m147
            Button1.Text = mdtext.m217
            Button2.Text = mdtext.m218
        Catch ex As Exception

        End Try

    End Sub
    Sub DepartmenNode()
        Try
            Dim sCoun As Integer = 0

            Dim sFt As New TreeNode
            Try
                Call Me.TreeView1.Nodes.Clear()
            Catch ex As Exception
            End Try

            Dim sSql As String = " SELECT  COMID, COMNAMETH"
            sSql += " FROM COMPANY"

            Dim odptp As New OleDbDataAdapter(sSql, clsConn.DBConn)
            Dim ds As New DataSet
            odptp.Fill(ds, "Tdp")
            Dim dupCn As New TreeNode
            Dim j As Integer
            If ds.Tables(0).Rows.Count <> 0 Then
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    ' Clearing the tree first keeps root index i matched to row i, so Nodes(i)
                    ' below reaches this company.
                    TreeView1.Nodes.Add(ds.Tables(0).Rows(i)("COMID").ToString, ds.Tables(0).Rows(i)("COMNAMETH").ToString)
                    Try

                        sSql = " SELECT     COMPANY.COMID, COMPANY.COMNAMETH, DEPARTMENTS.DEPTID, DEPARTMENTS.DEPTNAME, DEPARTMENTS.SUPDEPTID"
                        sSql += " FROM COMPANY INNER JOIN"
                        sSql += "   DEPARTMENTS ON COMPANY.COMID = DEPARTMENTS.COMID"
                        sSql &= "  WHERE  DEPARTMENTS.COMID = ?"

                        Dim odpt As New OleDbDataAdapter(sSql, clsConn.DBConn)
                        ' OleDb parameters bind by position, so the "?" name does nothing here.
                        odpt.SelectCommand.Parameters.AddWithValue("?", ds.Tables(0).Rows(i)("COMID").ToString)
                        Dim ds2 As New DataSet
                        odpt.Fill(ds2, "Tdp")
                        If ds2.Tables(0).Rows.Count <> 0 Then
                            For j = 0 To ds2.Tables(0).Rows.Count - 1

                                ' The node Name is the DEPTID. Button1 writes this value to
                                ' USERINFO.
                                TreeView1.Nodes(i).Nodes.Add(ds2.Tables(0).Rows(j)("DEPTID").ToString, ds2.Tables(0).Rows(j)("DEPTNAME").ToString)
                            Next
                        End If
                    Catch ex As Exception
                        ' A failure here affects only the current company, and the loop goes on to
                        ' the next one.
                        MsgBox(ex.Message, MsgBoxStyle.Critical, Varmoduls.HeaderMsg)
                    End Try
                Next
                Me.TreeView1.ExpandAll()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Varmoduls.HeaderMsg)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Level 0 nodes are companies. Only level 1 nodes carry a DEPTID in their Name.
            If Me.TreeView1.SelectedNode Is Nothing OrElse Me.TreeView1.SelectedNode.Level = 0 Then
                MsgBox("Please select a department.", MsgBoxStyle.Exclamation, Varmoduls.HeaderMsg)
                Exit Sub
            End If
            Dim sErr As String = ""
            astrSplitItems = Split(sValue, ",")
            For i As Integer = 0 To UBound(astrSplitItems)
                If astrSplitItems(i) <> "" Then
                    ' Each badge updates in its own Try, so one failing row does not stop the rest;
                    ' any failure is reported instead of the success message.
                    Try
                        Dim cmd As New OleDbCommand
                        Dim strCmd As String = ""

                        strCmd = "Update  USERINFO SET"
                        strCmd &= " DEFAULTDEPTID= ? "
                        strCmd &= " Where Badgenumber= ?"
                        cmd = New OleDbCommand(strCmd, clsConn.DBConn)
                        ' Parameter order must follow the placeholders: department first, badge
                        ' second.
                        cmd.Parameters.AddWithValue("?", Me.TreeView1.SelectedNode.Name)
                        cmd.Parameters.AddWithValue("?", astrSplitItems(i))
                        cmd.ExecuteNonQuery()

                    Catch ex As Exception
                        ' Only the last error message is kept if several rows fail.
                        sErr = ex.Message
                    End Try
                End If


            Next
            ' The form closes only when every update succeeded. On any failure it stays open so
            ' the user can try again.
            If sErr <> "" Then
                MsgBox(sErr, MsgBoxStyle.Critical, Varmoduls.HeaderMsg)
            Else
                MsgBox(mdtext.txtSaveok, MsgBoxStyle.OkOnly, Varmoduls.HeaderMsg)
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function CheckDept() As Boolean
        Try

        Catch ex As Exception
        End Try
    End Function
''' <summary>
''' Returns the trimmed second comma-separated field, so "12, Sales" gives "Sales". With fewer than
''' two fields, the error is swallowed and the function returns Nothing.
''' </summary>
Function Movesnipet(ByVal ParamIn As String) As String

        Dim objs
        Try
            objs = ParamIn.Split(",")
            Return Trim(objs(1))
        Catch ex As Exception

        End Try

    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class

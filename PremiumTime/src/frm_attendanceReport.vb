Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Globalization
Imports System
Imports System.Collections.Generic

Public Class frm_attendanceReport
    Public Shared Comm As String '* Codigos de empleados
    Public Shared DayStart As String '* Fecha de inicio.
    Public Shared DayEnd As String '* Fecha de fin.
    Dim enUS As New CultureInfo("en-US") '* Formato

    '* Evento de carga inicial.

    Private Sub frm_attendanceReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '* 1. OBTENER DATA DE BD.

        Dim I As Integer = 0 '* Variable de control.
        clsConn.ConnectDBsql(clsConn.DBConn)
        Dim oReport As crt_attendanceReport '* Instancia de la clase del reporte en Crystal.
        Dim oDataAdapter As OleDbDataAdapter '* Adaptador para llenar el dataset con cada uno de los query necesarios.
        Dim oDataAdapterChk As OleDbDataAdapter '* Adaptador para llenar el dataset con cada uno de las marcaciones.
        Dim oDataAdapterScs As OleDbDataAdapter '* Adaptador para llenar el dataset con cada uno de las vacaciones.
        Dim oDatasetX As New DataSet '* Dataset temporal para adaptador principal.
        Dim oDatasetRep As DataSet '* Dataset que almacenará la data a exportar en el reporte.
        Dim dtTemp As New DataTable '* Tabla donde se almacena la data a mostrar en el reporte.
        Dim dtMarc As New DataTable '* Tabla temporal para almacenar temporalmente la marcacion.
        Dim dInicio As Integer '* Variable de control.
        Dim NodoAuxD As New TreeNode
        Dim dStart As DateTime = DateTime.ParseExact(DayStart, "MM/dd/yyyy", enUS)
        Dim dEnd As DateTime = DateTime.ParseExact(DayEnd, "MM/dd/yyyy", enUS)
        Dim oCmdUser As New OleDbCommand()
        Dim SQL As String = "SELECT USERID,Name,HIREDDAY,DEPTNAME,Badgenumber,Gender"
        SQL = SQL & " FROM USERINFO INNER JOIN DEPARTMENTS ON DEPARTMENTS.DEPTID = USERINFO.DEFAULTDEPTID WHERE Badgenumber in (" & AddCodeParameters(oCmdUser) & ")"

        '* 1.1. Llenado de dataset con la info de los empleados.

        clsConn.ConnectDBsql(clsConn.DBConn)
        oCmdUser.CommandText = SQL
        oCmdUser.Connection = clsConn.DBConn
        oDataAdapter = New OleDbDataAdapter(oCmdUser)
        oDatasetRep = New DataSet
        oDataAdapter.Fill(oDatasetRep, "USERINFO")
        Dim asRange As String = ""

        '* 1.2. Llenado del dataset con la info de las marcaciones.

        Dim oCmdChk As New OleDbCommand()
        ' OLE DB binds "?" markers by position, not name, so the two dates must be added before
        ' the code parameters to match the order of markers in the SQL.
        oCmdChk.Parameters.Add("@start", OleDbType.Date).Value = dStart
        oCmdChk.Parameters.Add("@end", OleDbType.Date).Value = dEnd.AddHours(23).AddMinutes(59).AddSeconds(59)
        SQL = "SELECT * FROM CHECKINOUT WHERE CHECKTIME BETWEEN ? AND ? AND Badgenumber in (" & AddCodeParameters(oCmdChk) & ")"
        oCmdChk.CommandText = SQL
        oCmdChk.Connection = clsConn.DBConn
        oDataAdapterChk = New OleDbDataAdapter(oCmdChk)
        oDataAdapterChk.Fill(oDatasetRep, "CHECKINOUT")

        '* 1.3. Llenado del dataset con las vacaciones de cada uno de los empleados.

        Dim oCmdScs As New OleDbCommand()
        ' The two dates are added in the order of the two markers, ahead of the employee codes.
        oCmdScs.Parameters.Add("@start1", OleDbType.Date).Value = dStart
        oCmdScs.Parameters.Add("@end1", OleDbType.Date).Value = dEnd
        ' A leave record is kept when any part of it overlaps the range.
        SQL = "SELECT * FROM USER_SPEDAY WHERE (ENDSPECDAY >= ? AND STARTSPECDAY <= ?) AND Badgenumber in (" & AddCodeParameters(oCmdScs) & ")"
        oCmdScs.CommandText = SQL
        oCmdScs.Connection = clsConn.DBConn
        oDataAdapterScs = New OleDbDataAdapter(oCmdScs)
        oDataAdapterScs.Fill(oDatasetRep, "USER_SPEDAY")

        '* 1.4. Formatear la tabla que contendrá la info a mostrar en el reporte.

        Dim dtRange As DateTime

        dtTemp = New DataTable
        dInicio = 0
        ' This builds a comma list of every day from DayStart through DayEnd. A start on the 30th
        ' and an end on the 2nd of the next month gives four entries.
        While asRange.IndexOf(DayEnd) = -1
            If Not String.IsNullOrEmpty(asRange) Then
                asRange = asRange & ","
            End If
            dtRange = DateTime.ParseExact(DayStart, "MM/dd/yyyy", enUS)
            asRange = asRange & dtRange.AddDays(dInicio).ToString("MM/dd/yyyy", enUS)
            dInicio += 1
        End While

        dtTemp.Columns.Add("USERID", Type.GetType("System.String"))
        dtTemp.Columns.Add("Name", Type.GetType("System.String"))
        dtTemp.Columns.Add("HIREDDAY", Type.GetType("System.DateTime"))
        dtTemp.Columns.Add("DEPTNAME", Type.GetType("System.String"))
        dtTemp.Columns.Add("Sex", Type.GetType("System.String"))
        dtTemp.Columns.Add("WD", Type.GetType("System.String"))
        dtTemp.Columns.Add("LE", Type.GetType("System.String"))
        dtTemp.Columns.Add("LI", Type.GetType("System.String"))
        ' Day columns are keyed by day of month, so two days in the range with the same day number
        ' share one cell.
        For inn As Integer = 1 To 31
            dtTemp.Columns.Add(String.Format("Day{0:00}", inn), Type.GetType("System.String"))
        Next

        '* 1.4.1 Recorrer las filas de la tabla USERINFO para añadir la data a la tabla dtTemp.

        Dim dtRow As DataRow
        Dim dtDiferencia As Integer
        Dim WD, LE, LI As Integer

        For Each row As DataRow In oDatasetRep.Tables.Item("USERINFO").Rows
            LE = 0
            WD = 0
            LI = 0
            dtRow = dtTemp.NewRow
            dtRow("USERID") = row("Badgenumber")
            dtRow("Name") = row("Name")
            dtRow("HIREDDAY") = row("HIREDDAY")
            dtRow("DEPTNAME") = row("DEPTNAME")
            dtRow("DEPTNAME") = row("DEPTNAME")
            ' Appending "" turns DBNull into an empty string, so a missing gender also becomes
            ' "0x".
            If String.IsNullOrEmpty(row("Gender") & "") Then
                dtRow("Sex") = "0x"
            Else
                dtRow("Sex") = row("Gender")
            End If

            dtDiferencia = DateTime.ParseExact(DayEnd, "MM/dd/yyyy", enUS).DayOfYear - DateTime.ParseExact(DayEnd, "MM/dd/yyyy", enUS).DayOfYear

            For Each sDia As String In asRange.Split(",")
                ' The day's window runs from 00:00:00 up to the next midnight, and the date
                ' literals use the en-US form that DataTable.Select expects between # signs.
                Dim dtFiltrado() As DataRow = oDatasetRep.Tables.Item("CHECKINOUT").Select(" CHECKTIME >= #" & DateTime.ParseExact(sDia, "MM/dd/yyyy", enUS).ToString("MM/dd/yyyy HH:mm:ss", enUS) & "# AND CHECKTIME < #" & DateTime.ParseExact(sDia, "MM/dd/yyyy", enUS).AddDays(1).ToString("MM/dd/yyyy HH:mm:ss", enUS) & "# AND Badgenumber = '" & row("Badgenumber") & "' ")
                Dim dtFiltrado2() As DataRow = oDatasetRep.Tables.Item("USER_SPEDAY").Select(String.Format(" (STARTSPECDAY < #{1}# AND ENDSPECDAY >= #{0}#) AND Badgenumber = '" & row("Badgenumber") & "' ", DateTime.ParseExact(sDia, "MM/dd/yyyy", enUS).ToString("MM/dd/yyyy HH:mm:ss", enUS), DateTime.ParseExact(sDia, "MM/dd/yyyy", enUS).AddDays(1).ToString("MM/dd/yyyy HH:mm:ss", enUS)))
                If Not dtFiltrado Is Nothing Then
                    If dtFiltrado.Length > 0 Then
                        dtRow("Day" & DateTime.ParseExact(sDia, "MM/dd/yyyy", enUS).ToString("dd", enUS)) = "1"
                        WD += 1
                    End If
                End If
                ' This runs after the punch check, so a leave symbol overwrites the "1", while WD
                ' and LE both still count that day. Only the first matching leave record's
                ' REPORTSYMBL is used.
                If Not dtFiltrado2 Is Nothing Then
                    If dtFiltrado2.Length > 0 Then
                        dtRow("Day" & DateTime.ParseExact(sDia, "MM/dd/yyyy", enUS).ToString("dd", enUS)) = dtFiltrado2(0)("REPORTSYMBL") + ""
                        LE += 1
                    End If
                End If
                ' "0x" marks a day with neither a punch nor a leave. A leave with an empty
                ' REPORTSYMBL also ends up here and counts in both LE and LI.
                If String.IsNullOrEmpty(dtRow("Day" & DateTime.ParseExact(sDia, "MM/dd/yyyy", enUS).ToString("dd", enUS)) + "") Then
                    dtRow("Day" & DateTime.ParseExact(sDia, "MM/dd/yyyy", enUS).ToString("dd", enUS)) = "0x"
                    LI += 1
                End If
            Next
            dtRow("WD") = WD
            dtRow("LE") = LE
            dtRow("LI") = LI
            dtTemp.Rows.Add(dtRow)
        Next

        dgv.DataSource = dtTemp

        '* 2. CONFIG CRYSTAL REPORTS

        clsConn.DBConn.Close()
        oReport = New crt_attendanceReport
        oReport.SetDataSource(dtTemp)

        dInicio = 1
        ' Day_01 onward receive the day numbers in range order. For example, a 28-day range fills
        ' Day_01 to Day_28.
        For Each sDia As String In asRange.Split(",")
            oReport.SetParameterValue(String.Format("Day_{0:00}", dInicio), DateTime.ParseExact(sDia, "MM/dd/yyyy", enUS).ToString("dd", enUS))
            dInicio += 1
        Next

        ' The next three slots become the WD, LE and LI headers and the rest are set to "0x", so
        ' every parameter up to Day_34 gets a value. With 28 days, Day_29 to Day_31 hold the
        ' headers and Day_32 to Day_34 hold "0x".
        For iDia As Integer = dInicio To 34
            If iDia = dInicio Then
                oReport.SetParameterValue(String.Format("Day_{0:00}", iDia), "WD")
            ElseIf iDia = dInicio + 1 Then
                oReport.SetParameterValue(String.Format("Day_{0:00}", iDia), "LE")
            ElseIf iDia = dInicio + 2 Then
                oReport.SetParameterValue(String.Format("Day_{0:00}", iDia), "LI")
            Else
                oReport.SetParameterValue(String.Format("Day_{0:00}", iDia), "0x")
            End If
        Next
        CrystalReportViewer1.ReportSource = oReport
    End Sub

    '* Agrega un parametro por cada codigo de empleado y devuelve los marcadores.

    Private Shared Function AddCodeParameters(ByVal oCmd As OleDbCommand) As String
        ' Each entry of Comm becomes one positional parameter with surrounding quotes and spaces
        ' removed, and blank entries are skipped. For example, "'A1', B2,," yields the values A1
        ' and B2 and returns "?,?".
        Dim marks As New List(Of String)
        For Each code As String In (Comm & "").Split(","c)
            Dim value As String = code.Trim().Trim("'"c).Trim()
            If value.Length > 0 Then
                oCmd.Parameters.AddWithValue("@code" & marks.Count, value)
                marks.Add("?")
            End If
        Next
        Return String.Join(",", marks)
    End Function

End Class

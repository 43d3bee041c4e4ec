Option Strict Off
Option Explicit On

Partial Public Class DataSetRPT
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EmployeeallRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TITLE() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.TITLEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TITLE' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.TITLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAGER() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.PAGERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAGER' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.PAGERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BIRTHDAY() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.BIRTHDAYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BIRTHDAY' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.BIRTHDAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HIREDDAY() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.HIREDDAYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HIREDDAY' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.HIREDDAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property street() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.streetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'street' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.streetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CITY' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STATE' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZIP' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OPHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.OPHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OPHONE' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.OPHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FPHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.FPHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPHONE' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.FPHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PHOTO() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.PHOTOColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PHOTO' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.PHOTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CardNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.CardNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CardNo' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.CardNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DEPTID() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.DEPTIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEPTID' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.DEPTIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DEPTNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.DEPTNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEPTNAME' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.DEPTNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COMID() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.COMIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMID' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.COMIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COMNAMETH() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.COMNAMETHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMNAMETH' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.COMNAMETHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ADDRESSTH1() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.ADDRESSTH1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ADDRESSTH1' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.ADDRESSTH1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ADDRESSTH2() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.ADDRESSTH2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ADDRESSTH2' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.ADDRESSTH2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROVICETH() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.PROVICETHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROVICETH' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.PROVICETHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZIPCODETH() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.ZIPCODETHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZIPCODETH' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.ZIPCODETHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PHONE' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FAX() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.FAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FAX' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.FAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CODENUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.CODENUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CODENUMBER' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.CODENUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CODETAX() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.CODETAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CODETAX' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.CODETAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CODESOCIAL() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.CODESOCIALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CODESOCIAL' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.CODESOCIALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CODEBANK() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.CODEBANKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CODEBANK' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.CODEBANKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COMLOGO() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.COMLOGOColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMLOGO' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.COMLOGOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUSERIDNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.USERIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUSERIDNull()
            Me(Me.tableEmployeeall.USERIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBadgenumberNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.BadgenumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBadgenumberNull()
            Me(Me.tableEmployeeall.BadgenumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSSNNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.SSNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSSNNull()
            Me(Me.tableEmployeeall.SSNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableEmployeeall.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGenderNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.GenderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGenderNull()
            Me(Me.tableEmployeeall.GenderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTITLENull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.TITLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTITLENull()
            Me(Me.tableEmployeeall.TITLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAGERNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.PAGERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAGERNull()
            Me(Me.tableEmployeeall.PAGERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBIRTHDAYNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.BIRTHDAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBIRTHDAYNull()
            Me(Me.tableEmployeeall.BIRTHDAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHIREDDAYNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.HIREDDAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHIREDDAYNull()
            Me(Me.tableEmployeeall.HIREDDAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsstreetNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.streetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetstreetNull()
            Me(Me.tableEmployeeall.streetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCITYNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.CITYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCITYNull()
            Me(Me.tableEmployeeall.CITYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTATENull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.STATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTATENull()
            Me(Me.tableEmployeeall.STATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZIPNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.ZIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZIPNull()
            Me(Me.tableEmployeeall.ZIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOPHONENull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.OPHONEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOPHONENull()
            Me(Me.tableEmployeeall.OPHONEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFPHONENull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.FPHONEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFPHONENull()
            Me(Me.tableEmployeeall.FPHONEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPHOTONull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.PHOTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPHOTONull()
            Me(Me.tableEmployeeall.PHOTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCardNoNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.CardNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCardNoNull()
            Me(Me.tableEmployeeall.CardNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDEPTIDNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.DEPTIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDEPTIDNull()
            Me(Me.tableEmployeeall.DEPTIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDEPTNAMENull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.DEPTNAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDEPTNAMENull()
            Me(Me.tableEmployeeall.DEPTNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOMIDNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.COMIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOMIDNull()
            Me(Me.tableEmployeeall.COMIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOMNAMETHNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.COMNAMETHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOMNAMETHNull()
            Me(Me.tableEmployeeall.COMNAMETHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsADDRESSTH1Null() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.ADDRESSTH1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetADDRESSTH1Null()
            Me(Me.tableEmployeeall.ADDRESSTH1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsADDRESSTH2Null() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.ADDRESSTH2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetADDRESSTH2Null()
            Me(Me.tableEmployeeall.ADDRESSTH2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROVICETHNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.PROVICETHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROVICETHNull()
            Me(Me.tableEmployeeall.PROVICETHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZIPCODETHNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.ZIPCODETHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZIPCODETHNull()
            Me(Me.tableEmployeeall.ZIPCODETHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPHONENull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.PHONEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPHONENull()
            Me(Me.tableEmployeeall.PHONEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFAXNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.FAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFAXNull()
            Me(Me.tableEmployeeall.FAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCODENUMBERNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.CODENUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCODENUMBERNull()
            Me(Me.tableEmployeeall.CODENUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCODETAXNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.CODETAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCODETAXNull()
            Me(Me.tableEmployeeall.CODETAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCODESOCIALNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.CODESOCIALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCODESOCIALNull()
            Me(Me.tableEmployeeall.CODESOCIALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCODEBANKNull() As Boolean
            Return Me.IsNull(Me.tableEmployeeall.CODEBANKColumn)
        End Function
        
    End Class
    
End Class

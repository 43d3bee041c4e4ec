Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class DataSetRPT
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DataBelaveRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property b2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataBelave.b2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'b2' in table 'DataBelave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataBelave.b2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property b3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataBelave.b3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'b3' in table 'DataBelave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataBelave.b3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property b4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataBelave.b4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'b4' in table 'DataBelave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataBelave.b4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property b5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataBelave.b5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'b5' in table 'DataBelave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataBelave.b5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property b6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataBelave.b6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'b6' in table 'DataBelave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataBelave.b6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property b7() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataBelave.b7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'b7' in table 'DataBelave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataBelave.b7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property b8() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataBelave.b8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'b8' in table 'DataBelave' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataBelave.b8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isb1Null() As Boolean
            Return Me.IsNull(Me.tableDataBelave.b1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setb1Null()
            Me(Me.tableDataBelave.b1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isb2Null() As Boolean
            Return Me.IsNull(Me.tableDataBelave.b2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setb2Null()
            Me(Me.tableDataBelave.b2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isb3Null() As Boolean
            Return Me.IsNull(Me.tableDataBelave.b3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setb3Null()
            Me(Me.tableDataBelave.b3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isb4Null() As Boolean
            Return Me.IsNull(Me.tableDataBelave.b4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setb4Null()
            Me(Me.tableDataBelave.b4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isb5Null() As Boolean
            Return Me.IsNull(Me.tableDataBelave.b5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setb5Null()
            Me(Me.tableDataBelave.b5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isb6Null() As Boolean
            Return Me.IsNull(Me.tableDataBelave.b6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setb6Null()
            Me(Me.tableDataBelave.b6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isb7Null() As Boolean
            Return Me.IsNull(Me.tableDataBelave.b7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setb7Null()
            Me(Me.tableDataBelave.b7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isb8Null() As Boolean
            Return Me.IsNull(Me.tableDataBelave.b8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setb8Null()
            Me(Me.tableDataBelave.b8Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataEmallRow
        Inherits Global.System.Data.DataRow
        
        Private tableDataEmall As DataEmallDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataEmall = CType(Me.Table,DataEmallDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e1' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e2' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e3' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e4' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e5' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e6' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e7() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e7' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e8() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e8' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e9() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e9' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e10() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e10' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e11() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e11' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e12() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e12' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e13() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e13' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e14() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e14' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e15() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e15' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e16() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e16' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e17() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e17' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property e18() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.e18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'e18' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.e18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property photo() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableDataEmall.photoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'photo' in table 'DataEmall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataEmall.photoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise1Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete1Null()
            Me(Me.tableDataEmall.e1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise2Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete2Null()
            Me(Me.tableDataEmall.e2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise3Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete3Null()
            Me(Me.tableDataEmall.e3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise4Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete4Null()
            Me(Me.tableDataEmall.e4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise5Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete5Null()
            Me(Me.tableDataEmall.e5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise6Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete6Null()
            Me(Me.tableDataEmall.e6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise7Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete7Null()
            Me(Me.tableDataEmall.e7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise8Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete8Null()
            Me(Me.tableDataEmall.e8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise9Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete9Null()
            Me(Me.tableDataEmall.e9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise10Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete10Null()
            Me(Me.tableDataEmall.e10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise11Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete11Null()
            Me(Me.tableDataEmall.e11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise12Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete12Null()
            Me(Me.tableDataEmall.e12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise13Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete13Null()
            Me(Me.tableDataEmall.e13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise14Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete14Null()
            Me(Me.tableDataEmall.e14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise15Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete15Null()
            Me(Me.tableDataEmall.e15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise16Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e16Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete16Null()
            Me(Me.tableDataEmall.e16Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise17Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e17Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete17Null()
            Me(Me.tableDataEmall.e17Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ise18Null() As Boolean
            Return Me.IsNull(Me.tableDataEmall.e18Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sete18Null()
            Me(Me.tableDataEmall.e18Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsphotoNull() As Boolean
            Return Me.IsNull(Me.tableDataEmall.photoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetphotoNull()
            Me(Me.tableDataEmall.photoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class EmployeeallRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmployeeall As EmployeeallDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployeeall = CType(Me.Table,EmployeeallDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property USERID() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.USERIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'USERID' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.USERIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Badgenumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.BadgenumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Badgenumber' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.BadgenumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SSN() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.SSNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SSN' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.SSNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gender() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployeeall.GenderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gender' in table 'Employeeall' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployeeall.GenderColumn) = value
            End Set
        End Property
        
    End Class
    
End Class

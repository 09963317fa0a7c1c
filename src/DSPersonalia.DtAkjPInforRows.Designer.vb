Option Strict Off
Option Explicit On

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtAkjPInforRow
        Inherits Global.System.Data.DataRow
        
        Private tableDtAkjPInfor As DtAkjPInforDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokadr4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokadr4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokadr4' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokadr4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokadr5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokadr5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokadr5' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokadr5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokadr6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokadr6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokadr6' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokadr6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokasmp1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokasmp1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokasmp1' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokasmp1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokasmp2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokasmp2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokasmp2' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokasmp2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokasmp3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokasmp3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokasmp3' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokasmp3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokasmp4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokasmp4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokasmp4' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokasmp4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokasmp5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokasmp5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokasmp5' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokasmp5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokasmp6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokasmp6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokasmp6' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokasmp6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokabdn1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokabdn1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokabdn1' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokabdn1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokabdn2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokabdn2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokabdn2' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokabdn2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokabdn3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokabdn3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokabdn3' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokabdn3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokabdn4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokabdn4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokabdn4' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokabdn4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokabdn5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokabdn5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokabdn5' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokabdn5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokabdn6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokabdn6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokabdn6' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokabdn6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokajur1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokajur1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokajur1' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokajur1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokajur2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokajur2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokajur2' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokajur2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokajur3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokajur3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokajur3' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokajur3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokajur4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokajur4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokajur4' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokajur4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokajur5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokajur5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokajur5' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokajur5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokajur6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokajur6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokajur6' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokajur6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokaket1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokaket1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokaket1' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokaket1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokaket2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokaket2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokaket2' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokaket2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokaket3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokaket3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokaket3' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokaket3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokaket4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokaket4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokaket4' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokaket4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokaket5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokaket5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokaket5' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokaket5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lokaket6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokaket6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokaket6' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokaket6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bhs1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.bhs1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bhs1' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.bhs1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bhs2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.bhs2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bhs2' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.bhs2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bhs3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.bhs3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bhs3' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.bhs3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bc1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.bc1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bc1' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.bc1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bc2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.bc2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bc2' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.bc2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bc3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.bc3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bc3' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.bc3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bcr1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.bcr1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bcr1' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.bcr1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bcr2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.bcr2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bcr2' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.bcr2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bcr3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.bcr3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bcr3' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.bcr3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tls1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.tls1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tls1' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.tls1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tls2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.tls2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tls2' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.tls2Column) = value
            End Set
        End Property
        
    End Class
    
End Class

Option Strict Off
Option Explicit On

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtAkJIdenRow
        Inherits Global.System.Data.DataRow
        
        Private tableDtAkJIden As DtAkJIdenDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetpenddknNull()
            Me(Me.tableDtAkJIden.penddknColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issrn_lamarNull() As Boolean
            Return Me.IsNull(Me.tableDtAkJIden.srn_lamarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsrn_lamarNull()
            Me(Me.tableDtAkJIden.srn_lamarColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DtAkjPFormalRow
        Inherits Global.System.Data.DataRow
        
        Private tableDtAkjPFormal As DtAkjPFormalDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtAkjPFormal = CType(Me.Table,DtAkjPFormalDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pend1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.pend1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pend1' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.pend1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pend2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.pend2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pend2' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.pend2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pend3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.pend3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pend3' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.pend3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pend4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.pend4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pend4' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.pend4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pend5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.pend5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pend5' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.pend5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pend6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.pend6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pend6' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.pend6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pend7() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.pend7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pend7' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.pend7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pend8() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.pend8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pend8' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.pend8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thdrpen1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thdrpen1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thdrpen1' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thdrpen1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thdrpen2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thdrpen2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thdrpen2' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thdrpen2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thdrpen3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thdrpen3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thdrpen3' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thdrpen3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thdrpen4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thdrpen4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thdrpen4' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thdrpen4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thdrpen5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thdrpen5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thdrpen5' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thdrpen5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thdrpen6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thdrpen6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thdrpen6' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thdrpen6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thdrpen7() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thdrpen7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thdrpen7' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thdrpen7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thdrpen8() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thdrpen8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thdrpen8' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thdrpen8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thsmppend1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thsmppend1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thsmppend1' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thsmppend1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thsmppend2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thsmppend2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thsmppend2' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thsmppend2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thsmppend3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thsmppend3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thsmppend3' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thsmppend3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thsmppend4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thsmppend4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thsmppend4' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thsmppend4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thsmppend5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thsmppend5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thsmppend5' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thsmppend5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thsmppend6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thsmppend6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thsmppend6' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thsmppend6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thsmppend7() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thsmppend7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thsmppend7' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thsmppend7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property thsmppend8() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.thsmppend8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'thsmppend8' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.thsmppend8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bdn_pend1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.bdn_pend1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bdn_pend1' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.bdn_pend1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bdn_pend2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.bdn_pend2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bdn_pend2' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.bdn_pend2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bdn_pend3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.bdn_pend3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bdn_pend3' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.bdn_pend3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bdn_pend4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.bdn_pend4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bdn_pend4' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.bdn_pend4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bdn_pend5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.bdn_pend5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bdn_pend5' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.bdn_pend5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bdn_pend6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.bdn_pend6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bdn_pend6' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.bdn_pend6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bdn_pend7() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.bdn_pend7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bdn_pend7' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.bdn_pend7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bdn_pend8() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.bdn_pend8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bdn_pend8' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.bdn_pend8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lt11() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.lt11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lt11' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.lt11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lt12() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.lt12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lt12' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.lt12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lt13() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.lt13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lt13' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.lt13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lt14() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.lt14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lt14' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.lt14Column) = value
            End Set
        End Property
        
    End Class
    
End Class

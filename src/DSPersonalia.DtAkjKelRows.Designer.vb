Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtAkjKelRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nman2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.nman2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nman2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.nman2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nman3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.nman3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nman3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.nman3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tmptan1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.tmptan1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tmptan1' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.tmptan1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tmptan2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.tmptan2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tmptan2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.tmptan2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tmptan3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.tmptan3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tmptan3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.tmptan3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tlahiran1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.tlahiran1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tlahiran1' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.tlahiran1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tlahiran2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.tlahiran2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tlahiran2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.tlahiran2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tlahiran3() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.tlahiran3Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tlahiran3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.tlahiran3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sukun1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.sukun1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sukun1' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.sukun1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sukun2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.sukun2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sukun2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.sukun2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sukun3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.sukun3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sukun3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.sukun3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pendan1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.pendan1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pendan1' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.pendan1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pendan2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.pendan2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pendan2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.pendan2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pendan3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.pendan3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pendan3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.pendan3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property keran1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.keran1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'keran1' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.keran1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property keran2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.keran2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'keran2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.keran2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property keran3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.keran3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'keran3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.keran3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property almtan1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.almtan1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'almtan1' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.almtan1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property almtan2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.almtan2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'almtan2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.almtan2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property almtan3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.almtan3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'almtan3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.almtan3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jmlkklk() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jmlkklkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jmlkklk' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jmlkklkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jmladlk() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jmladlkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jmladlk' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jmladlkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jmlkkpr() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jmlkkprColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jmlkkpr' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jmlkkprColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jmladpr() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jmladprColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jmladpr' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jmladprColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nmsau1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.nmsau1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nmsau1' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.nmsau1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nmsau2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.nmsau2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nmsau2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.nmsau2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nmsau3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.nmsau3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nmsau3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.nmsau3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nmsau4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.nmsau4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nmsau4' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.nmsau4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jksau1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jksau1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jksau1' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jksau1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jksau2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jksau2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jksau2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jksau2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jksau3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jksau3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jksau3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jksau3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jksau4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jksau4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jksau4' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jksau4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usiajk1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.usiajk1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usiajk1' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.usiajk1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usiajk2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.usiajk2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usiajk2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.usiajk2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usiajk3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.usiajk3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usiajk3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.usiajk3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usiajk4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.usiajk4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usiajk4' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.usiajk4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pendsau1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.pendsau1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pendsau1' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.pendsau1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pendsau2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.pendsau2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pendsau2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.pendsau2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pendsau3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.pendsau3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pendsau3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.pendsau3Column) = value
            End Set
        End Property
        
    End Class
    
End Class

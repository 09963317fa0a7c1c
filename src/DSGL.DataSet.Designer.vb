Option Strict Off
Option Explicit On

' The typed dataset DSGL's own members and the parts of its tables that none of DSGL*.Designer.vb holds, in the style the TypedDataSetGenerator writes.
Partial Public Class DSGL
    Inherits Global.System.Data.DataSet

    Private tableDtNeraca1 As DtNeraca1DataTable

    Private tableDtNeraca2 As DtNeraca2DataTable

    Private tableDtNeracaLajur As DtNeracaLajurDataTable

    Private tableDtRugiLaba As DtRugiLabaDataTable

    Private tableDtJurTrx As DtJurTrxDataTable

    Private tableDtNeracat As DtNeracatDataTable

    Private tableDtNeracaPercobaan As DtNeracaPercobaanDataTable

    Public ReadOnly Property DtNeraca1() As DtNeraca1DataTable
        Get
            Return Me.tableDtNeraca1
        End Get
    End Property

    Public ReadOnly Property DtNeraca2() As DtNeraca2DataTable
        Get
            Return Me.tableDtNeraca2
        End Get
    End Property

    Public ReadOnly Property DtNeracaLajur() As DtNeracaLajurDataTable
        Get
            Return Me.tableDtNeracaLajur
        End Get
    End Property

    Public ReadOnly Property DtRugiLaba() As DtRugiLabaDataTable
        Get
            Return Me.tableDtRugiLaba
        End Get
    End Property

    Public ReadOnly Property DtJurTrx() As DtJurTrxDataTable
        Get
            Return Me.tableDtJurTrx
        End Get
    End Property

    Public ReadOnly Property DtNeracat() As DtNeracatDataTable
        Get
            Return Me.tableDtNeracat
        End Get
    End Property

    Public ReadOnly Property DtNeracaPercobaan() As DtNeracaPercobaanDataTable
        Get
            Return Me.tableDtNeracaPercobaan
        End Get
    End Property

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSGL"
        Me.tableDtNeraca1 = New DtNeraca1DataTable()
        MyBase.Tables.Add(Me.tableDtNeraca1)
        Me.tableDtNeraca2 = New DtNeraca2DataTable()
        MyBase.Tables.Add(Me.tableDtNeraca2)
        Me.tableDtNeracaLajur = New DtNeracaLajurDataTable()
        MyBase.Tables.Add(Me.tableDtNeracaLajur)
        Me.tableDtRugiLaba = New DtRugiLabaDataTable()
        MyBase.Tables.Add(Me.tableDtRugiLaba)
        Me.tableDtJurTrx = New DtJurTrxDataTable()
        MyBase.Tables.Add(Me.tableDtJurTrx)
        Me.tableDtNeracat = New DtNeracatDataTable()
        MyBase.Tables.Add(Me.tableDtNeracat)
        Me.tableDtNeracaPercobaan = New DtNeracaPercobaanDataTable()
        MyBase.Tables.Add(Me.tableDtNeracaPercobaan)
    End Sub

    Public Delegate Sub DtNeraca1RowChangeEventHandler(ByVal sender As Object, ByVal e As DtNeraca1RowChangeEvent)

    Public Delegate Sub DtNeraca2RowChangeEventHandler(ByVal sender As Object, ByVal e As DtNeraca2RowChangeEvent)

    Public Delegate Sub DtNeracaLajurRowChangeEventHandler(ByVal sender As Object, ByVal e As DtNeracaLajurRowChangeEvent)

    Public Delegate Sub DtRugiLabaRowChangeEventHandler(ByVal sender As Object, ByVal e As DtRugiLabaRowChangeEvent)

    Public Delegate Sub DtJurTrxRowChangeEventHandler(ByVal sender As Object, ByVal e As DtJurTrxRowChangeEvent)

    Public Delegate Sub DtNeracatRowChangeEventHandler(ByVal sender As Object, ByVal e As DtNeracatRowChangeEvent)

    Public Delegate Sub DtNeracaPercobaanRowChangeEventHandler(ByVal sender As Object, ByVal e As DtNeracaPercobaanRowChangeEvent)

    Partial Public Class DtNeraca1DataTable
        Public Event DtNeraca1RowChanging As DtNeraca1RowChangeEventHandler

        Public Event DtNeraca1RowChanged As DtNeraca1RowChangeEventHandler

        Public Event DtNeraca1RowDeleting As DtNeraca1RowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "DtNeraca1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property kd_grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkd_grp
            End Get
        End Property

        Public ReadOnly Property groupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngroup
            End Get
        End Property

        Public ReadOnly Property rekeningColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrekening
            End Get
        End Property

        Public ReadOnly Property nilaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnilai
            End Get
        End Property

        Public ReadOnly Property noColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnno
            End Get
        End Property

        Public ReadOnly Property totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal
            End Get
        End Property

        Public ReadOnly Property norekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnorek
            End Get
        End Property

        Public ReadOnly Property nilai1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnilai1
            End Get
        End Property

        Public ReadOnly Property total1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal1
            End Get
        End Property

        Public ReadOnly Property bulanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbulan
            End Get
        End Property

        Public ReadOnly Property bulan1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbulan1
            End Get
        End Property

        Public ReadOnly Property debetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndebet
            End Get
        End Property

        Public ReadOnly Property creditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncredit
            End Get
        End Property

        Public ReadOnly Property jsalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjsal
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtNeraca1Row
            Get
                Return CType(Me.Rows(index),DtNeraca1Row)
            End Get
        End Property

    End Class

    Public Class DtNeraca1RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtNeraca1Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtNeraca1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtNeraca1Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtNeraca2DataTable
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtNeraca2RowChanged(Me, New DtNeraca2RowChangeEvent(CType(e.Row,DtNeraca2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtNeraca2RowChanging(Me, New DtNeraca2RowChangeEvent(CType(e.Row,DtNeraca2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtNeraca2RowDeleted(Me, New DtNeraca2RowChangeEvent(CType(e.Row,DtNeraca2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtNeraca2RowDeleting(Me, New DtNeraca2RowChangeEvent(CType(e.Row,DtNeraca2Row), e.Action))
        End Sub

        Public Sub RemoveDtNeraca2Row(ByVal row As DtNeraca2Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Public Class DtNeraca2RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtNeraca2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtNeraca2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtNeraca2Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtNeracaLajurDataTable
        Public Sub New()
            MyBase.New
            Me.TableName = "DtNeracaLajur"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property norekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnorek
            End Get
        End Property

        Public ReadOnly Property nmrekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmrek
            End Get
        End Property

        Public ReadOnly Property sa_dColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsa_d
            End Get
        End Property

        Public ReadOnly Property sa_kColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsa_k
            End Get
        End Property

        Public ReadOnly Property vc_dColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvc_d
            End Get
        End Property

        Public ReadOnly Property vc_kColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvc_k
            End Get
        End Property

        Public ReadOnly Property vb_dColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvb_d
            End Get
        End Property

        Public ReadOnly Property vb_kColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvb_k
            End Get
        End Property

    End Class

    Partial Public Class DtNeracaLajurRow
        Public Property vc_k() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracaLajur.vc_kColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vc_k' in table 'DtNeracaLajur' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracaLajur.vc_kColumn) = value
            End Set
        End Property

        Public Property vb_d() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracaLajur.vb_dColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vb_d' in table 'DtNeracaLajur' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracaLajur.vb_dColumn) = value
            End Set
        End Property

        Public Property vb_k() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracaLajur.vb_kColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vb_k' in table 'DtNeracaLajur' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracaLajur.vb_kColumn) = value
            End Set
        End Property

    End Class

    Public Class DtNeracaLajurRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtNeracaLajurRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtNeracaLajurRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtNeracaLajurRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtRugiLabaRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtRugiLaba = CType(Me.Table,DtRugiLabaDataTable)
        End Sub

        Public Property jenis() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.jenisColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jenis' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.jenisColumn) = value
            End Set
        End Property

        Public Property jenisnm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.jenisnmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jenisnm' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.jenisnmColumn) = value
            End Set
        End Property

        Public Property jenistotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.jenistotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jenistotal' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.jenistotalColumn) = value
            End Set
        End Property

        Public Property kd_grp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.kd_grpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kd_grp' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.kd_grpColumn) = value
            End Set
        End Property

        Public Property group() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.groupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'group' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.groupColumn) = value
            End Set
        End Property

        Public Property norek() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.norekColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'norek' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.norekColumn) = value
            End Set
        End Property

        Public Property rekening() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.rekeningColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rekening' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.rekeningColumn) = value
            End Set
        End Property

        Public Property nilai() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.nilaiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nilai' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.nilaiColumn) = value
            End Set
        End Property

        Public Property persen() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.persenColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'persen' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.persenColumn) = value
            End Set
        End Property

        Public Property jenistotal1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.jenistotal1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jenistotal1' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.jenistotal1Column) = value
            End Set
        End Property

        Public Property nilai1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.nilai1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nilai1' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.nilai1Column) = value
            End Set
        End Property

        Public Property bulan() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.bulanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bulan' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.bulanColumn) = value
            End Set
        End Property

        Public Property bulan1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.bulan1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bulan1' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.bulan1Column) = value
            End Set
        End Property

        Public Property debet() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.debetColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'debet' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.debetColumn) = value
            End Set
        End Property

        Public Property credit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.creditColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'credit' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.creditColumn) = value
            End Set
        End Property

        Public Property jsal() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.jsalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jsal' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.jsalColumn) = value
            End Set
        End Property

        Public Property jsaltabel() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRugiLaba.jsaltabelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jsaltabel' in table 'DtRugiLaba' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRugiLaba.jsaltabelColumn) = value
            End Set
        End Property

    End Class

    Public Class DtRugiLabaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtRugiLabaRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtRugiLabaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtRugiLabaRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class DtJurTrxRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtJurTrxRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtJurTrxRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtJurTrxRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtNeracatRow
        Inherits Global.System.Data.DataRow

        Private tableDtNeracat As DtNeracatDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtNeracat = CType(Me.Table,DtNeracatDataTable)
        End Sub

        Public Property company() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracat.companyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'company' in table 'DtNeracat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracat.companyColumn) = value
            End Set
        End Property

        Public Property lvl1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracat.lvl1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvl1' in table 'DtNeracat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracat.lvl1Column) = value
            End Set
        End Property

        Public Property lvl1nm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracat.lvl1nmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvl1nm' in table 'DtNeracat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracat.lvl1nmColumn) = value
            End Set
        End Property

        Public Property lvl2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracat.lvl2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvl2' in table 'DtNeracat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracat.lvl2Column) = value
            End Set
        End Property

        Public Property lvl2nm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracat.lvl2nmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvl2nm' in table 'DtNeracat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracat.lvl2nmColumn) = value
            End Set
        End Property

        Public Property lvl3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracat.lvl3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvl3' in table 'DtNeracat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracat.lvl3Column) = value
            End Set
        End Property

        Public Property lvl3nm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracat.lvl3nmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvl3nm' in table 'DtNeracat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracat.lvl3nmColumn) = value
            End Set
        End Property

        Public Property saldo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracat.saldoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'saldo' in table 'DtNeracat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracat.saldoColumn) = value
            End Set
        End Property

        Public Property debet() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracat.debetColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'debet' in table 'DtNeracat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracat.debetColumn) = value
            End Set
        End Property

        Public Property credit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracat.creditColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'credit' in table 'DtNeracat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracat.creditColumn) = value
            End Set
        End Property

        Public Property jsaldo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracat.jsaldoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jsaldo' in table 'DtNeracat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracat.jsaldoColumn) = value
            End Set
        End Property

        Public Property lvl0() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracat.lvl0Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvl0' in table 'DtNeracat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracat.lvl0Column) = value
            End Set
        End Property

        Public Property lvl2hide() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracat.lvl2hideColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvl2hide' in table 'DtNeracat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracat.lvl2hideColumn) = value
            End Set
        End Property

        Public Property lvljnssaldo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtNeracat.lvljnssaldoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lvljnssaldo' in table 'DtNeracat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtNeracat.lvljnssaldoColumn) = value
            End Set
        End Property

    End Class

    Public Class DtNeracatRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtNeracatRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtNeracatRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtNeracatRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtNeracaPercobaanDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtNeracaPercobaanRow)

        Private columnnorek As Global.System.Data.DataColumn

        Private columnnmrek As Global.System.Data.DataColumn

        Private columnsa_d As Global.System.Data.DataColumn

        Private columnsa_k As Global.System.Data.DataColumn

        Private columnms_d As Global.System.Data.DataColumn

        Private columnms_k As Global.System.Data.DataColumn

        Public Event DtNeracaPercobaanRowChanging As DtNeracaPercobaanRowChangeEventHandler

        Public Event DtNeracaPercobaanRowChanged As DtNeracaPercobaanRowChangeEventHandler

        Public Event DtNeracaPercobaanRowDeleting As DtNeracaPercobaanRowChangeEventHandler

        Public Event DtNeracaPercobaanRowDeleted As DtNeracaPercobaanRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "DtNeracaPercobaan"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property norekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnorek
            End Get
        End Property

        Public ReadOnly Property nmrekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmrek
            End Get
        End Property

        Public ReadOnly Property sa_dColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsa_d
            End Get
        End Property

        Public ReadOnly Property sa_kColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsa_k
            End Get
        End Property

        Public ReadOnly Property ms_dColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnms_d
            End Get
        End Property

        Public ReadOnly Property ms_kColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnms_k
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtNeracaPercobaanRow
            Get
                Return CType(Me.Rows(index),DtNeracaPercobaanRow)
            End Get
        End Property

        Public Overloads Sub AddDtNeracaPercobaanRow(ByVal row As DtNeracaPercobaanRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtNeracaPercobaanDataTable = CType(MyBase.Clone,DtNeracaPercobaanDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtNeracaPercobaanDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnnorek = MyBase.Columns("norek")
            Me.columnnmrek = MyBase.Columns("nmrek")
            Me.columnsa_d = MyBase.Columns("sa_d")
            Me.columnsa_k = MyBase.Columns("sa_k")
            Me.columnms_d = MyBase.Columns("ms_d")
            Me.columnms_k = MyBase.Columns("ms_k")
        End Sub

        Private Sub InitClass()
            Me.columnnorek = New Global.System.Data.DataColumn("norek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnorek)
            Me.columnnmrek = New Global.System.Data.DataColumn("nmrek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmrek)
            Me.columnsa_d = New Global.System.Data.DataColumn("sa_d", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsa_d)
            Me.columnsa_k = New Global.System.Data.DataColumn("sa_k", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsa_k)
            Me.columnms_d = New Global.System.Data.DataColumn("ms_d", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnms_d)
            Me.columnms_k = New Global.System.Data.DataColumn("ms_k", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnms_k)
        End Sub

        Public Function NewDtNeracaPercobaanRow() As DtNeracaPercobaanRow
            Return CType(Me.NewRow,DtNeracaPercobaanRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtNeracaPercobaanRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtNeracaPercobaanRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtNeracaPercobaanRowChanged(Me, New DtNeracaPercobaanRowChangeEvent(CType(e.Row,DtNeracaPercobaanRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtNeracaPercobaanRowChanging(Me, New DtNeracaPercobaanRowChangeEvent(CType(e.Row,DtNeracaPercobaanRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtNeracaPercobaanRowDeleted(Me, New DtNeracaPercobaanRowChangeEvent(CType(e.Row,DtNeracaPercobaanRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtNeracaPercobaanRowDeleting(Me, New DtNeracaPercobaanRowChangeEvent(CType(e.Row,DtNeracaPercobaanRow), e.Action))
        End Sub

        Public Sub RemoveDtNeracaPercobaanRow(ByVal row As DtNeracaPercobaanRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Public Class DtNeracaPercobaanRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtNeracaPercobaanRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtNeracaPercobaanRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtNeracaPercobaanRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtAkjKelDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtAkjKelRow)
        
        Private columnnmayah As Global.System.Data.DataColumn
        
        Private columntmpayah As Global.System.Data.DataColumn
        
        Private columntlahirayah As Global.System.Data.DataColumn
        
        Private columnsukuayah As Global.System.Data.DataColumn
        
        Private columnpendayah As Global.System.Data.DataColumn
        
        Private columnkerayah As Global.System.Data.DataColumn
        
        Private columnalmtayah As Global.System.Data.DataColumn
        
        Private columnnm As Global.System.Data.DataColumn
        
        Private columntmpt As Global.System.Data.DataColumn
        
        Private columntlahir As Global.System.Data.DataColumn
        
        Private columnsuku As Global.System.Data.DataColumn
        
        Private columnpend As Global.System.Data.DataColumn
        
        Private columnker As Global.System.Data.DataColumn
        
        Private columnalmt As Global.System.Data.DataColumn
        
        Private columnnmibu As Global.System.Data.DataColumn
        
        Private columntmptibu As Global.System.Data.DataColumn
        
        Private columntlahiribu As Global.System.Data.DataColumn
        
        Private columnsukuibu As Global.System.Data.DataColumn
        
        Private columnpendibu As Global.System.Data.DataColumn
        
        Private columnkeribu As Global.System.Data.DataColumn
        
        Private columnalmtibu As Global.System.Data.DataColumn
        
        Private columnnman1 As Global.System.Data.DataColumn
        
        Private columnnman2 As Global.System.Data.DataColumn
        
        Private columnnman3 As Global.System.Data.DataColumn
        
        Private columntmptan1 As Global.System.Data.DataColumn
        
        Private columntmptan2 As Global.System.Data.DataColumn
        
        Private columntmptan3 As Global.System.Data.DataColumn
        
        Private columntlahiran1 As Global.System.Data.DataColumn
        
        Private columntlahiran2 As Global.System.Data.DataColumn
        
        Private columntlahiran3 As Global.System.Data.DataColumn
        
        Private columnsukun1 As Global.System.Data.DataColumn
        
        Private columnsukun2 As Global.System.Data.DataColumn
        
        Private columnsukun3 As Global.System.Data.DataColumn
        
        Private columnpendan1 As Global.System.Data.DataColumn
        
        Private columnpendan2 As Global.System.Data.DataColumn
        
        Private columnpendan3 As Global.System.Data.DataColumn
        
        Private columnkeran1 As Global.System.Data.DataColumn
        
        Private columnkeran2 As Global.System.Data.DataColumn
        
        Private columnkeran3 As Global.System.Data.DataColumn
        
        Private columnalmtan1 As Global.System.Data.DataColumn
        
        Private columnalmtan2 As Global.System.Data.DataColumn
        
        Private columnalmtan3 As Global.System.Data.DataColumn
        
        Private columnjmlkklk As Global.System.Data.DataColumn
        
        Private columnjmladlk As Global.System.Data.DataColumn
        
        Private columnjmlkkpr As Global.System.Data.DataColumn
        
        Private columnjmladpr As Global.System.Data.DataColumn
        
        Private columnnmsau1 As Global.System.Data.DataColumn
        
        Private columnnmsau2 As Global.System.Data.DataColumn
        
        Private columnnmsau3 As Global.System.Data.DataColumn
        
        Private columnnmsau4 As Global.System.Data.DataColumn
        
        Private columnjksau1 As Global.System.Data.DataColumn
        
        Private columnjksau2 As Global.System.Data.DataColumn
        
        Private columnjksau3 As Global.System.Data.DataColumn
        
        Private columnjksau4 As Global.System.Data.DataColumn
        
        Private columnusiajk1 As Global.System.Data.DataColumn
        
        Private columnusiajk2 As Global.System.Data.DataColumn
        
        Private columnusiajk3 As Global.System.Data.DataColumn
        
        Private columnusiajk4 As Global.System.Data.DataColumn
        
        Private columnpendsau1 As Global.System.Data.DataColumn
        
        Private columnpendsau2 As Global.System.Data.DataColumn
        
        Private columnpendsau3 As Global.System.Data.DataColumn
        
        Private columnpendsau4 As Global.System.Data.DataColumn
        
        Private columnjabsau1 As Global.System.Data.DataColumn
        
        Private columnjabsau2 As Global.System.Data.DataColumn
        
        Private columnjabsau3 As Global.System.Data.DataColumn
        
        Private columnjabsau4 As Global.System.Data.DataColumn
        
        Private columnnmken1 As Global.System.Data.DataColumn
        
        Private columnnmken2 As Global.System.Data.DataColumn
        
        Private columnnmken3 As Global.System.Data.DataColumn
        
        Private columnjabken1 As Global.System.Data.DataColumn
        
        Private columnjabken2 As Global.System.Data.DataColumn
        
        Private columnjabken3 As Global.System.Data.DataColumn
        
        Private columnhubjab1 As Global.System.Data.DataColumn
        
        Private columnhubjab2 As Global.System.Data.DataColumn
        
        Private columnhubjab3 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jabken1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabken1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jabken2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabken2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jabken3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabken3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property hubjab1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnhubjab1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property hubjab2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnhubjab2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property hubjab3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnhubjab3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtAkjKelRow
            Get
                Return CType(Me.Rows(index),DtAkjKelRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjKelRowChanging As DtAkjKelRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjKelRowChanged As DtAkjKelRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjKelRowDeleting As DtAkjKelRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjKelRowDeleted As DtAkjKelRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDtAkjKelRow(ByVal row As DtAkjKelRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDtAkjKelRow( _
                    ByVal nmayah As String,  _
                    ByVal tmpayah As String,  _
                    ByVal tlahirayah As Date,  _
                    ByVal sukuayah As String,  _
                    ByVal pendayah As String,  _
                    ByVal kerayah As String,  _
                    ByVal almtayah As String,  _
                    ByVal nm As String,  _
                    ByVal tmpt As String,  _
                    ByVal tlahir As Date,  _
                    ByVal suku As String,  _
                    ByVal pend As String,  _
                    ByVal ker As String,  _
                    ByVal almt As String,  _
                    ByVal nmibu As String,  _
                    ByVal tmptibu As String,  _
                    ByVal tlahiribu As Date,  _
                    ByVal sukuibu As String,  _
                    ByVal pendibu As String,  _
                    ByVal keribu As String,  _
                    ByVal almtibu As String,  _
                    ByVal nman1 As String,  _
                    ByVal nman2 As String,  _
                    ByVal nman3 As String,  _
                    ByVal tmptan1 As String,  _
                    ByVal tmptan2 As String,  _
                    ByVal tmptan3 As String,  _
                    ByVal tlahiran1 As Date,  _
                    ByVal tlahiran2 As Date,  _
                    ByVal tlahiran3 As Date,  _
                    ByVal sukun1 As String,  _
                    ByVal sukun2 As String,  _
                    ByVal sukun3 As String,  _
                    ByVal pendan1 As String,  _
                    ByVal pendan2 As String,  _
                    ByVal pendan3 As String,  _
                    ByVal keran1 As String,  _
                    ByVal keran2 As String,  _
                    ByVal keran3 As String,  _
                    ByVal almtan1 As String,  _
                    ByVal almtan2 As String,  _
                    ByVal almtan3 As String,  _
                    ByVal jmlkklk As String,  _
                    ByVal jmladlk As String,  _
                    ByVal jmlkkpr As String,  _
                    ByVal jmladpr As String,  _
                    ByVal nmsau1 As String,  _
                    ByVal nmsau2 As String,  _
                    ByVal nmsau3 As String,  _
                    ByVal nmsau4 As String,  _
                    ByVal jksau1 As String,  _
                    ByVal jksau2 As String,  _
                    ByVal jksau3 As String,  _
                    ByVal jksau4 As String,  _
                    ByVal usiajk1 As String,  _
                    ByVal usiajk2 As String,  _
                    ByVal usiajk3 As String,  _
                    ByVal usiajk4 As String,  _
                    ByVal pendsau1 As String,  _
                    ByVal pendsau2 As String,  _
                    ByVal pendsau3 As String,  _
                    ByVal pendsau4 As String,  _
                    ByVal jabsau1 As String,  _
                    ByVal jabsau2 As String,  _
                    ByVal jabsau3 As String,  _
                    ByVal jabsau4 As String,  _
                    ByVal nmken1 As String,  _
                    ByVal nmken2 As String,  _
                    ByVal nmken3 As String,  _
                    ByVal jabken1 As String,  _
                    ByVal jabken2 As String,  _
                    ByVal jabken3 As String,  _
                    ByVal hubjab1 As String,  _
                    ByVal hubjab2 As String,  _
                    ByVal hubjab3 As String) As DtAkjKelRow
            Dim rowDtAkjKelRow As DtAkjKelRow = CType(Me.NewRow,DtAkjKelRow)
            Dim columnValuesArray() As Object = New Object() {nmayah, tmpayah, tlahirayah, sukuayah, pendayah, kerayah, almtayah, nm, tmpt, tlahir, suku, pend, ker, almt, nmibu, tmptibu, tlahiribu, sukuibu, pendibu, keribu, almtibu, nman1, nman2, nman3, tmptan1, tmptan2, tmptan3, tlahiran1, tlahiran2, tlahiran3, sukun1, sukun2, sukun3, pendan1, pendan2, pendan3, keran1, keran2, keran3, almtan1, almtan2, almtan3, jmlkklk, jmladlk, jmlkkpr, jmladpr, nmsau1, nmsau2, nmsau3, nmsau4, jksau1, jksau2, jksau3, jksau4, usiajk1, usiajk2, usiajk3, usiajk4, pendsau1, pendsau2, pendsau3, pendsau4, jabsau1, jabsau2, jabsau3, jabsau4, nmken1, nmken2, nmken3, jabken1, jabken2, jabken3, hubjab1, hubjab2, hubjab3}
            rowDtAkjKelRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtAkjKelRow)
            Return rowDtAkjKelRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtAkjKelDataTable = CType(MyBase.Clone,DtAkjKelDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtAkjKelDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnnmayah = MyBase.Columns("nmayah")
            Me.columntmpayah = MyBase.Columns("tmpayah")
            Me.columntlahirayah = MyBase.Columns("tlahirayah")
            Me.columnsukuayah = MyBase.Columns("sukuayah")
            Me.columnpendayah = MyBase.Columns("pendayah")
            Me.columnkerayah = MyBase.Columns("kerayah")
            Me.columnalmtayah = MyBase.Columns("almtayah")
            Me.columnnm = MyBase.Columns("nm")
            Me.columntmpt = MyBase.Columns("tmpt")
            Me.columntlahir = MyBase.Columns("tlahir")
            Me.columnsuku = MyBase.Columns("suku")
            Me.columnpend = MyBase.Columns("pend")
            Me.columnker = MyBase.Columns("ker")
            Me.columnalmt = MyBase.Columns("almt")
            Me.columnnmibu = MyBase.Columns("nmibu")
            Me.columntmptibu = MyBase.Columns("tmptibu")
            Me.columntlahiribu = MyBase.Columns("tlahiribu")
            Me.columnsukuibu = MyBase.Columns("sukuibu")
            Me.columnpendibu = MyBase.Columns("pendibu")
            Me.columnkeribu = MyBase.Columns("keribu")
            Me.columnalmtibu = MyBase.Columns("almtibu")
            Me.columnnman1 = MyBase.Columns("nman1")
            Me.columnnman2 = MyBase.Columns("nman2")
            Me.columnnman3 = MyBase.Columns("nman3")
            Me.columntmptan1 = MyBase.Columns("tmptan1")
            Me.columntmptan2 = MyBase.Columns("tmptan2")
            Me.columntmptan3 = MyBase.Columns("tmptan3")
            Me.columntlahiran1 = MyBase.Columns("tlahiran1")
            Me.columntlahiran2 = MyBase.Columns("tlahiran2")
            Me.columntlahiran3 = MyBase.Columns("tlahiran3")
            Me.columnsukun1 = MyBase.Columns("sukun1")
            Me.columnsukun2 = MyBase.Columns("sukun2")
            Me.columnsukun3 = MyBase.Columns("sukun3")
            Me.columnpendan1 = MyBase.Columns("pendan1")
            Me.columnpendan2 = MyBase.Columns("pendan2")
            Me.columnpendan3 = MyBase.Columns("pendan3")
            Me.columnkeran1 = MyBase.Columns("keran1")
            Me.columnkeran2 = MyBase.Columns("keran2")
            Me.columnkeran3 = MyBase.Columns("keran3")
            Me.columnalmtan1 = MyBase.Columns("almtan1")
            Me.columnalmtan2 = MyBase.Columns("almtan2")
            Me.columnalmtan3 = MyBase.Columns("almtan3")
            Me.columnjmlkklk = MyBase.Columns("jmlkklk")
            Me.columnjmladlk = MyBase.Columns("jmladlk")
            Me.columnjmlkkpr = MyBase.Columns("jmlkkpr")
            Me.columnjmladpr = MyBase.Columns("jmladpr")
            Me.columnnmsau1 = MyBase.Columns("nmsau1")
            Me.columnnmsau2 = MyBase.Columns("nmsau2")
            Me.columnnmsau3 = MyBase.Columns("nmsau3")
            Me.columnnmsau4 = MyBase.Columns("nmsau4")
            Me.columnjksau1 = MyBase.Columns("jksau1")
            Me.columnjksau2 = MyBase.Columns("jksau2")
            Me.columnjksau3 = MyBase.Columns("jksau3")
            Me.columnjksau4 = MyBase.Columns("jksau4")
            Me.columnusiajk1 = MyBase.Columns("usiajk1")
            Me.columnusiajk2 = MyBase.Columns("usiajk2")
            Me.columnusiajk3 = MyBase.Columns("usiajk3")
            Me.columnusiajk4 = MyBase.Columns("usiajk4")
            Me.columnpendsau1 = MyBase.Columns("pendsau1")
            Me.columnpendsau2 = MyBase.Columns("pendsau2")
            Me.columnpendsau3 = MyBase.Columns("pendsau3")
            Me.columnpendsau4 = MyBase.Columns("pendsau4")
            Me.columnjabsau1 = MyBase.Columns("jabsau1")
            Me.columnjabsau2 = MyBase.Columns("jabsau2")
            Me.columnjabsau3 = MyBase.Columns("jabsau3")
            Me.columnjabsau4 = MyBase.Columns("jabsau4")
            Me.columnnmken1 = MyBase.Columns("nmken1")
            Me.columnnmken2 = MyBase.Columns("nmken2")
            Me.columnnmken3 = MyBase.Columns("nmken3")
            Me.columnjabken1 = MyBase.Columns("jabken1")
            Me.columnjabken2 = MyBase.Columns("jabken2")
            Me.columnjabken3 = MyBase.Columns("jabken3")
            Me.columnhubjab1 = MyBase.Columns("hubjab1")
            Me.columnhubjab2 = MyBase.Columns("hubjab2")
            Me.columnhubjab3 = MyBase.Columns("hubjab3")
        End Sub
        
    End Class
    
End Class

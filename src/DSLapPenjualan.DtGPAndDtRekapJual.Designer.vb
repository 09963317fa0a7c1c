Option Strict Off
Option Explicit On

Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtGPDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtGPRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCompany = MyBase.Columns("Company")
            Me.columnPeriod = MyBase.Columns("Period")
            Me.columnBranch = MyBase.Columns("Branch")
            Me.columnProduk = MyBase.Columns("Produk")
            Me.columnProduk1 = MyBase.Columns("Produk1")
            Me.columnJual1 = MyBase.Columns("Jual1")
            Me.columnGp1 = MyBase.Columns("Gp1")
            Me.columnJual2 = MyBase.Columns("Jual2")
            Me.columnGp2 = MyBase.Columns("Gp2")
            Me.columnJual3 = MyBase.Columns("Jual3")
            Me.columnGp3 = MyBase.Columns("Gp3")
            Me.columnJual4 = MyBase.Columns("Jual4")
            Me.columnGp4 = MyBase.Columns("Gp4")
            Me.columnJual5 = MyBase.Columns("Jual5")
            Me.columnGp5 = MyBase.Columns("Gp5")
            Me.columnJual6 = MyBase.Columns("Jual6")
            Me.columnGp6 = MyBase.Columns("Gp6")
            Me.columnJual7 = MyBase.Columns("Jual7")
            Me.columnGp7 = MyBase.Columns("Gp7")
            Me.columnJual8 = MyBase.Columns("Jual8")
            Me.columnGp8 = MyBase.Columns("Gp8")
            Me.columnJual9 = MyBase.Columns("Jual9")
            Me.columnGP9 = MyBase.Columns("GP9")
            Me.columnJual10 = MyBase.Columns("Jual10")
            Me.columnGp10 = MyBase.Columns("Gp10")
            Me.columnJual11 = MyBase.Columns("Jual11")
            Me.columnGp11 = MyBase.Columns("Gp11")
            Me.columnJual12 = MyBase.Columns("Jual12")
            Me.columnGp12 = MyBase.Columns("Gp12")
            Me.columnJual13 = MyBase.Columns("Jual13")
            Me.columnGp13 = MyBase.Columns("Gp13")
            Me.columnJual14 = MyBase.Columns("Jual14")
            Me.columnGp14 = MyBase.Columns("Gp14")
            Me.columnJual15 = MyBase.Columns("Jual15")
            Me.columnGp15 = MyBase.Columns("Gp15")
            Me.columnJual16 = MyBase.Columns("Jual16")
            Me.columnGp16 = MyBase.Columns("Gp16")
            Me.columnJual17 = MyBase.Columns("Jual17")
            Me.columnGp17 = MyBase.Columns("Gp17")
            Me.columnJual18 = MyBase.Columns("Jual18")
            Me.columnGp18 = MyBase.Columns("Gp18")
            Me.columnJual19 = MyBase.Columns("Jual19")
            Me.columnGp19 = MyBase.Columns("Gp19")
            Me.columnJual20 = MyBase.Columns("Jual20")
            Me.columnGp20 = MyBase.Columns("Gp20")
            Me.columnJual21 = MyBase.Columns("Jual21")
            Me.columnGp21 = MyBase.Columns("Gp21")
            Me.columnJual22 = MyBase.Columns("Jual22")
            Me.columnGp22 = MyBase.Columns("Gp22")
            Me.columnJual23 = MyBase.Columns("Jual23")
            Me.columnGp23 = MyBase.Columns("Gp23")
            Me.columnJual24 = MyBase.Columns("Jual24")
            Me.columnGp24 = MyBase.Columns("Gp24")
            Me.columnJual25 = MyBase.Columns("Jual25")
            Me.columnGp25 = MyBase.Columns("Gp25")
            Me.columnJual26 = MyBase.Columns("Jual26")
            Me.columnGp26 = MyBase.Columns("Gp26")
            Me.columnJual27 = MyBase.Columns("Jual27")
            Me.columnGp27 = MyBase.Columns("Gp27")
            Me.columnJual28 = MyBase.Columns("Jual28")
            Me.columnGp28 = MyBase.Columns("Gp28")
            Me.columnJual29 = MyBase.Columns("Jual29")
            Me.columnGp29 = MyBase.Columns("Gp29")
            Me.columnJual30 = MyBase.Columns("Jual30")
            Me.columnGp30 = MyBase.Columns("Gp30")
            Me.columnJual31 = MyBase.Columns("Jual31")
            Me.columnGp31 = MyBase.Columns("Gp31")
            Me.columngroup = MyBase.Columns("group")
            Me.columnitemgroup = MyBase.Columns("itemgroup")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCompany = New Global.System.Data.DataColumn("Company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany)
            Me.columnPeriod = New Global.System.Data.DataColumn("Period", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriod)
            Me.columnBranch = New Global.System.Data.DataColumn("Branch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranch)
            Me.columnProduk = New Global.System.Data.DataColumn("Produk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduk)
            Me.columnProduk1 = New Global.System.Data.DataColumn("Produk1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduk1)
            Me.columnJual1 = New Global.System.Data.DataColumn("Jual1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual1)
            Me.columnGp1 = New Global.System.Data.DataColumn("Gp1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp1)
            Me.columnJual2 = New Global.System.Data.DataColumn("Jual2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual2)
            Me.columnGp2 = New Global.System.Data.DataColumn("Gp2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp2)
            Me.columnJual3 = New Global.System.Data.DataColumn("Jual3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual3)
            Me.columnGp3 = New Global.System.Data.DataColumn("Gp3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp3)
            Me.columnJual4 = New Global.System.Data.DataColumn("Jual4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual4)
            Me.columnGp4 = New Global.System.Data.DataColumn("Gp4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp4)
            Me.columnJual5 = New Global.System.Data.DataColumn("Jual5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual5)
            Me.columnGp5 = New Global.System.Data.DataColumn("Gp5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp5)
            Me.columnJual6 = New Global.System.Data.DataColumn("Jual6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual6)
            Me.columnGp6 = New Global.System.Data.DataColumn("Gp6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp6)
            Me.columnJual7 = New Global.System.Data.DataColumn("Jual7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual7)
            Me.columnGp7 = New Global.System.Data.DataColumn("Gp7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp7)
            Me.columnJual8 = New Global.System.Data.DataColumn("Jual8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual8)
            Me.columnGp8 = New Global.System.Data.DataColumn("Gp8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp8)
            Me.columnJual9 = New Global.System.Data.DataColumn("Jual9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual9)
            Me.columnGP9 = New Global.System.Data.DataColumn("GP9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGP9)
            Me.columnJual10 = New Global.System.Data.DataColumn("Jual10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual10)
            Me.columnGp10 = New Global.System.Data.DataColumn("Gp10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp10)
            Me.columnJual11 = New Global.System.Data.DataColumn("Jual11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual11)
            Me.columnGp11 = New Global.System.Data.DataColumn("Gp11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp11)
            Me.columnJual12 = New Global.System.Data.DataColumn("Jual12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual12)
            Me.columnGp12 = New Global.System.Data.DataColumn("Gp12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp12)
            Me.columnJual13 = New Global.System.Data.DataColumn("Jual13", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual13)
            Me.columnGp13 = New Global.System.Data.DataColumn("Gp13", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp13)
            Me.columnJual14 = New Global.System.Data.DataColumn("Jual14", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual14)
            Me.columnGp14 = New Global.System.Data.DataColumn("Gp14", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp14)
            Me.columnJual15 = New Global.System.Data.DataColumn("Jual15", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual15)
            Me.columnGp15 = New Global.System.Data.DataColumn("Gp15", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp15)
            Me.columnJual16 = New Global.System.Data.DataColumn("Jual16", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual16)
            Me.columnGp16 = New Global.System.Data.DataColumn("Gp16", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp16)
            Me.columnJual17 = New Global.System.Data.DataColumn("Jual17", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual17)
            Me.columnGp17 = New Global.System.Data.DataColumn("Gp17", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp17)
            Me.columnJual18 = New Global.System.Data.DataColumn("Jual18", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual18)
            Me.columnGp18 = New Global.System.Data.DataColumn("Gp18", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp18)
            Me.columnJual19 = New Global.System.Data.DataColumn("Jual19", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual19)
            Me.columnGp19 = New Global.System.Data.DataColumn("Gp19", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp19)
            Me.columnJual20 = New Global.System.Data.DataColumn("Jual20", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual20)
            Me.columnGp20 = New Global.System.Data.DataColumn("Gp20", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp20)
            Me.columnJual21 = New Global.System.Data.DataColumn("Jual21", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual21)
            Me.columnGp21 = New Global.System.Data.DataColumn("Gp21", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp21)
            Me.columnJual22 = New Global.System.Data.DataColumn("Jual22", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual22)
            Me.columnGp22 = New Global.System.Data.DataColumn("Gp22", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp22)
            Me.columnJual23 = New Global.System.Data.DataColumn("Jual23", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual23)
            Me.columnGp23 = New Global.System.Data.DataColumn("Gp23", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp23)
            Me.columnJual24 = New Global.System.Data.DataColumn("Jual24", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual24)
            Me.columnGp24 = New Global.System.Data.DataColumn("Gp24", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp24)
            Me.columnJual25 = New Global.System.Data.DataColumn("Jual25", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual25)
            Me.columnGp25 = New Global.System.Data.DataColumn("Gp25", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp25)
            Me.columnJual26 = New Global.System.Data.DataColumn("Jual26", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual26)
            Me.columnGp26 = New Global.System.Data.DataColumn("Gp26", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp26)
            Me.columnJual27 = New Global.System.Data.DataColumn("Jual27", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual27)
            Me.columnGp27 = New Global.System.Data.DataColumn("Gp27", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp27)
            Me.columnJual28 = New Global.System.Data.DataColumn("Jual28", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual28)
            Me.columnGp28 = New Global.System.Data.DataColumn("Gp28", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp28)
            Me.columnJual29 = New Global.System.Data.DataColumn("Jual29", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual29)
            Me.columnGp29 = New Global.System.Data.DataColumn("Gp29", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp29)
            Me.columnJual30 = New Global.System.Data.DataColumn("Jual30", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual30)
            Me.columnGp30 = New Global.System.Data.DataColumn("Gp30", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp30)
            Me.columnJual31 = New Global.System.Data.DataColumn("Jual31", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJual31)
            Me.columnGp31 = New Global.System.Data.DataColumn("Gp31", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGp31)
            Me.columngroup = New Global.System.Data.DataColumn("group", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngroup)
            Me.columnitemgroup = New Global.System.Data.DataColumn("itemgroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnitemgroup)
            Me.columnProduk.DefaultValue = CType("", String)
            Me.columnProduk1.DefaultValue = CType("", String)
            Me.columnJual1.DefaultValue = CType(0,Decimal)
            Me.columnGp1.DefaultValue = CType(0,Decimal)
            Me.columnJual2.DefaultValue = CType(0,Decimal)
            Me.columnGp2.DefaultValue = CType(0,Decimal)
            Me.columnJual3.DefaultValue = CType(0,Decimal)
            Me.columnGp3.DefaultValue = CType(0,Decimal)
            Me.columnJual4.DefaultValue = CType(0,Decimal)
            Me.columnGp4.DefaultValue = CType(0,Decimal)
            Me.columnJual5.DefaultValue = CType(0,Decimal)
            Me.columnGp5.DefaultValue = CType(0,Decimal)
            Me.columnJual6.DefaultValue = CType(0,Decimal)
            Me.columnGp6.DefaultValue = CType(0,Decimal)
            Me.columnJual7.DefaultValue = CType(0,Decimal)
            Me.columnGp7.DefaultValue = CType(0,Decimal)
            Me.columnJual8.DefaultValue = CType(0,Decimal)
            Me.columnGp8.DefaultValue = CType(0,Decimal)
            Me.columnJual9.DefaultValue = CType(0,Decimal)
            Me.columnGP9.DefaultValue = CType(0,Decimal)
            Me.columnJual10.DefaultValue = CType(0,Decimal)
            Me.columnGp10.DefaultValue = CType(0,Decimal)
            Me.columnJual11.DefaultValue = CType(0,Decimal)
            Me.columnGp11.DefaultValue = CType(0,Decimal)
            Me.columnJual12.DefaultValue = CType(0,Decimal)
            Me.columnGp12.DefaultValue = CType(0,Decimal)
            Me.columnJual13.DefaultValue = CType(0,Decimal)
            Me.columnGp13.DefaultValue = CType(0,Decimal)
            Me.columnJual14.DefaultValue = CType(0,Decimal)
            Me.columnGp14.DefaultValue = CType(0,Decimal)
            Me.columnJual15.DefaultValue = CType(0,Decimal)
            Me.columnGp15.DefaultValue = CType(0,Decimal)
            Me.columnJual16.DefaultValue = CType(0,Decimal)
            Me.columnGp16.DefaultValue = CType(0,Decimal)
            Me.columnJual17.DefaultValue = CType(0,Decimal)
            Me.columnGp17.DefaultValue = CType(0,Decimal)
            Me.columnJual18.DefaultValue = CType(0,Decimal)
            Me.columnGp18.DefaultValue = CType(0,Decimal)
            Me.columnJual19.DefaultValue = CType(0,Decimal)
            Me.columnGp19.DefaultValue = CType(0,Decimal)
            Me.columnJual20.DefaultValue = CType(0,Decimal)
            Me.columnGp20.DefaultValue = CType(0,Decimal)
            Me.columnJual21.DefaultValue = CType(0,Decimal)
            Me.columnGp21.DefaultValue = CType(0,Decimal)
            Me.columnJual22.DefaultValue = CType(0,Decimal)
            Me.columnGp22.DefaultValue = CType(0,Decimal)
            Me.columnJual23.DefaultValue = CType(0,Decimal)
            Me.columnGp23.DefaultValue = CType(0,Decimal)
            Me.columnJual24.DefaultValue = CType(0,Decimal)
            Me.columnGp24.DefaultValue = CType(0,Decimal)
            Me.columnJual25.DefaultValue = CType(0,Decimal)
            Me.columnGp25.DefaultValue = CType(0,Decimal)
            Me.columnJual26.DefaultValue = CType(0,Decimal)
            Me.columnGp26.DefaultValue = CType(0,Decimal)
            Me.columnJual27.DefaultValue = CType(0,Decimal)
            Me.columnGp27.DefaultValue = CType(0,Decimal)
            Me.columnJual28.DefaultValue = CType(0,Decimal)
            Me.columnGp28.DefaultValue = CType(0,Decimal)
            Me.columnJual29.DefaultValue = CType(0,Decimal)
            Me.columnGp29.DefaultValue = CType(0,Decimal)
            Me.columnJual30.DefaultValue = CType(0,Decimal)
            Me.columnGp30.DefaultValue = CType(0,Decimal)
            Me.columnJual31.DefaultValue = CType(0,Decimal)
            Me.columnGp31.DefaultValue = CType(0,Decimal)
            Me.columngroup.DefaultValue = CType(0,Short)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtGPRow() As DtGPRow
            Return CType(Me.NewRow,DtGPRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtGPRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtGPRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DtGPRowChangedEvent) Is Nothing) Then
                RaiseEvent DtGPRowChanged(Me, New DtGPRowChangeEvent(CType(e.Row,DtGPRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DtGPRowChangingEvent) Is Nothing) Then
                RaiseEvent DtGPRowChanging(Me, New DtGPRowChangeEvent(CType(e.Row,DtGPRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DtGPRowDeletedEvent) Is Nothing) Then
                RaiseEvent DtGPRowDeleted(Me, New DtGPRowChangeEvent(CType(e.Row,DtGPRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DtGPRowDeletingEvent) Is Nothing) Then
                RaiseEvent DtGPRowDeleting(Me, New DtGPRowChangeEvent(CType(e.Row,DtGPRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtGPRow(ByVal row As DtGPRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSLapPenjualan = New DSLapPenjualan()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DtGPDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DtRekapJualDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtRekapJualRow)
        
        Private columncompany As Global.System.Data.DataColumn
        
        Private columnperiode As Global.System.Data.DataColumn
        
        Private columncabang As Global.System.Data.DataColumn
        
        Private columngroup As Global.System.Data.DataColumn
        
        Private columnnoinv As Global.System.Data.DataColumn
        
        Private columntglinv As Global.System.Data.DataColumn
        
        Private columnkodefaktur As Global.System.Data.DataColumn
        
        Private columnnofaktur As Global.System.Data.DataColumn
        
        Private columnsales As Global.System.Data.DataColumn
        
        Private columncustomer As Global.System.Data.DataColumn
        
        Private column1produk As Global.System.Data.DataColumn
        
        Private column1unit As Global.System.Data.DataColumn
        
        Private column1Rp As Global.System.Data.DataColumn
        
        Private column2produk As Global.System.Data.DataColumn
        
        Private column2unit As Global.System.Data.DataColumn
        
        Private column2rp As Global.System.Data.DataColumn
        
        Private column3produk As Global.System.Data.DataColumn
        
        Private column3unit As Global.System.Data.DataColumn
        
        Private column3rp As Global.System.Data.DataColumn
        
        Private column4produk As Global.System.Data.DataColumn
        
        Private column4unit As Global.System.Data.DataColumn
        
        Private column4rp As Global.System.Data.DataColumn
        
        Private column5produk As Global.System.Data.DataColumn
        
        Private column5unit As Global.System.Data.DataColumn
        
        Private column5rp As Global.System.Data.DataColumn
        
        Private column6produk As Global.System.Data.DataColumn
        
        Private column6unit As Global.System.Data.DataColumn
        
        Private column6rp As Global.System.Data.DataColumn
        
        Private column7produk As Global.System.Data.DataColumn
        
        Private column7unit As Global.System.Data.DataColumn
        
        Private column7rp As Global.System.Data.DataColumn
        
        Private column8produk As Global.System.Data.DataColumn
        
        Private column8unit As Global.System.Data.DataColumn
        
        Private column8rp As Global.System.Data.DataColumn
        
        Private column9produk As Global.System.Data.DataColumn
        
        Private column9unit As Global.System.Data.DataColumn
        
        Private column9rp As Global.System.Data.DataColumn
        
        Private column10produk As Global.System.Data.DataColumn
        
        Private column10unit As Global.System.Data.DataColumn
        
        Private column10rp As Global.System.Data.DataColumn
        
        Private columnjam_topup As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtRekapJual"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property companyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncompany
            End Get
        End Property
        
        Public Event DtRekapJualRowChanging As DtRekapJualRowChangeEventHandler
        
        Public Event DtRekapJualRowChanged As DtRekapJualRowChangeEventHandler
        
        Public Event DtRekapJualRowDeleting As DtRekapJualRowChangeEventHandler
        
        Public Event DtRekapJualRowDeleted As DtRekapJualRowChangeEventHandler
        
    End Class
    
End Class

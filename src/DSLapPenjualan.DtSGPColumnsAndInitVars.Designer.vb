Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtSGPDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtSGPRow)
        
        Private columngroup As Global.System.Data.DataColumn
        
        Private columnline As Global.System.Data.DataColumn
        
        Private columnket As Global.System.Data.DataColumn
        
        Private column1trp As Global.System.Data.DataColumn
        
        Private column1pcs As Global.System.Data.DataColumn
        
        Private column1grp As Global.System.Data.DataColumn
        
        Private column2trp As Global.System.Data.DataColumn
        
        Private column2pcs As Global.System.Data.DataColumn
        
        Private column2grp As Global.System.Data.DataColumn
        
        Private column3trp As Global.System.Data.DataColumn
        
        Private column3pcs As Global.System.Data.DataColumn
        
        Private column3grp As Global.System.Data.DataColumn
        
        Private column4trp As Global.System.Data.DataColumn
        
        Private column4pcs As Global.System.Data.DataColumn
        
        Private column4grp As Global.System.Data.DataColumn
        
        Private column5trp As Global.System.Data.DataColumn
        
        Private column5pcs As Global.System.Data.DataColumn
        
        Private column5grp As Global.System.Data.DataColumn
        
        Private column6trp As Global.System.Data.DataColumn
        
        Private column6pcs As Global.System.Data.DataColumn
        
        Private column6grp As Global.System.Data.DataColumn
        
        Private column7trp As Global.System.Data.DataColumn
        
        Private column7pcs As Global.System.Data.DataColumn
        
        Private column7grp As Global.System.Data.DataColumn
        
        Private column8trp As Global.System.Data.DataColumn
        
        Private column8pcs As Global.System.Data.DataColumn
        
        Private column8grp As Global.System.Data.DataColumn
        
        Private column9trp As Global.System.Data.DataColumn
        
        Private column9pcs As Global.System.Data.DataColumn
        
        Private column9grp As Global.System.Data.DataColumn
        
        Private column10trp As Global.System.Data.DataColumn
        
        Private column10pcs As Global.System.Data.DataColumn
        
        Private column10grp As Global.System.Data.DataColumn
        
        Private column11trp As Global.System.Data.DataColumn
        
        Private column11pcs As Global.System.Data.DataColumn
        
        Private column11grp As Global.System.Data.DataColumn
        
        Private column12trp As Global.System.Data.DataColumn
        
        Private column12pcs As Global.System.Data.DataColumn
        
        Private column12grp As Global.System.Data.DataColumn
        
        Private column13trp As Global.System.Data.DataColumn
        
        Private column13pcs As Global.System.Data.DataColumn
        
        Private column13grp As Global.System.Data.DataColumn
        
        Private column14trp As Global.System.Data.DataColumn
        
        Private column14pcs As Global.System.Data.DataColumn
        
        Private column14grp As Global.System.Data.DataColumn
        
        Private column15trp As Global.System.Data.DataColumn
        
        Private column15pcs As Global.System.Data.DataColumn
        
        Private column15grp As Global.System.Data.DataColumn
        
        Private column16trp As Global.System.Data.DataColumn
        
        Private column16pcs As Global.System.Data.DataColumn
        
        Private column16grp As Global.System.Data.DataColumn
        
        Private column17trp As Global.System.Data.DataColumn
        
        Private column17pcs As Global.System.Data.DataColumn
        
        Private column17grp As Global.System.Data.DataColumn
        
        Private column18trp As Global.System.Data.DataColumn
        
        Private column18pcs As Global.System.Data.DataColumn
        
        Private column18grp As Global.System.Data.DataColumn
        
        Private column19trp As Global.System.Data.DataColumn
        
        Private column19pcs As Global.System.Data.DataColumn
        
        Private column19grp As Global.System.Data.DataColumn
        
        Private column20trp As Global.System.Data.DataColumn
        
        Private column20pcs As Global.System.Data.DataColumn
        
        Private column20grp As Global.System.Data.DataColumn
        
        Private column21trp As Global.System.Data.DataColumn
        
        Private column21pcs As Global.System.Data.DataColumn
        
        Private column21grp As Global.System.Data.DataColumn
        
        Private column22trp As Global.System.Data.DataColumn
        
        Private column22pcs As Global.System.Data.DataColumn
        
        Private column22grp As Global.System.Data.DataColumn
        
        Private column23trp As Global.System.Data.DataColumn
        
        Private column23pcs As Global.System.Data.DataColumn
        
        Private column23grp As Global.System.Data.DataColumn
        
        Private column24trp As Global.System.Data.DataColumn
        
        Private column24pcs As Global.System.Data.DataColumn
        
        Private column24grp As Global.System.Data.DataColumn
        
        Private column25trp As Global.System.Data.DataColumn
        
        Private column25pcs As Global.System.Data.DataColumn
        
        Private column25grp As Global.System.Data.DataColumn
        
        Private column26trp As Global.System.Data.DataColumn
        
        Private column26pcs As Global.System.Data.DataColumn
        
        Private column26grp As Global.System.Data.DataColumn
        
        Private column27trp As Global.System.Data.DataColumn
        
        Private column27pcs As Global.System.Data.DataColumn
        
        Private column27grp As Global.System.Data.DataColumn
        
        Private column28trp As Global.System.Data.DataColumn
        
        Private column28pcs As Global.System.Data.DataColumn
        
        Private column28grp As Global.System.Data.DataColumn
        
        Private column29trp As Global.System.Data.DataColumn
        
        Private column29pcs As Global.System.Data.DataColumn
        
        Private column29grp As Global.System.Data.DataColumn
        
        Private column30trp As Global.System.Data.DataColumn
        
        Private column30pcs As Global.System.Data.DataColumn
        
        Private column30grp As Global.System.Data.DataColumn
        
        Private column31trp As Global.System.Data.DataColumn
        
        Private column31pcs As Global.System.Data.DataColumn
        
        Private column31grp As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columngroup = MyBase.Columns("group")
            Me.columnline = MyBase.Columns("line")
            Me.columnket = MyBase.Columns("ket")
            Me.column1trp = MyBase.Columns("1trp")
            Me.column1pcs = MyBase.Columns("1pcs")
            Me.column1grp = MyBase.Columns("1grp")
            Me.column2trp = MyBase.Columns("2trp")
            Me.column2pcs = MyBase.Columns("2pcs")
            Me.column2grp = MyBase.Columns("2grp")
            Me.column3trp = MyBase.Columns("3trp")
            Me.column3pcs = MyBase.Columns("3pcs")
            Me.column3grp = MyBase.Columns("3grp")
            Me.column4trp = MyBase.Columns("4trp")
            Me.column4pcs = MyBase.Columns("4pcs")
            Me.column4grp = MyBase.Columns("4grp")
            Me.column5trp = MyBase.Columns("5trp")
            Me.column5pcs = MyBase.Columns("5pcs")
            Me.column5grp = MyBase.Columns("5grp")
            Me.column6trp = MyBase.Columns("6trp")
            Me.column6pcs = MyBase.Columns("6pcs")
            Me.column6grp = MyBase.Columns("6grp")
            Me.column7trp = MyBase.Columns("7trp")
            Me.column7pcs = MyBase.Columns("7pcs")
            Me.column7grp = MyBase.Columns("7grp")
            Me.column8trp = MyBase.Columns("8trp")
            Me.column8pcs = MyBase.Columns("8pcs")
            Me.column8grp = MyBase.Columns("8grp")
            Me.column9trp = MyBase.Columns("9trp")
            Me.column9pcs = MyBase.Columns("9pcs")
            Me.column9grp = MyBase.Columns("9grp")
            Me.column10trp = MyBase.Columns("10trp")
            Me.column10pcs = MyBase.Columns("10pcs")
            Me.column10grp = MyBase.Columns("10grp")
            Me.column11trp = MyBase.Columns("11trp")
            Me.column11pcs = MyBase.Columns("11pcs")
            Me.column11grp = MyBase.Columns("11grp")
            Me.column12trp = MyBase.Columns("12trp")
            Me.column12pcs = MyBase.Columns("12pcs")
            Me.column12grp = MyBase.Columns("12grp")
            Me.column13trp = MyBase.Columns("13trp")
            Me.column13pcs = MyBase.Columns("13pcs")
            Me.column13grp = MyBase.Columns("13grp")
            Me.column14trp = MyBase.Columns("14trp")
            Me.column14pcs = MyBase.Columns("14pcs")
            Me.column14grp = MyBase.Columns("14grp")
            Me.column15trp = MyBase.Columns("15trp")
            Me.column15pcs = MyBase.Columns("15pcs")
            Me.column15grp = MyBase.Columns("15grp")
            Me.column16trp = MyBase.Columns("16trp")
            Me.column16pcs = MyBase.Columns("16pcs")
            Me.column16grp = MyBase.Columns("16grp")
            Me.column17trp = MyBase.Columns("17trp")
            Me.column17pcs = MyBase.Columns("17pcs")
            Me.column17grp = MyBase.Columns("17grp")
            Me.column18trp = MyBase.Columns("18trp")
            Me.column18pcs = MyBase.Columns("18pcs")
            Me.column18grp = MyBase.Columns("18grp")
            Me.column19trp = MyBase.Columns("19trp")
            Me.column19pcs = MyBase.Columns("19pcs")
            Me.column19grp = MyBase.Columns("19grp")
            Me.column20trp = MyBase.Columns("20trp")
            Me.column20pcs = MyBase.Columns("20pcs")
            Me.column20grp = MyBase.Columns("20grp")
            Me.column21trp = MyBase.Columns("21trp")
            Me.column21pcs = MyBase.Columns("21pcs")
            Me.column21grp = MyBase.Columns("21grp")
            Me.column22trp = MyBase.Columns("22trp")
            Me.column22pcs = MyBase.Columns("22pcs")
            Me.column22grp = MyBase.Columns("22grp")
            Me.column23trp = MyBase.Columns("23trp")
            Me.column23pcs = MyBase.Columns("23pcs")
            Me.column23grp = MyBase.Columns("23grp")
            Me.column24trp = MyBase.Columns("24trp")
            Me.column24pcs = MyBase.Columns("24pcs")
            Me.column24grp = MyBase.Columns("24grp")
            Me.column25trp = MyBase.Columns("25trp")
            Me.column25pcs = MyBase.Columns("25pcs")
            Me.column25grp = MyBase.Columns("25grp")
            Me.column26trp = MyBase.Columns("26trp")
            Me.column26pcs = MyBase.Columns("26pcs")
            Me.column26grp = MyBase.Columns("26grp")
            Me.column27trp = MyBase.Columns("27trp")
            Me.column27pcs = MyBase.Columns("27pcs")
            Me.column27grp = MyBase.Columns("27grp")
            Me.column28trp = MyBase.Columns("28trp")
            Me.column28pcs = MyBase.Columns("28pcs")
            Me.column28grp = MyBase.Columns("28grp")
            Me.column29trp = MyBase.Columns("29trp")
            Me.column29pcs = MyBase.Columns("29pcs")
            Me.column29grp = MyBase.Columns("29grp")
            Me.column30trp = MyBase.Columns("30trp")
            Me.column30pcs = MyBase.Columns("30pcs")
            Me.column30grp = MyBase.Columns("30grp")
            Me.column31trp = MyBase.Columns("31trp")
            Me.column31pcs = MyBase.Columns("31pcs")
            Me.column31grp = MyBase.Columns("31grp")
        End Sub
        
    End Class
    
End Class

Option Strict Off
Option Explicit On

Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtEvaluasiDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtEvaluasiRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDtEvaluasiRow(ByVal row As DtEvaluasiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDtEvaluasiRow( _
                    ByVal team As String,  _
                    ByVal sales As String,  _
                    ByVal tgl_masuk As Date,  _
                    ByVal jabatan As String,  _
                    ByVal wil As String,  _
                    ByVal tot_poin As Decimal,  _
                    ByVal Dep_sev_max_bobot As Decimal,  _
                    ByVal Dep_sev_target As Long,  _
                    ByVal Dep_sev_real As Long,  _
                    ByVal Dep_sev_point_bobot As Decimal,  _
                    ByVal Dep_sev_tot_point As Decimal,  _
                    ByVal Dep_sevN_max_bobot As Decimal,  _
                    ByVal Dep_sevN_target As Long,  _
                    ByVal Dep_sevN_real As Long,  _
                    ByVal Dep_sevN_point_bobot As Decimal,  _
                    ByVal Dep_sevN_tot_point As Decimal,  _
                    ByVal Dep_Mul_max_bobot As Decimal,  _
                    ByVal Dep_Mul_target As Long,  _
                    ByVal Dep_Mul_real As Long,  _
                    ByVal Dep_Mul_point_bobot As Decimal,  _
                    ByVal Dep_Mul_tot_point As Decimal,  _
                    ByVal Dep_MulN_max_bobot As Decimal,  _
                    ByVal Dep_MulN_target As Long,  _
                    ByVal Dep_MulN_real As Long,  _
                    ByVal Dep_MulN_point_bobot As Decimal,  _
                    ByVal Dep_MulN_tot_point As Decimal,  _
                    ByVal Dep_vch_max_bobot As Decimal,  _
                    ByVal Dep_vch_target As Long,  _
                    ByVal Dep_vch_real As Long,  _
                    ByVal Dep_vch_point_bobot As Decimal,  _
                    ByVal Dep_vch_tot_point As Decimal,  _
                    ByVal Dep_vchN_max_bobot As Decimal,  _
                    ByVal Dep_vchN_target As Long,  _
                    ByVal Dep_vchN_real As Long,  _
                    ByVal Dep_vchN_point_bobot As Decimal,  _
                    ByVal Dep_vchN_tot_point As Decimal,  _
                    ByVal Dep_sp_max_bobot As Decimal,  _
                    ByVal Dep_sp_target As Long,  _
                    ByVal Dep_sp_real As Long,  _
                    ByVal Dep_sp_point_bobot As Decimal,  _
                    ByVal Dep_sp_tot_point As Decimal,  _
                    ByVal Dep_spN_max_bobot As Decimal,  _
                    ByVal Dep_spN_target As Long,  _
                    ByVal Dep_spN_real As Long,  _
                    ByVal Dep_spN_point_bobot As Decimal,  _
                    ByVal Dep_spN_tot_point As Decimal,  _
                    ByVal Dep_hdr_max_bobot As Decimal,  _
                    ByVal Dep_hdr_target As Long,  _
                    ByVal Dep_hdr_real As Long,  _
                    ByVal Dep_hdr_point_bobot As Decimal,  _
                    ByVal Dep_hdr_tot_point As Decimal,  _
                    ByVal nik As String) As DtEvaluasiRow
            Dim rowDtEvaluasiRow As DtEvaluasiRow = CType(Me.NewRow,DtEvaluasiRow)
            Dim columnValuesArray() As Object = New Object() {team, sales, tgl_masuk, jabatan, wil, tot_poin, Dep_sev_max_bobot, Dep_sev_target, Dep_sev_real, Dep_sev_point_bobot, Dep_sev_tot_point, Dep_sevN_max_bobot, Dep_sevN_target, Dep_sevN_real, Dep_sevN_point_bobot, Dep_sevN_tot_point, Dep_Mul_max_bobot, Dep_Mul_target, Dep_Mul_real, Dep_Mul_point_bobot, Dep_Mul_tot_point, Dep_MulN_max_bobot, Dep_MulN_target, Dep_MulN_real, Dep_MulN_point_bobot, Dep_MulN_tot_point, Dep_vch_max_bobot, Dep_vch_target, Dep_vch_real, Dep_vch_point_bobot, Dep_vch_tot_point, Dep_vchN_max_bobot, Dep_vchN_target, Dep_vchN_real, Dep_vchN_point_bobot, Dep_vchN_tot_point, Dep_sp_max_bobot, Dep_sp_target, Dep_sp_real, Dep_sp_point_bobot, Dep_sp_tot_point, Dep_spN_max_bobot, Dep_spN_target, Dep_spN_real, Dep_spN_point_bobot, Dep_spN_tot_point, Dep_hdr_max_bobot, Dep_hdr_target, Dep_hdr_real, Dep_hdr_point_bobot, Dep_hdr_tot_point, nik}
            rowDtEvaluasiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtEvaluasiRow)
            Return rowDtEvaluasiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtEvaluasiDataTable = CType(MyBase.Clone,DtEvaluasiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtEvaluasiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnteam = MyBase.Columns("team")
            Me.columnsales = MyBase.Columns("sales")
            Me.columntgl_masuk = MyBase.Columns("tgl_masuk")
            Me.columnjabatan = MyBase.Columns("jabatan")
            Me.columnwil = MyBase.Columns("wil")
            Me.columntot_poin = MyBase.Columns("tot_poin")
            Me.columnDep_sev_max_bobot = MyBase.Columns("Dep_sev_max_bobot")
            Me.columnDep_sev_target = MyBase.Columns("Dep_sev_target")
            Me.columnDep_sev_real = MyBase.Columns("Dep_sev_real")
            Me.columnDep_sev_point_bobot = MyBase.Columns("Dep_sev_point_bobot")
            Me.columnDep_sev_tot_point = MyBase.Columns("Dep_sev_tot_point")
            Me.columnDep_sevN_max_bobot = MyBase.Columns("Dep_sevN_max_bobot")
            Me.columnDep_sevN_target = MyBase.Columns("Dep_sevN_target")
            Me.columnDep_sevN_real = MyBase.Columns("Dep_sevN_real")
            Me.columnDep_sevN_point_bobot = MyBase.Columns("Dep_sevN_point_bobot")
            Me.columnDep_sevN_tot_point = MyBase.Columns("Dep_sevN_tot_point")
            Me.columnDep_Mul_max_bobot = MyBase.Columns("Dep_Mul_max_bobot")
            Me.columnDep_Mul_target = MyBase.Columns("Dep_Mul_target")
            Me.columnDep_Mul_real = MyBase.Columns("Dep_Mul_real")
            Me.columnDep_Mul_point_bobot = MyBase.Columns("Dep_Mul_point_bobot")
            Me.columnDep_Mul_tot_point = MyBase.Columns("Dep_Mul_tot_point")
            Me.columnDep_MulN_max_bobot = MyBase.Columns("Dep_MulN_max_bobot")
            Me.columnDep_MulN_target = MyBase.Columns("Dep_MulN_target")
            Me.columnDep_MulN_real = MyBase.Columns("Dep_MulN_real")
            Me.columnDep_MulN_point_bobot = MyBase.Columns("Dep_MulN_point_bobot")
            Me.columnDep_MulN_tot_point = MyBase.Columns("Dep_MulN_tot_point")
            Me.columnDep_vch_max_bobot = MyBase.Columns("Dep_vch_max_bobot")
            Me.columnDep_vch_target = MyBase.Columns("Dep_vch_target")
            Me.columnDep_vch_real = MyBase.Columns("Dep_vch_real")
            Me.columnDep_vch_point_bobot = MyBase.Columns("Dep_vch_point_bobot")
            Me.columnDep_vch_tot_point = MyBase.Columns("Dep_vch_tot_point")
            Me.columnDep_vchN_max_bobot = MyBase.Columns("Dep_vchN_max_bobot")
            Me.columnDep_vchN_target = MyBase.Columns("Dep_vchN_target")
            Me.columnDep_vchN_real = MyBase.Columns("Dep_vchN_real")
            Me.columnDep_vchN_point_bobot = MyBase.Columns("Dep_vchN_point_bobot")
            Me.columnDep_vchN_tot_point = MyBase.Columns("Dep_vchN_tot_point")
            Me.columnDep_sp_max_bobot = MyBase.Columns("Dep_sp_max_bobot")
            Me.columnDep_sp_target = MyBase.Columns("Dep_sp_target")
            Me.columnDep_sp_real = MyBase.Columns("Dep_sp_real")
            Me.columnDep_sp_point_bobot = MyBase.Columns("Dep_sp_point_bobot")
            Me.columnDep_sp_tot_point = MyBase.Columns("Dep_sp_tot_point")
            Me.columnDep_spN_max_bobot = MyBase.Columns("Dep_spN_max_bobot")
            Me.columnDep_spN_target = MyBase.Columns("Dep_spN_target")
            Me.columnDep_spN_real = MyBase.Columns("Dep_spN_real")
            Me.columnDep_spN_point_bobot = MyBase.Columns("Dep_spN_point_bobot")
            Me.columnDep_spN_tot_point = MyBase.Columns("Dep_spN_tot_point")
            Me.columnDep_hdr_max_bobot = MyBase.Columns("Dep_hdr_max_bobot")
            Me.columnDep_hdr_target = MyBase.Columns("Dep_hdr_target")
            Me.columnDep_hdr_real = MyBase.Columns("Dep_hdr_real")
            Me.columnDep_hdr_point_bobot = MyBase.Columns("Dep_hdr_point_bobot")
            Me.columnDep_hdr_tot_point = MyBase.Columns("Dep_hdr_tot_point")
            Me.columnnik = MyBase.Columns("nik")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnteam = New Global.System.Data.DataColumn("team", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnteam)
            Me.columnsales = New Global.System.Data.DataColumn("sales", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsales)
            Me.columntgl_masuk = New Global.System.Data.DataColumn("tgl_masuk", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl_masuk)
            Me.columnjabatan = New Global.System.Data.DataColumn("jabatan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabatan)
            Me.columnwil = New Global.System.Data.DataColumn("wil", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwil)
            Me.columntot_poin = New Global.System.Data.DataColumn("tot_poin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_poin)
            Me.columnDep_sev_max_bobot = New Global.System.Data.DataColumn("Dep_sev_max_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sev_max_bobot)
            Me.columnDep_sev_target = New Global.System.Data.DataColumn("Dep_sev_target", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sev_target)
            Me.columnDep_sev_real = New Global.System.Data.DataColumn("Dep_sev_real", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sev_real)
            Me.columnDep_sev_point_bobot = New Global.System.Data.DataColumn("Dep_sev_point_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sev_point_bobot)
            Me.columnDep_sev_tot_point = New Global.System.Data.DataColumn("Dep_sev_tot_point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sev_tot_point)
            Me.columnDep_sevN_max_bobot = New Global.System.Data.DataColumn("Dep_sevN_max_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sevN_max_bobot)
            Me.columnDep_sevN_target = New Global.System.Data.DataColumn("Dep_sevN_target", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sevN_target)
            Me.columnDep_sevN_real = New Global.System.Data.DataColumn("Dep_sevN_real", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sevN_real)
            Me.columnDep_sevN_point_bobot = New Global.System.Data.DataColumn("Dep_sevN_point_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sevN_point_bobot)
            Me.columnDep_sevN_tot_point = New Global.System.Data.DataColumn("Dep_sevN_tot_point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sevN_tot_point)
            Me.columnDep_Mul_max_bobot = New Global.System.Data.DataColumn("Dep_Mul_max_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_Mul_max_bobot)
            Me.columnDep_Mul_target = New Global.System.Data.DataColumn("Dep_Mul_target", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_Mul_target)
            Me.columnDep_Mul_real = New Global.System.Data.DataColumn("Dep_Mul_real", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_Mul_real)
            Me.columnDep_Mul_point_bobot = New Global.System.Data.DataColumn("Dep_Mul_point_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_Mul_point_bobot)
            Me.columnDep_Mul_tot_point = New Global.System.Data.DataColumn("Dep_Mul_tot_point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_Mul_tot_point)
            Me.columnDep_MulN_max_bobot = New Global.System.Data.DataColumn("Dep_MulN_max_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_MulN_max_bobot)
            Me.columnDep_MulN_target = New Global.System.Data.DataColumn("Dep_MulN_target", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_MulN_target)
            Me.columnDep_MulN_real = New Global.System.Data.DataColumn("Dep_MulN_real", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_MulN_real)
            Me.columnDep_MulN_point_bobot = New Global.System.Data.DataColumn("Dep_MulN_point_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_MulN_point_bobot)
            Me.columnDep_MulN_tot_point = New Global.System.Data.DataColumn("Dep_MulN_tot_point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_MulN_tot_point)
            Me.columnDep_vch_max_bobot = New Global.System.Data.DataColumn("Dep_vch_max_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_vch_max_bobot)
            Me.columnDep_vch_target = New Global.System.Data.DataColumn("Dep_vch_target", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_vch_target)
            Me.columnDep_vch_real = New Global.System.Data.DataColumn("Dep_vch_real", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_vch_real)
            Me.columnDep_vch_point_bobot = New Global.System.Data.DataColumn("Dep_vch_point_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_vch_point_bobot)
            Me.columnDep_vch_tot_point = New Global.System.Data.DataColumn("Dep_vch_tot_point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_vch_tot_point)
            Me.columnDep_vchN_max_bobot = New Global.System.Data.DataColumn("Dep_vchN_max_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_vchN_max_bobot)
            Me.columnDep_vchN_target = New Global.System.Data.DataColumn("Dep_vchN_target", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_vchN_target)
            Me.columnDep_vchN_real = New Global.System.Data.DataColumn("Dep_vchN_real", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_vchN_real)
            Me.columnDep_vchN_point_bobot = New Global.System.Data.DataColumn("Dep_vchN_point_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_vchN_point_bobot)
            Me.columnDep_vchN_tot_point = New Global.System.Data.DataColumn("Dep_vchN_tot_point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_vchN_tot_point)
            Me.columnDep_sp_max_bobot = New Global.System.Data.DataColumn("Dep_sp_max_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sp_max_bobot)
            Me.columnDep_sp_target = New Global.System.Data.DataColumn("Dep_sp_target", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sp_target)
            Me.columnDep_sp_real = New Global.System.Data.DataColumn("Dep_sp_real", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sp_real)
            Me.columnDep_sp_point_bobot = New Global.System.Data.DataColumn("Dep_sp_point_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sp_point_bobot)
            Me.columnDep_sp_tot_point = New Global.System.Data.DataColumn("Dep_sp_tot_point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_sp_tot_point)
            Me.columnDep_spN_max_bobot = New Global.System.Data.DataColumn("Dep_spN_max_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_spN_max_bobot)
            Me.columnDep_spN_target = New Global.System.Data.DataColumn("Dep_spN_target", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_spN_target)
            Me.columnDep_spN_real = New Global.System.Data.DataColumn("Dep_spN_real", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_spN_real)
            Me.columnDep_spN_point_bobot = New Global.System.Data.DataColumn("Dep_spN_point_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_spN_point_bobot)
            Me.columnDep_spN_tot_point = New Global.System.Data.DataColumn("Dep_spN_tot_point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_spN_tot_point)
            Me.columnDep_hdr_max_bobot = New Global.System.Data.DataColumn("Dep_hdr_max_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_hdr_max_bobot)
            Me.columnDep_hdr_target = New Global.System.Data.DataColumn("Dep_hdr_target", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_hdr_target)
            Me.columnDep_hdr_real = New Global.System.Data.DataColumn("Dep_hdr_real", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_hdr_real)
            Me.columnDep_hdr_point_bobot = New Global.System.Data.DataColumn("Dep_hdr_point_bobot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_hdr_point_bobot)
            Me.columnDep_hdr_tot_point = New Global.System.Data.DataColumn("Dep_hdr_tot_point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDep_hdr_tot_point)
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnteam.DefaultValue = CType("",String)
            Me.columnsales.DefaultValue = CType("",String)
            Me.columnjabatan.DefaultValue = CType("",String)
            Me.columnwil.DefaultValue = CType("",String)
            Me.columntot_poin.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_sev_max_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_sev_target.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_sev_real.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_sev_point_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_sev_tot_point.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_sevN_max_bobot.Caption = "Dep_sev_max_bobot"
            Me.columnDep_sevN_max_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_sevN_target.Caption = "Dep_sev_target"
            Me.columnDep_sevN_target.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_sevN_real.Caption = "Dep_sev_real"
            Me.columnDep_sevN_real.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_sevN_point_bobot.Caption = "Dep_sev_point_bobot"
            Me.columnDep_sevN_point_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_sevN_tot_point.Caption = "Dep_sev_tot_point"
            Me.columnDep_sevN_tot_point.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_Mul_max_bobot.Caption = "Dep_sev_max_bobot"
            Me.columnDep_Mul_max_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_Mul_target.Caption = "Dep_sev_target"
            Me.columnDep_Mul_target.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_Mul_real.Caption = "Dep_sev_real"
            Me.columnDep_Mul_real.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_Mul_point_bobot.Caption = "Dep_sev_point_bobot"
            Me.columnDep_Mul_point_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_Mul_tot_point.Caption = "Dep_sev_tot_point"
            Me.columnDep_Mul_tot_point.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_MulN_max_bobot.Caption = "Dep_sev_max_bobot"
            Me.columnDep_MulN_max_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_MulN_target.Caption = "Dep_sev_target"
            Me.columnDep_MulN_target.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_MulN_real.Caption = "Dep_sev_real"
            Me.columnDep_MulN_real.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_MulN_point_bobot.Caption = "Dep_sev_point_bobot"
            Me.columnDep_MulN_point_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_MulN_tot_point.Caption = "Dep_sev_tot_point"
            Me.columnDep_MulN_tot_point.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_vch_max_bobot.Caption = "Dep_sev_max_bobot"
            Me.columnDep_vch_max_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_vch_target.Caption = "Dep_sev_target"
            Me.columnDep_vch_target.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_vch_real.Caption = "Dep_sev_real"
            Me.columnDep_vch_real.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_vch_point_bobot.Caption = "Dep_sev_point_bobot"
            Me.columnDep_vch_point_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_vch_tot_point.Caption = "Dep_sev_tot_point"
            Me.columnDep_vch_tot_point.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_vchN_max_bobot.Caption = "Dep_sev_max_bobot"
            Me.columnDep_vchN_max_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_vchN_target.Caption = "Dep_sev_target"
            Me.columnDep_vchN_target.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_vchN_real.Caption = "Dep_sev_real"
            Me.columnDep_vchN_real.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_vchN_point_bobot.Caption = "Dep_sev_point_bobot"
            Me.columnDep_vchN_point_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_vchN_tot_point.Caption = "Dep_sev_tot_point"
            Me.columnDep_vchN_tot_point.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_sp_max_bobot.Caption = "Dep_sev_max_bobot"
            Me.columnDep_sp_max_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_sp_target.Caption = "Dep_sev_target"
            Me.columnDep_sp_target.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_sp_real.Caption = "Dep_sev_real"
            Me.columnDep_sp_real.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_sp_point_bobot.Caption = "Dep_sev_point_bobot"
            Me.columnDep_sp_point_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_sp_tot_point.Caption = "Dep_sev_tot_point"
            Me.columnDep_sp_tot_point.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_spN_max_bobot.Caption = "Dep_sev_max_bobot"
            Me.columnDep_spN_max_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_spN_target.Caption = "Dep_sev_target"
            Me.columnDep_spN_target.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_spN_real.Caption = "Dep_sev_real"
            Me.columnDep_spN_real.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_spN_point_bobot.Caption = "Dep_sev_point_bobot"
            Me.columnDep_spN_point_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_spN_tot_point.Caption = "Dep_sev_tot_point"
            Me.columnDep_spN_tot_point.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_hdr_max_bobot.Caption = "Dep_sev_max_bobot"
            Me.columnDep_hdr_max_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_hdr_target.Caption = "Dep_sev_target"
            Me.columnDep_hdr_target.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_hdr_real.Caption = "Dep_sev_real"
            Me.columnDep_hdr_real.DefaultValue = CType(CType(0,Long),Long)
            Me.columnDep_hdr_point_bobot.Caption = "Dep_sev_point_bobot"
            Me.columnDep_hdr_point_bobot.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDep_hdr_tot_point.Caption = "Dep_sev_tot_point"
            Me.columnDep_hdr_tot_point.DefaultValue = CType(CType(0,Decimal),Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtEvaluasiRow() As DtEvaluasiRow
            Return CType(Me.NewRow,DtEvaluasiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtEvaluasiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtEvaluasiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtEvaluasiRowChanged(Me, New DtEvaluasiRowChangeEvent(CType(e.Row,DtEvaluasiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtEvaluasiRowChanging(Me, New DtEvaluasiRowChangeEvent(CType(e.Row,DtEvaluasiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtEvaluasiRowDeleted(Me, New DtEvaluasiRowChangeEvent(CType(e.Row,DtEvaluasiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtEvaluasiRowDeleting(Me, New DtEvaluasiRowChangeEvent(CType(e.Row,DtEvaluasiRow), e.Action))
        End Sub
        
    End Class
    
End Class

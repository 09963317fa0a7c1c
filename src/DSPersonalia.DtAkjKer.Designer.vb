Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtAkjKerDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtAkjKerRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDtAkjKerRow( _
                    ByVal wktdr1 As String,  _
                    ByVal wktdr2 As String,  _
                    ByVal wktdr3 As String,  _
                    ByVal wktdr4 As String,  _
                    ByVal wktdr5 As String,  _
                    ByVal wktdr6 As String,  _
                    ByVal wktsmp1 As String,  _
                    ByVal wktsmp2 As String,  _
                    ByVal wktsmp3 As String,  _
                    ByVal wktsmp4 As String,  _
                    ByVal wktsmp5 As String,  _
                    ByVal wktsmp6 As String,  _
                    ByVal prus1 As String,  _
                    ByVal prus2 As String,  _
                    ByVal prus3 As String,  _
                    ByVal prus4 As String,  _
                    ByVal prus5 As String,  _
                    ByVal prus6 As String,  _
                    ByVal usha1 As String,  _
                    ByVal usha2 As String,  _
                    ByVal usha3 As String,  _
                    ByVal usha4 As String,  _
                    ByVal usha5 As String,  _
                    ByVal usha6 As String,  _
                    ByVal jabmula1 As String,  _
                    ByVal jabmula2 As String,  _
                    ByVal jabmula3 As String,  _
                    ByVal jabmula4 As String,  _
                    ByVal jabmula5 As String,  _
                    ByVal jabmula6 As String,  _
                    ByVal jabakhir1 As String,  _
                    ByVal jabakhir2 As String,  _
                    ByVal jabakhir3 As String,  _
                    ByVal jabakhir4 As String,  _
                    ByVal jabakhir5 As String,  _
                    ByVal jabakhir6 As String,  _
                    ByVal gjmula1 As String,  _
                    ByVal gjmula2 As String,  _
                    ByVal gjmula3 As String,  _
                    ByVal gjmula4 As String,  _
                    ByVal gjmula5 As String,  _
                    ByVal gjmula6 As String,  _
                    ByVal gjakhir1 As String,  _
                    ByVal gjakhir2 As String,  _
                    ByVal gjakhir3 As String,  _
                    ByVal gjakhir4 As String,  _
                    ByVal gjakhir5 As String,  _
                    ByVal gjakhir6 As String,  _
                    ByVal tgsakhir1 As String,  _
                    ByVal tgsakhir2 As String,  _
                    ByVal tgsakhir3 As String,  _
                    ByVal tgsakhir4 As String,  _
                    ByVal tgsakhir5 As String,  _
                    ByVal tgsakhir6 As String,  _
                    ByVal alskluar1 As String,  _
                    ByVal alskluar2 As String,  _
                    ByVal alskluar3 As String,  _
                    ByVal alskluar4 As String,  _
                    ByVal alskluar5 As String,  _
                    ByVal alskluar6 As String,  _
                    ByVal nmref1 As String,  _
                    ByVal nmref2 As String,  _
                    ByVal nmref3 As String,  _
                    ByVal almtref1 As String,  _
                    ByVal almtref2 As String,  _
                    ByVal almtref3 As String,  _
                    ByVal jabref1 As String,  _
                    ByVal jabref2 As String,  _
                    ByVal jabref3 As String,  _
                    ByVal ling As String,  _
                    ByVal jnsker As String,  _
                    ByVal jnskeral As String,  _
                    ByVal konshift As String,  _
                    ByVal alsshift As String,  _
                    ByVal konrot As String,  _
                    ByVal alsrot As String,  _
                    ByVal konlem As String,  _
                    ByVal alslem As String,  _
                    ByVal konmlm As String,  _
                    ByVal alsmlm As String,  _
                    ByVal konjln As String,  _
                    ByVal alsjln As String,  _
                    ByVal kontmpt As String,  _
                    ByVal alstmpt As String) As DtAkjKerRow
            Dim rowDtAkjKerRow As DtAkjKerRow = CType(Me.NewRow,DtAkjKerRow)
            Dim columnValuesArray() As Object = New Object() {wktdr1, wktdr2, wktdr3, wktdr4, wktdr5, wktdr6, wktsmp1, wktsmp2, wktsmp3, wktsmp4, wktsmp5, wktsmp6, prus1, prus2, prus3, prus4, prus5, prus6, usha1, usha2, usha3, usha4, usha5, usha6, jabmula1, jabmula2, jabmula3, jabmula4, jabmula5, jabmula6, jabakhir1, jabakhir2, jabakhir3, jabakhir4, jabakhir5, jabakhir6, gjmula1, gjmula2, gjmula3, gjmula4, gjmula5, gjmula6, gjakhir1, gjakhir2, gjakhir3, gjakhir4, gjakhir5, gjakhir6, tgsakhir1, tgsakhir2, tgsakhir3, tgsakhir4, tgsakhir5, tgsakhir6, alskluar1, alskluar2, alskluar3, alskluar4, alskluar5, alskluar6, nmref1, nmref2, nmref3, almtref1, almtref2, almtref3, jabref1, jabref2, jabref3, ling, jnsker, jnskeral, konshift, alsshift, konrot, alsrot, konlem, alslem, konmlm, alsmlm, konjln, alsjln, kontmpt, alstmpt}
            rowDtAkjKerRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtAkjKerRow)
            Return rowDtAkjKerRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtAkjKerDataTable = CType(MyBase.Clone,DtAkjKerDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtAkjKerDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnwktdr1 = MyBase.Columns("wktdr1")
            Me.columnwktdr2 = MyBase.Columns("wktdr2")
            Me.columnwktdr3 = MyBase.Columns("wktdr3")
            Me.columnwktdr4 = MyBase.Columns("wktdr4")
            Me.columnwktdr5 = MyBase.Columns("wktdr5")
            Me.columnwktdr6 = MyBase.Columns("wktdr6")
            Me.columnwktsmp1 = MyBase.Columns("wktsmp1")
            Me.columnwktsmp2 = MyBase.Columns("wktsmp2")
            Me.columnwktsmp3 = MyBase.Columns("wktsmp3")
            Me.columnwktsmp4 = MyBase.Columns("wktsmp4")
            Me.columnwktsmp5 = MyBase.Columns("wktsmp5")
            Me.columnwktsmp6 = MyBase.Columns("wktsmp6")
            Me.columnprus1 = MyBase.Columns("prus1")
            Me.columnprus2 = MyBase.Columns("prus2")
            Me.columnprus3 = MyBase.Columns("prus3")
            Me.columnprus4 = MyBase.Columns("prus4")
            Me.columnprus5 = MyBase.Columns("prus5")
            Me.columnprus6 = MyBase.Columns("prus6")
            Me.columnusha1 = MyBase.Columns("usha1")
            Me.columnusha2 = MyBase.Columns("usha2")
            Me.columnusha3 = MyBase.Columns("usha3")
            Me.columnusha4 = MyBase.Columns("usha4")
            Me.columnusha5 = MyBase.Columns("usha5")
            Me.columnusha6 = MyBase.Columns("usha6")
            Me.columnjabmula1 = MyBase.Columns("jabmula1")
            Me.columnjabmula2 = MyBase.Columns("jabmula2")
            Me.columnjabmula3 = MyBase.Columns("jabmula3")
            Me.columnjabmula4 = MyBase.Columns("jabmula4")
            Me.columnjabmula5 = MyBase.Columns("jabmula5")
            Me.columnjabmula6 = MyBase.Columns("jabmula6")
            Me.columnjabakhir1 = MyBase.Columns("jabakhir1")
            Me.columnjabakhir2 = MyBase.Columns("jabakhir2")
            Me.columnjabakhir3 = MyBase.Columns("jabakhir3")
            Me.columnjabakhir4 = MyBase.Columns("jabakhir4")
            Me.columnjabakhir5 = MyBase.Columns("jabakhir5")
            Me.columnjabakhir6 = MyBase.Columns("jabakhir6")
            Me.columngjmula1 = MyBase.Columns("gjmula1")
            Me.columngjmula2 = MyBase.Columns("gjmula2")
            Me.columngjmula3 = MyBase.Columns("gjmula3")
            Me.columngjmula4 = MyBase.Columns("gjmula4")
            Me.columngjmula5 = MyBase.Columns("gjmula5")
            Me.columngjmula6 = MyBase.Columns("gjmula6")
            Me.columngjakhir1 = MyBase.Columns("gjakhir1")
            Me.columngjakhir2 = MyBase.Columns("gjakhir2")
            Me.columngjakhir3 = MyBase.Columns("gjakhir3")
            Me.columngjakhir4 = MyBase.Columns("gjakhir4")
            Me.columngjakhir5 = MyBase.Columns("gjakhir5")
            Me.columngjakhir6 = MyBase.Columns("gjakhir6")
            Me.columntgsakhir1 = MyBase.Columns("tgsakhir1")
            Me.columntgsakhir2 = MyBase.Columns("tgsakhir2")
            Me.columntgsakhir3 = MyBase.Columns("tgsakhir3")
            Me.columntgsakhir4 = MyBase.Columns("tgsakhir4")
            Me.columntgsakhir5 = MyBase.Columns("tgsakhir5")
            Me.columntgsakhir6 = MyBase.Columns("tgsakhir6")
            Me.columnalskluar1 = MyBase.Columns("alskluar1")
            Me.columnalskluar2 = MyBase.Columns("alskluar2")
            Me.columnalskluar3 = MyBase.Columns("alskluar3")
            Me.columnalskluar4 = MyBase.Columns("alskluar4")
            Me.columnalskluar5 = MyBase.Columns("alskluar5")
            Me.columnalskluar6 = MyBase.Columns("alskluar6")
            Me.columnnmref1 = MyBase.Columns("nmref1")
            Me.columnnmref2 = MyBase.Columns("nmref2")
            Me.columnnmref3 = MyBase.Columns("nmref3")
            Me.columnalmtref1 = MyBase.Columns("almtref1")
            Me.columnalmtref2 = MyBase.Columns("almtref2")
            Me.columnalmtref3 = MyBase.Columns("almtref3")
            Me.columnjabref1 = MyBase.Columns("jabref1")
            Me.columnjabref2 = MyBase.Columns("jabref2")
            Me.columnjabref3 = MyBase.Columns("jabref3")
            Me.columnling = MyBase.Columns("ling")
            Me.columnjnsker = MyBase.Columns("jnsker")
            Me.columnjnskeral = MyBase.Columns("jnskeral")
            Me.columnkonshift = MyBase.Columns("konshift")
            Me.columnalsshift = MyBase.Columns("alsshift")
            Me.columnkonrot = MyBase.Columns("konrot")
            Me.columnalsrot = MyBase.Columns("alsrot")
            Me.columnkonlem = MyBase.Columns("konlem")
            Me.columnalslem = MyBase.Columns("alslem")
            Me.columnkonmlm = MyBase.Columns("konmlm")
            Me.columnalsmlm = MyBase.Columns("alsmlm")
            Me.columnkonjln = MyBase.Columns("konjln")
            Me.columnalsjln = MyBase.Columns("alsjln")
            Me.columnkontmpt = MyBase.Columns("kontmpt")
            Me.columnalstmpt = MyBase.Columns("alstmpt")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnwktdr1 = New Global.System.Data.DataColumn("wktdr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwktdr1)
            Me.columnwktdr2 = New Global.System.Data.DataColumn("wktdr2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwktdr2)
            Me.columnwktdr3 = New Global.System.Data.DataColumn("wktdr3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwktdr3)
            Me.columnwktdr4 = New Global.System.Data.DataColumn("wktdr4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwktdr4)
            Me.columnwktdr5 = New Global.System.Data.DataColumn("wktdr5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwktdr5)
            Me.columnwktdr6 = New Global.System.Data.DataColumn("wktdr6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwktdr6)
            Me.columnwktsmp1 = New Global.System.Data.DataColumn("wktsmp1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwktsmp1)
            Me.columnwktsmp2 = New Global.System.Data.DataColumn("wktsmp2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwktsmp2)
            Me.columnwktsmp3 = New Global.System.Data.DataColumn("wktsmp3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwktsmp3)
            Me.columnwktsmp4 = New Global.System.Data.DataColumn("wktsmp4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwktsmp4)
            Me.columnwktsmp5 = New Global.System.Data.DataColumn("wktsmp5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwktsmp5)
            Me.columnwktsmp6 = New Global.System.Data.DataColumn("wktsmp6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwktsmp6)
            Me.columnprus1 = New Global.System.Data.DataColumn("prus1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprus1)
            Me.columnprus2 = New Global.System.Data.DataColumn("prus2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprus2)
            Me.columnprus3 = New Global.System.Data.DataColumn("prus3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprus3)
            Me.columnprus4 = New Global.System.Data.DataColumn("prus4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprus4)
            Me.columnprus5 = New Global.System.Data.DataColumn("prus5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprus5)
            Me.columnprus6 = New Global.System.Data.DataColumn("prus6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprus6)
            Me.columnusha1 = New Global.System.Data.DataColumn("usha1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusha1)
            Me.columnusha2 = New Global.System.Data.DataColumn("usha2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusha2)
            Me.columnusha3 = New Global.System.Data.DataColumn("usha3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusha3)
            Me.columnusha4 = New Global.System.Data.DataColumn("usha4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusha4)
            Me.columnusha5 = New Global.System.Data.DataColumn("usha5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusha5)
            Me.columnusha6 = New Global.System.Data.DataColumn("usha6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusha6)
            Me.columnjabmula1 = New Global.System.Data.DataColumn("jabmula1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabmula1)
            Me.columnjabmula2 = New Global.System.Data.DataColumn("jabmula2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabmula2)
            Me.columnjabmula3 = New Global.System.Data.DataColumn("jabmula3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabmula3)
            Me.columnjabmula4 = New Global.System.Data.DataColumn("jabmula4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabmula4)
            Me.columnjabmula5 = New Global.System.Data.DataColumn("jabmula5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabmula5)
            Me.columnjabmula6 = New Global.System.Data.DataColumn("jabmula6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabmula6)
            Me.columnjabakhir1 = New Global.System.Data.DataColumn("jabakhir1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabakhir1)
            Me.columnjabakhir2 = New Global.System.Data.DataColumn("jabakhir2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabakhir2)
            Me.columnjabakhir3 = New Global.System.Data.DataColumn("jabakhir3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabakhir3)
            Me.columnjabakhir4 = New Global.System.Data.DataColumn("jabakhir4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabakhir4)
            Me.columnjabakhir5 = New Global.System.Data.DataColumn("jabakhir5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabakhir5)
            Me.columnjabakhir6 = New Global.System.Data.DataColumn("jabakhir6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabakhir6)
            Me.columngjmula1 = New Global.System.Data.DataColumn("gjmula1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngjmula1)
            Me.columngjmula2 = New Global.System.Data.DataColumn("gjmula2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngjmula2)
            Me.columngjmula3 = New Global.System.Data.DataColumn("gjmula3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngjmula3)
            Me.columngjmula4 = New Global.System.Data.DataColumn("gjmula4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngjmula4)
            Me.columngjmula5 = New Global.System.Data.DataColumn("gjmula5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngjmula5)
            Me.columngjmula6 = New Global.System.Data.DataColumn("gjmula6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngjmula6)
            Me.columngjakhir1 = New Global.System.Data.DataColumn("gjakhir1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngjakhir1)
            Me.columngjakhir2 = New Global.System.Data.DataColumn("gjakhir2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngjakhir2)
            Me.columngjakhir3 = New Global.System.Data.DataColumn("gjakhir3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngjakhir3)
            Me.columngjakhir4 = New Global.System.Data.DataColumn("gjakhir4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngjakhir4)
            Me.columngjakhir5 = New Global.System.Data.DataColumn("gjakhir5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngjakhir5)
            Me.columngjakhir6 = New Global.System.Data.DataColumn("gjakhir6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngjakhir6)
            Me.columntgsakhir1 = New Global.System.Data.DataColumn("tgsakhir1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgsakhir1)
            Me.columntgsakhir2 = New Global.System.Data.DataColumn("tgsakhir2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgsakhir2)
            Me.columntgsakhir3 = New Global.System.Data.DataColumn("tgsakhir3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgsakhir3)
            Me.columntgsakhir4 = New Global.System.Data.DataColumn("tgsakhir4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgsakhir4)
            Me.columntgsakhir5 = New Global.System.Data.DataColumn("tgsakhir5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgsakhir5)
            Me.columntgsakhir6 = New Global.System.Data.DataColumn("tgsakhir6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgsakhir6)
            Me.columnalskluar1 = New Global.System.Data.DataColumn("alskluar1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalskluar1)
            Me.columnalskluar2 = New Global.System.Data.DataColumn("alskluar2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalskluar2)
            Me.columnalskluar3 = New Global.System.Data.DataColumn("alskluar3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalskluar3)
            Me.columnalskluar4 = New Global.System.Data.DataColumn("alskluar4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalskluar4)
            Me.columnalskluar5 = New Global.System.Data.DataColumn("alskluar5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalskluar5)
            Me.columnalskluar6 = New Global.System.Data.DataColumn("alskluar6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalskluar6)
            Me.columnnmref1 = New Global.System.Data.DataColumn("nmref1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmref1)
            Me.columnnmref2 = New Global.System.Data.DataColumn("nmref2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmref2)
            Me.columnnmref3 = New Global.System.Data.DataColumn("nmref3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmref3)
            Me.columnalmtref1 = New Global.System.Data.DataColumn("almtref1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmtref1)
            Me.columnalmtref2 = New Global.System.Data.DataColumn("almtref2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmtref2)
            Me.columnalmtref3 = New Global.System.Data.DataColumn("almtref3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmtref3)
            Me.columnjabref1 = New Global.System.Data.DataColumn("jabref1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabref1)
            Me.columnjabref2 = New Global.System.Data.DataColumn("jabref2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabref2)
            Me.columnjabref3 = New Global.System.Data.DataColumn("jabref3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabref3)
            Me.columnling = New Global.System.Data.DataColumn("ling", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnling)
            Me.columnjnsker = New Global.System.Data.DataColumn("jnsker", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjnsker)
            Me.columnjnskeral = New Global.System.Data.DataColumn("jnskeral", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjnskeral)
            Me.columnkonshift = New Global.System.Data.DataColumn("konshift", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkonshift)
            Me.columnalsshift = New Global.System.Data.DataColumn("alsshift", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalsshift)
            Me.columnkonrot = New Global.System.Data.DataColumn("konrot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkonrot)
            Me.columnalsrot = New Global.System.Data.DataColumn("alsrot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalsrot)
            Me.columnkonlem = New Global.System.Data.DataColumn("konlem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkonlem)
            Me.columnalslem = New Global.System.Data.DataColumn("alslem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalslem)
            Me.columnkonmlm = New Global.System.Data.DataColumn("konmlm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkonmlm)
            Me.columnalsmlm = New Global.System.Data.DataColumn("alsmlm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalsmlm)
            Me.columnkonjln = New Global.System.Data.DataColumn("konjln", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkonjln)
            Me.columnalsjln = New Global.System.Data.DataColumn("alsjln", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalsjln)
            Me.columnkontmpt = New Global.System.Data.DataColumn("kontmpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkontmpt)
            Me.columnalstmpt = New Global.System.Data.DataColumn("alstmpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalstmpt)
            Me.columnwktdr1.Caption = "DataColumn1"
            Me.columnwktdr2.Caption = "DataColumn1"
            Me.columnwktdr3.Caption = "DataColumn1"
            Me.columnwktdr4.Caption = "DataColumn1"
            Me.columnwktdr5.Caption = "DataColumn1"
            Me.columnwktsmp1.Caption = "DataColumn1"
            Me.columnwktsmp2.Caption = "DataColumn1"
            Me.columnwktsmp3.Caption = "DataColumn1"
            Me.columnwktsmp4.Caption = "DataColumn1"
            Me.columnwktsmp5.Caption = "DataColumn1"
            Me.columnprus1.Caption = "DataColumn1"
            Me.columnprus2.Caption = "DataColumn1"
            Me.columnprus3.Caption = "DataColumn1"
            Me.columnprus4.Caption = "DataColumn1"
            Me.columnprus5.Caption = "DataColumn1"
            Me.columnusha1.Caption = "DataColumn1"
            Me.columnusha2.Caption = "DataColumn1"
            Me.columnusha3.Caption = "DataColumn1"
            Me.columnusha4.Caption = "DataColumn1"
            Me.columnusha5.Caption = "DataColumn1"
            Me.columnjabmula1.Caption = "DataColumn1"
            Me.columnjabmula2.Caption = "DataColumn1"
            Me.columnjabmula3.Caption = "DataColumn1"
            Me.columnjabmula4.Caption = "DataColumn1"
            Me.columnjabmula5.Caption = "DataColumn1"
            Me.columnjabakhir1.Caption = "DataColumn1"
            Me.columnjabakhir2.Caption = "DataColumn1"
            Me.columnjabakhir3.Caption = "DataColumn1"
            Me.columnjabakhir4.Caption = "DataColumn1"
            Me.columnjabakhir5.Caption = "DataColumn1"
            Me.columngjmula1.Caption = "DataColumn1"
            Me.columngjmula2.Caption = "DataColumn1"
            Me.columngjmula3.Caption = "DataColumn1"
            Me.columngjmula4.Caption = "DataColumn1"
            Me.columngjmula5.Caption = "DataColumn1"
            Me.columngjakhir1.Caption = "DataColumn1"
            Me.columngjakhir2.Caption = "DataColumn1"
            Me.columngjakhir3.Caption = "DataColumn1"
            Me.columngjakhir4.Caption = "DataColumn1"
            Me.columngjakhir5.Caption = "DataColumn1"
            Me.columntgsakhir1.Caption = "DataColumn1"
            Me.columntgsakhir2.Caption = "DataColumn1"
            Me.columntgsakhir3.Caption = "DataColumn1"
            Me.columntgsakhir4.Caption = "DataColumn1"
            Me.columntgsakhir5.Caption = "DataColumn1"
            Me.columnalskluar1.Caption = "DataColumn1"
            Me.columnalskluar2.Caption = "DataColumn1"
            Me.columnalskluar3.Caption = "DataColumn1"
            Me.columnalskluar4.Caption = "DataColumn1"
            Me.columnalskluar5.Caption = "DataColumn1"
            Me.columnnmref1.Caption = "DataColumn1"
            Me.columnnmref2.Caption = "DataColumn1"
            Me.columnnmref3.Caption = "DataColumn1"
            Me.columnalmtref1.Caption = "DataColumn1"
            Me.columnalmtref2.Caption = "DataColumn1"
            Me.columnalmtref3.Caption = "DataColumn1"
            Me.columnjabref1.Caption = "DataColumn1"
            Me.columnjabref2.Caption = "DataColumn1"
            Me.columnling.Caption = "DataColumn1"
            Me.columnjnsker.Caption = "DataColumn1"
            Me.columnkonshift.Caption = "DataColumn1"
            Me.columnkonrot.Caption = "DataColumn1"
            Me.columnalsrot.Caption = "DataColumn1"
            Me.columnkonlem.Caption = "DataColumn1"
            Me.columnalslem.Caption = "DataColumn1"
            Me.columnkonmlm.Caption = "DataColumn1"
            Me.columnalsmlm.Caption = "DataColumn1"
            Me.columnkonjln.Caption = "DataColumn1"
            Me.columnalsjln.Caption = "DataColumn1"
            Me.columnkontmpt.Caption = "DataColumn1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtAkjKerRow() As DtAkjKerRow
            Return CType(Me.NewRow,DtAkjKerRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtAkjKerRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtAkjKerRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtAkjKerRowChanged(Me, New DtAkjKerRowChangeEvent(CType(e.Row,DtAkjKerRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtAkjKerRowChanging(Me, New DtAkjKerRowChangeEvent(CType(e.Row,DtAkjKerRow), e.Action))
        End Sub
        
    End Class
    
End Class

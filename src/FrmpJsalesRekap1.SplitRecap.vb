' Builds a per-seller sales recap for one branch and the date range picked in DTPTgl1 and DTPTgl2,
' and writes it into the DTRekapSales table of DSLapPenjualan1. P_invoice1 clears that table and
' then runs nine queries in turn over one connection. The first three passes add quantities or
' amounts into a row per display key, creating the row when none exists. The last six passes only
' add 1 to counters on rows that already exist, so their order matters. Each pass first turns the
' raw cd_sales into a display key through DtBra or DtSales, and an uncaught error stops the
' remaining passes and shows a message.
Imports MySql.Data.MySqlClient
Partial Public Class FrmpJsalesRekap1
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' strbranch filters every query on a.branch, while the rows written take their branch label from
  ''' strbranchx, so the parameter only decides which invoices are read.
  ''' </summary>
  Sub P_invoice1(ByVal strbranch As String)
    Dim cn As New MySqlConnection
    cn = F_Con(Strsvr, strusr, strpass, StrdbMain)
    Dim tra As New ObteNiaTra
    Dim Strsql, stFormID As String
    Dim stBayar As Boolean
    Dim ttlharga As Decimal
    Dim cm As MySqlCommand
    Dim dr As MySqlDataReader
    Dim ty, bra, sales, produk, jdltem, stlevel As String
    Dim dr1, dr2, dr3, dr4, dr5, dr7, dr8, dr9, dr10, dr11, dr12, dr13, dr14 As DataRow
    Dim strtglawal, strtglakhir, sttgl As String
    ' Both bounds are sent as yyyyMMdd strings and used with BETWEEN, which includes both ends.
    ' sttgl is the readable range in the form dd-MM-yyyy s/d dd-MM-yyyy, and it is written into
    ' column 1 of each new row.
    strtglawal = DTPTgl1.Value.ToString("yyyyMMdd")
    strtglakhir = DTPTgl2.Value.ToString("yyyyMMdd")
    sttgl = DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy")
    stFormID = tra.F_FormCode("INV")
    Try
      cn.Open()
      Strsql = ""
      jdltem = ""
      bra = ""
      ' Clearing first means a second run starts from an empty recap. Without it, the lookups by
      ' sales key below would find rows from the earlier run and keep adding to them.
      DSLapPenjualan1.Tables("DTRekapSales").Rows.Clear()

      ' Pass 1 totals the quantity per seller and product, only for type_sales 1 and 4. Rows come
      ' back sorted, but the code does not rely on that order because it looks up each key in the
      ' recap table.
      Strsql = "select a.`trno`,a.`type_sales`,a.`cd_sales`,b.`product`,sum(b.`qty`) as jlh from " & _
               "trhinvfa a,trdinvfa b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND " & _
               "a.`branch`=@branch AND (a.`type_sales`=1 OR a.`type_sales`=4) AND " & _
               "(a.`trdate` BETWEEN @tglawal AND @tglakhir) " & _
               " group by a.`type_sales`,a.`cd_sales`,b.`product` order by a.`type_sales`,a.`cd_sales`,b.`product`"
      cm = New MySqlCommand(Strsql, cn)
      cm.Parameters.AddWithValue("@branch", strbranch)
      cm.Parameters.AddWithValue("@tglawal", strtglawal)
      cm.Parameters.AddWithValue("@tglakhir", strtglakhir)
      ' CommandTimeout is in seconds, so each query may run for up to 1000 seconds before the
      ' provider gives up. Every pass sets the same value.
      cm.CommandTimeout = 1000
      dr = cm.ExecuteReader
      While dr.Read
        ' A NULL seller type or code becomes an empty string. A NULL type matches neither Case
        ' below, so the raw code, or the empty string, becomes the key.
        ty = IIf(IsDBNull(dr.Item("type_sales")) = True, "", dr.Item("type_sales")) 'type sales
        sales = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales")) 'cd_sales
        produk = IIf(IsDBNull(dr.Item("product")) = True, "", dr.Item("product")) 'product
        ' ttlharga holds the summed quantity in this pass and summed amounts in passes 2 and 3.
        ttlharga = IIf(IsDBNull(dr.GetDecimal("jlh")) = True, 0, dr.GetDecimal("jlh"))
        jdltem = ""
        bra = ""
        ' Resolves the display key. Type 1 codes are matched against column 1 of DtBra, replaced
        ' by column 0 and labelled OWN OUTLET. Type 4 codes are matched against column 1 of
        ' DtSales, replaced by column 0 and labelled with column 2. Both sides are trimmed and the
        ' first match wins. With no match, sales keeps the raw code and bra and jdltem stay empty.
        Select Case ty
          Case "1"
            For Each dr1 In DtBra.Rows
              If dr1.Item(1).ToString.Trim = sales.Trim Then
                sales = dr1.Item(0)
                bra = "OWN OUTLET"
                jdltem = "TOTAL OWN OUTLET "
                Exit For
              End If
            Next
          Case "4"
            For Each dr2 In DtSales.Rows
              If dr2.Item(1).ToString.Trim = sales.Trim Then
                sales = dr2.Item(0)
                bra = dr2.Item(2)
                stlevel = dr2.Item(3)
                jdltem = "TOTAL " & dr2.Item(2)
                ' Overrides the group label. When strlevelkacab is set (not empty and not "0") and
                ' equals this seller's level from column 3, the seller is grouped under KACAB
                ' instead of the column 2 name. For example, with strlevelkacab "3", a seller
                ' whose level is "3" gets bra KACAB and jdltem TOTAL KACAB.
                If strlevelkacab = stlevel And strlevelkacab <> "" And strlevelkacab <> "0" Then
                  bra = "KACAB"
                  jdltem = "TOTAL KACAB "
                End If
                Exit For
              End If
            Next
        End Select
        ' stBayar records whether a recap row already exists for this key, and it decides between
        ' adding into that row and creating a new one below.
        stBayar = False
        ' Single quotes in the key are doubled so the DataTable.Select filter literal stays well
        ' formed; for example, the key AB'C becomes the literal 'AB''C'. Because of the Exit For,
        ' this pass updates only the first matching row.
        For Each dr3 In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & sales.Replace("'", "''") & "'", "sales")
          Try
            ' The target column depends on StrProgramProduk, trimmed and lower-cased, and on the
            ' lower-cased product code. Several codes fold into one column: spi, spi2, spi3 and
            ' spi5 all add into spi, and spa15 plus the spb codes add into spb. A product that is
            ' not listed adds nothing, yet the row still counts as found.
            Select Case StrProgramProduk.Trim.ToLower
              Case "indosat"
                Select Case produk.ToLower
                  Case "i10"
                    dr3.Item("i10") += ttlharga
                  Case "i100"
                    dr3.Item("i100") += ttlharga
                  Case "i15"
                    dr3.Item("i15") += ttlharga
                  Case "i25"
                    dr3.Item("i25") += ttlharga
                  Case "i5"
                    dr3.Item("i5") += ttlharga
                  Case "i50"
                    dr3.Item("i50") += ttlharga
                  Case "lt"
                    dr3.Item("ilt") += ttlharga
                  Case "m10"
                    dr3.Item("m10") += ttlharga
                  Case "m100"
                    dr3.Item("m100") += ttlharga
                  Case "m25"
                    dr3.Item("m25") += ttlharga
                  Case "m50"
                    dr3.Item("m50") += ttlharga
                  Case "sevm", "sevm5"
                    dr3.Item("sevm") += ttlharga
                  Case "sevi", "sevi5"
                    dr3.Item("sevi") += ttlharga
                  Case "so10"
                    dr3.Item("so10") += ttlharga
                  Case "so100"
                    dr3.Item("so100") += ttlharga
                  Case "so20"
                    dr3.Item("so20") += ttlharga
                  Case "so50"
                    dr3.Item("so50") += ttlharga
                  Case "spi", "spi5", "spi3", "spi2"
                    dr3.Item("spi") += ttlharga
                  Case "spm", "spm5", "spm3", "spm2"
                    dr3.Item("spm") += ttlharga
                  Case "spso", "spso5"
                    dr3.Item("spso") += ttlharga
                  Case "sv10"
                    dr3.Item("sv10") += ttlharga
                  Case "sv100"
                    dr3.Item("sv100") += ttlharga
                  Case "sv25"
                    dr3.Item("sv25") += ttlharga
                  Case "sv5"
                    dr3.Item("sv5") += ttlharga
                  Case "sv50"
                    dr3.Item("sv50") += ttlharga
                  Case "spds5", "spds3", "spds2"
                    dr3.Item("spds5") += ttlharga
                  Case "spa15", "spb10", "spb15", "spb20", "spb5"
                    dr3.Item("spb") += ttlharga
                  Case "im50"
                    dr3.Item("im50") += ttlharga
                  Case "im100"
                    dr3.Item("im100") += ttlharga
                  Case "im150"
                    dr3.Item("im150") += ttlharga
                  Case "iin25"
                    dr3.Item("iin") += ttlharga
                  Case "spa24"
                    dr3.Item("spa24") += ttlharga
                  Case "spbb5"
                    dr3.Item("spbb5") += ttlharga
                  Case "spib", "spib3", "spib5"
                    dr3.Item("spib") += ttlharga
                  Case "spmb", "spmb3", "spmb5"
                    dr3.Item("spmb") += ttlharga
                  Case "spig", "spig3", "spig5"
                    dr3.Item("spig") += ttlharga
                  Case "spmg", "spmg3", "spmg5"
                    dr3.Item("spmg") += ttlharga
                End Select
              ' The second program value reuses columns of the first. x5, x10 and x50 go to sv5,
              ' sv10 and sv50, x20 goes to sv25, and the spx and spg codes go to spi, spm and
              ' spso. These lists must stay in step with the new-row block below.
              Case "axis"
                Select Case produk.ToLower
                  Case "x5"
                    dr3.Item("sv5") += ttlharga
                  Case "x10"
                    dr3.Item("sv10") += ttlharga
                  Case "x20"
                    dr3.Item("sv25") += ttlharga
                  Case "x50"
                    dr3.Item("sv50") += ttlharga
                  Case "spxr2", "spxr3"
                    dr3.Item("spi") += ttlharga
                  Case "spxe6"
                    dr3.Item("spm") += ttlharga
                  Case "spg5", "spg10"
                    dr3.Item("spso") += ttlharga
                End Select
            End Select

            ' This line is reached only when the addition did not throw. A thrown exception is
            ' discarded and leaves stBayar False, so the block below then adds a new row for the
            ' same key.
            stBayar = True
            Exit For
          Catch ex As Exception

          End Try
        Next
        ' When no row exists, a new one is built with the company, period text, branch label,
        ' display key, group label and a zero in column 5. Only the one product column for this
        ' result row is set, and later results for the same key add into it.
        If stBayar = False Then
          ' dr2 is reused here to hold the new row; the DtSales loop above has already finished
          ' with it.
          dr2 = DSLapPenjualan1.Tables("DTRekapSales").NewRow
          dr2.Item(0) = strcompany
          dr2.Item(1) = sttgl
          dr2.Item(2) = strbranchx
          dr2.Item(3) = sales
          dr2.Item(4) = bra
          dr2.Item(5) = 0
          dr2.Item("jdl_team") = jdltem
          Select Case StrProgramProduk.Trim.ToLower
            Case "indosat"
              Select Case produk.ToLower
                Case "i10"
                  dr2.Item("i10") = ttlharga
                Case "i100"
                  dr2.Item("i100") = ttlharga
                Case "i15"
                  dr2.Item("i15") = ttlharga
                Case "i25"
                  dr2.Item("i25") = ttlharga
                Case "i5"
                  dr2.Item("i5") = ttlharga
                Case "i50"
                  dr2.Item("i50") = ttlharga
                Case "lt"
                  dr2.Item("ilt") = ttlharga
                Case "m10"
                  dr2.Item("m10") = ttlharga
                Case "m100"
                  dr2.Item("m100") = ttlharga
                Case "m25"
                  dr2.Item("m25") = ttlharga
                Case "m50"
                  dr2.Item("m50") = ttlharga
                Case "sevm", "sevm5"
                  dr2.Item("sevm") = ttlharga
                Case "sevi", "sevi5"
                  dr2.Item("sevi") = ttlharga
                Case "so10"
                  dr2.Item("so10") = ttlharga
                Case "so100"
                  dr2.Item("so100") = ttlharga
                Case "so20"
                  dr2.Item("so20") = ttlharga
                Case "so50"
                  dr2.Item("so50") = ttlharga
                Case "spi", "spi5", "spi3", "spi2"
                  dr2.Item("spi") = ttlharga
                Case "spm", "spm5", "spm3", "spm2"
                  dr2.Item("spm") = ttlharga
                Case "spso", "spso5"
                  dr2.Item("spso") = ttlharga
                Case "sv10"
                  dr2.Item("sv10") = ttlharga
                Case "sv100"
                  dr2.Item("sv100") = ttlharga
                Case "sv25"
                  dr2.Item("sv25") = ttlharga
                Case "sv5"
                  dr2.Item("sv5") = ttlharga
                Case "sv50"
                  dr2.Item("sv50") = ttlharga
                Case "spds5", "spds3", "spds2"
                  dr2.Item("spds5") = ttlharga
                Case "spa15", "spb10", "spb15", "spb20", "spb5"
                  dr2.Item("spb") = ttlharga
                Case "im50"
                  dr2.Item("im50") = ttlharga
                Case "im100"
                  dr2.Item("im100") = ttlharga
                Case "im150"
                  dr2.Item("im150") = ttlharga
                Case "iin25"
                  dr2.Item("iin") = ttlharga
                Case "spa24"
                  dr2.Item("spa24") = ttlharga
                Case "spbb5"
                  dr2.Item("spbb5") = ttlharga
                Case "spib", "spib3", "spib5"
                  dr2.Item("spib") = ttlharga
                Case "spmb", "spmb3", "spmb5"
                  dr2.Item("spmb") = ttlharga
                Case "spig", "spig3", "spig5"
                  dr2.Item("spig") = ttlharga
                Case "spmg", "spmg3", "spmg5"
                  dr2.Item("spmg") = ttlharga
              End Select
            Case "axis"
              Select Case produk.ToLower
                Case "x5"
                  dr2.Item("sv5") = ttlharga
                Case "x10"
                  dr2.Item("sv10") = ttlharga
                Case "x20"
                  dr2.Item("sv25") = ttlharga
                Case "x50"
                  dr2.Item("sv50") = ttlharga
                Case "spxr2", "spxr3"
                  dr2.Item("spi") = ttlharga
                Case "spxe6"
                  dr2.Item("spm") = ttlharga
                Case "spg5", "spg10"
                  dr2.Item("spso") = ttlharga
              End Select
          End Select

          DSLapPenjualan1.Tables("DTRekapSales").Rows.Add(dr2)
        End If
      End While
      ' The reader must be closed before the next command runs on this connection, because a
      ' MySqlConnection allows only one open reader at a time.
      dr.Close()

      ''sev_deposit
      Strsql = "select a.`trno`,a.`type_sales`,a.`cd_sales`,sum(b.`bayar`) as `jlh` from trhinvfa " & _
                 "a,trdinvfb b where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch AND " & _
                 "(a.`type_sales`=1 OR a.`type_sales`=4) AND (a.`trdate` BETWEEN @tglawal AND @tglakhir)" & _
             " group by a.`type_sales`,a.`cd_sales` order by a.`type_sales`,a.`cd_sales`"
      ' Pass 2 sums bayar from trdinvfb per seller type and code, with the same branch, types and
      ' date range as pass 1. The amount goes into sev_deposit.
      cm = New MySqlCommand(Strsql, cn)
      cm.Parameters.AddWithValue("@branch", strbranch)
      cm.Parameters.AddWithValue("@tglawal", strtglawal)
      cm.Parameters.AddWithValue("@tglakhir", strtglakhir)
      cm.CommandTimeout = 1000
      dr = cm.ExecuteReader
      While dr.Read
        ty = IIf(IsDBNull(dr.Item("type_sales")) = True, "", dr.Item("type_sales")) 'type sales
        sales = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales")) 'cd_sales
        ttlharga = IIf(IsDBNull(dr.GetDecimal("jlh")) = True, 0, dr.GetDecimal("jlh"))
        jdltem = ""
        bra = ""
        ' Key resolution is the same as in pass 1, so the amount lands on the row pass 1 created
        ' for the same seller.
        Select Case ty
          Case "1"
            For Each dr1 In DtBra.Rows
              If dr1.Item(1).ToString.Trim = sales.Trim Then
                sales = dr1.Item(0)
                bra = "OWN OUTLET"
                jdltem = "TOTAL OWN OUTLET "
                Exit For
              End If
            Next
          Case "4"
            For Each dr2 In DtSales.Rows
              If dr2.Item(1).ToString.Trim = sales.Trim Then
                sales = dr2.Item(0)
                bra = dr2.Item(2)
                stlevel = dr2.Item(3)
                jdltem = "TOTAL " & dr2.Item(2)
                If strlevelkacab = stlevel And strlevelkacab <> "" And strlevelkacab <> "0" Then
                  bra = "KACAB"
                  jdltem = "TOTAL KACAB "
                End If
                Exit For
              End If
            Next
        End Select
        stBayar = False
        ' Unlike pass 1, there is no Exit For, so if several recap rows share this key, the amount
        ' is added to each of them.
        For Each dr3 In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & sales.Replace("'", "''") & "'", "sales")
          Try
            dr3.Item("sev_deposit") += ttlharga
            stBayar = True
          Catch ex As Exception

          End Try
        Next
        ' A seller with bayar amounts but no product rows from pass 1 gets a row here that holds
        ' only sev_deposit; the other amount columns are not set.
        If stBayar = False Then
          dr2 = DSLapPenjualan1.Tables("DTRekapSales").NewRow
          dr2.Item(0) = strcompany
          dr2.Item(1) = sttgl
          dr2.Item(2) = strbranchx
          dr2.Item(3) = sales
          dr2.Item(4) = bra
          dr2.Item(5) = 0
          dr2.Item("sev_deposit") = ttlharga
          dr2.Item("jdl_team") = jdltem
          DSLapPenjualan1.Tables("DTRekapSales").Rows.Add(dr2)
        End If
      End While
      dr.Close()

      ''sev_deposit1
      Strsql = "select a.`trno`,a.`type_sales`,a.`cd_sales`,sum((b.`qty`*b.`price`)-b.`disca`) as `jlh` from trhinvfa " & _
                 "a,trdinvfC b where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch AND " & _
                 "(a.`type_sales`=1 OR a.`type_sales`=4) AND (a.`trdate` BETWEEN @tglawal AND @tglakhir)" & _
             " group by a.`type_sales`,a.`cd_sales` order by a.`type_sales`,a.`cd_sales`"
      ' Pass 3 sums the net line value from trdinvfc per seller, computed as qty*price minus
      ' disca. For example, lines of 3 x 10000 with 500 off and 1 x 5000 with no discount give
      ' 29500 + 5000 = 34500 in sev_deposit1.
      cm = New MySqlCommand(Strsql, cn)
      cm.Parameters.AddWithValue("@branch", strbranch)
      cm.Parameters.AddWithValue("@tglawal", strtglawal)
      cm.Parameters.AddWithValue("@tglakhir", strtglakhir)
      cm.CommandTimeout = 1000
      dr = cm.ExecuteReader
      While dr.Read
        ty = IIf(IsDBNull(dr.Item("type_sales")) = True, "", dr.Item("type_sales")) 'type sales
        sales = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales")) 'cd_sales
        ' Here the sum is read through Item rather than GetDecimal and is converted to Decimal on
        ' assignment. A NULL sum becomes 0.
        ttlharga = IIf(IsDBNull(dr.Item("jlh")) = True, 0, dr.Item("jlh"))
        jdltem = ""
        bra = ""
        Select Case ty
          Case "1"
            For Each dr1 In DtBra.Rows
              If dr1.Item(1).ToString.Trim = sales.Trim Then
                sales = dr1.Item(0)
                bra = "OWN OUTLET"
                jdltem = "TOTAL OWN OUTLET "
                Exit For
              End If
            Next
          Case "4"
            For Each dr2 In DtSales.Rows
              If dr2.Item(1).ToString.Trim = sales.Trim Then
                sales = dr2.Item(0)
                bra = dr2.Item(2)
                stlevel = dr2.Item(3)
                jdltem = "TOTAL " & dr2.Item(2)
                If strlevelkacab = stlevel And strlevelkacab <> "" And strlevelkacab <> "0" Then
                  bra = "KACAB"
                  jdltem = "TOTAL KACAB "
                End If
                Exit For
              End If
            Next
        End Select
        stBayar = False
        For Each dr3 In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & sales.Replace("'", "''") & "'", "sales")
          Try
            dr3.Item("sev_deposit1") += ttlharga
            stBayar = True
          Catch ex As Exception

          End Try
        Next
        If stBayar = False Then
          dr2 = DSLapPenjualan1.Tables("DTRekapSales").NewRow
          dr2.Item(0) = strcompany
          dr2.Item(1) = sttgl
          dr2.Item(2) = strbranchx
          dr2.Item(3) = sales
          dr2.Item(4) = bra
          dr2.Item(5) = 0
          dr2.Item("sev_deposit1") = ttlharga
          dr2.Item("jdl_team") = jdltem
          DSLapPenjualan1.Tables("DTRekapSales").Rows.Add(dr2)
        End If
      End While
      dr.Close()

      ''tot_faktur_sp

      Strsql = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` from trhinvfa " & _
               "a,trdinvfa  b,master_product c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and " & _
               "b.`product`=c.`product` and c.`category`=2 and a.`branch`=@branch and " & _
               "(a.`trdate` BETWEEN @tglawal AND @tglakhir) " & _
                "group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` order by " & _
               "a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "
      ' Pass 4 and the five passes after it count rather than sum. Each query returns one row per
      ' distinct seller type, seller, customer type, customer and trdate value, so several
      ' invoices to one customer on one day count once. For example, two invoices to customer A on
      ' one day and one to customer B add 2. This pass keeps only invoices with a category 2
      ' product and fills tot_faktur_sp.
      cm = New MySqlCommand(Strsql, cn)
      cm.Parameters.AddWithValue("@branch", strbranch)
      cm.Parameters.AddWithValue("@tglawal", strtglawal)
      cm.Parameters.AddWithValue("@tglakhir", strtglakhir)
      cm.CommandTimeout = 1000
      dr = cm.ExecuteReader
      While dr.Read
        ty = IIf(IsDBNull(dr.Item("type_sales")) = True, "", dr.Item("type_sales")) 'type sales
        sales = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales")) 'cd_sales
        ' Here the key is found by a Select on the Nama column of DtBra or DtSales, taking column
        ' 0 of the first match. These queries have no type_sales filter, so other types keep their
        ' raw code and are counted only if a row with that raw key exists.
        Select Case ty
          Case "1"
            For Each dr1 In DtBra.Select("Nama='" & sales.Trim & "'", "Nama")
              sales = dr1.Item(0)
              Exit For
            Next
          Case "4"
            For Each dr2 In DtSales.Select("Nama='" & sales.Trim & "'", "Nama")
              sales = dr2.Item(0)
              Exit For
            Next
        End Select
        ' Counters are added only to existing rows. A key that got no row in passes 1 to 3 is not
        ' counted, and only the first matching row gets the 1.
        For Each dr3 In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & sales.Replace("'", "''") & "'", "sales")
          Try
            dr3.Item("tot_faktur_sp") += 1
            stBayar = True
            Exit For
          Catch ex As Exception

          End Try
        Next
      End While
      dr.Close()

      ''tot_faktur_vch 

      Strsql = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` from trhinvfa " & _
               "a,trdinvfa  b,master_product c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and " & _
               "b.`product`=c.`product` and c.`category`=1 and a.`branch`=@branch and " & _
               "(a.`trdate` BETWEEN @tglawal AND @tglakhir) " & _
                "group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` order by " & _
               "a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "
      ' Pass 5 counts in the same way as pass 4, restricted to invoices with a category 1 product,
      ' and fills tot_faktur_vch.
      cm = New MySqlCommand(Strsql, cn)
      cm.Parameters.AddWithValue("@branch", strbranch)
      cm.Parameters.AddWithValue("@tglawal", strtglawal)
      cm.Parameters.AddWithValue("@tglakhir", strtglakhir)
      cm.CommandTimeout = 1000
      dr = cm.ExecuteReader
      While dr.Read
        ty = IIf(IsDBNull(dr.Item("type_sales")) = True, "", dr.Item("type_sales")) 'type sales
        sales = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales")) 'cd_sales
        Select Case ty
          Case "1"
            For Each dr4 In DtBra.Select("Nama='" & sales.Trim & "'", "Nama")
              sales = dr4.Item(0)
              Exit For
            Next
          Case "4"
            For Each dr5 In DtSales.Select("Nama='" & sales.Trim & "'", "Nama")
              sales = dr5.Item(0)
              Exit For
            Next
        End Select

        For Each dr6 In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & sales.Replace("'", "''") & "'", "sales")
          Try
            dr6.Item("tot_faktur_vch") += 1
            stBayar = True
            Exit For
          Catch ex As Exception

          End Try
        Next
      End While
      dr.Close()

      ''tot_faktur 

      Strsql = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` from trhinvfa a,trdinvfb  b" & _
                " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch" & _
                " and (a.`trdate` BETWEEN @tglawal AND @tglakhir) " & _
                "group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` order by " & _
                "a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "
      ' Pass 6 counts distinct customer-day combinations per seller among invoices that have lines
      ' in trdinvfb, with no product filter, and fills tot_faktur.
      cm = New MySqlCommand(Strsql, cn)
      cm.Parameters.AddWithValue("@branch", strbranch)
      cm.Parameters.AddWithValue("@tglawal", strtglawal)
      cm.Parameters.AddWithValue("@tglakhir", strtglakhir)
      cm.CommandTimeout = 1000
      dr = cm.ExecuteReader
      While dr.Read
        ty = IIf(IsDBNull(dr.Item("type_sales")) = True, "", dr.Item("type_sales")) 'type sales
        sales = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales")) 'cd_sales
        Select Case ty
          Case "1"
            For Each dr4 In DtBra.Select("Nama='" & sales.Trim & "'", "Nama")
              sales = dr4.Item(0)
              Exit For
            Next
          Case "4"
            For Each dr5 In DtSales.Select("Nama='" & sales.Trim & "'", "Nama")
              sales = dr5.Item(0)
              Exit For
            Next
        End Select

        For Each dr6 In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & sales.Replace("'", "''") & "'", "sales")
          Try
            dr6.Item("tot_faktur") += 1
            stBayar = True
            Exit For
          Catch ex As Exception

          End Try
        Next
      End While
      dr.Close()

      ''tot_faktur_sev_d1

      Strsql = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` from trhinvfa " & _
               "a,trdinvfb  b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`type`='001' and a.`branch`=@branch and " & _
               "(a.`trdate` BETWEEN @tglawal AND @tglakhir) " & _
                "group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` order by " & _
               "a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "
      ' Pass 7 works like pass 6 but keeps only invoices whose header type is '001', and fills
      ' tot_faktur_sev_d1.
      cm = New MySqlCommand(Strsql, cn)
      cm.Parameters.AddWithValue("@branch", strbranch)
      cm.Parameters.AddWithValue("@tglawal", strtglawal)
      cm.Parameters.AddWithValue("@tglakhir", strtglakhir)
      cm.CommandTimeout = 1000
      dr = cm.ExecuteReader
      While dr.Read
        ty = IIf(IsDBNull(dr.Item("type_sales")) = True, "", dr.Item("type_sales")) 'type sales
        sales = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales")) 'cd_sales
        Select Case ty
          Case "1"
            For Each dr7 In DtBra.Select("Nama='" & sales.Trim & "'", "Nama")
              sales = dr7.Item(0)
              Exit For
            Next
          Case "4"
            For Each dr8 In DtSales.Select("Nama='" & sales.Trim & "'", "Nama")
              sales = dr8.Item(0)
              Exit For
            Next
        End Select

        For Each dr9 In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & sales.Replace("'", "''") & "'", "sales")
          Try
            dr9.Item("tot_faktur_sev_d1") += 1
            stBayar = True
            Exit For
          Catch ex As Exception

          End Try
        Next
      End While
      dr.Close()

      ''tot_faktur_sev_oo

      Strsql = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` from trhinvfa" & _
               " a,trdinvfb  b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and " & _
               "a.`type`<>'001' and a.`branch`=@branch and " & _
               "(a.`trdate` BETWEEN @tglawal AND @tglakhir) " & _
                "group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` order by " & _
               "a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "
      ' Pass 8 keeps invoices whose header type is not '001' and fills tot_faktur_sev_oo. A header
      ' with a NULL type falls into neither pass 7 nor pass 8, because a comparison with NULL is
      ' never true in SQL.
      cm = New MySqlCommand(Strsql, cn)
      cm.Parameters.AddWithValue("@branch", strbranch)
      cm.Parameters.AddWithValue("@tglawal", strtglawal)
      cm.Parameters.AddWithValue("@tglakhir", strtglakhir)
      cm.CommandTimeout = 1000
      dr = cm.ExecuteReader
      While dr.Read
        ty = IIf(IsDBNull(dr.Item("type_sales")) = True, "", dr.Item("type_sales")) 'type sales
        sales = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales")) 'cd_sales
        Select Case ty
          Case "1"
            For Each dr10 In DtBra.Select("Nama='" & sales.Trim & "'", "Nama")
              sales = dr10.Item(0)
              Exit For
            Next
          Case "4"
            For Each dr11 In DtSales.Select("Nama='" & sales.Trim & "'", "Nama")
              sales = dr11.Item(0)
              Exit For
            Next
        End Select

        For Each dr12 In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & sales.Replace("'", "''") & "'", "sales")
          Try
            dr12.Item("tot_faktur_sev_oo") += 1
            stBayar = True
            Exit For
          Catch ex As Exception

          End Try
        Next
      End While
      dr.Close()

      ''tot_faktur1

      Strsql = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` from trhinvfa" & _
               " a,trdinvfc  b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and " & _
               "(a.`trdate` BETWEEN @tglawal AND @tglakhir) " & _
                "group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` order by " & _
               "a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "
      ' Pass 9 counts distinct customer-day combinations per seller among invoices with lines in
      ' trdinvfc, the same detail table pass 3 sums, and fills tot_faktur1.
      cm = New MySqlCommand(Strsql, cn)
      cm.Parameters.AddWithValue("@branch", strbranch)
      cm.Parameters.AddWithValue("@tglawal", strtglawal)
      cm.Parameters.AddWithValue("@tglakhir", strtglakhir)
      cm.CommandTimeout = 1000
      dr = cm.ExecuteReader
      While dr.Read
        ty = IIf(IsDBNull(dr.Item("type_sales")) = True, "", dr.Item("type_sales")) 'type sales
        sales = IIf(IsDBNull(dr.Item("cd_sales")) = True, "", dr.Item("cd_sales")) 'cd_sales
        Select Case ty
          Case "1"
            For Each dr13 In DtBra.Select("Nama='" & sales.Trim & "'", "Nama")
              sales = dr13.Item(0)
              Exit For
            Next
          Case "4"
            For Each dr14 In DtSales.Select("Nama='" & sales.Trim & "'", "Nama")
              sales = dr14.Item(0)
              Exit For
            Next
        End Select

        For Each dr15 In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & sales.Replace("'", "''") & "'", "sales")
          Try
            dr15.Item("tot_faktur1") += 1
            stBayar = True
            Exit For
          Catch ex As Exception

          End Try
        Next
      End While
      dr.Close()
    Catch ex As Exception
      MessageBox.Show("Error Code " & ex.Message)
    End Try
    ' This line runs after both the normal path and a handled error, so the connection is closed
    ' in either case.
    cn.Close()
  End Sub
End Class

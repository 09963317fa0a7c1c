' FBrw shows a modal lookup dialog chosen by the key in myvar1 and returns the picked code, or
' myvar2 unchanged if nothing is picked. The shared mybrw fields are cleared first, and after the
' dialog closes a non-empty mybrw1 becomes the result. The "trno" branch leaves querying to
' FrmBrowse1. The "trnoxx" and "trno2" branches do the following: fill a grid from MySQL for the
' branch in strgbra, rename columns to display captions, and stripe the rows. They then preselect
' the first row whose number starts with myvar2.
Imports Infragistics.Win
Imports MySql.Data
Imports MySql.Data.MySqlClient

Partial Public Class FrmMasukSEV
    Inherits System.Windows.Forms.Form

    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' Clearing these first stops a value left over from an earlier lookup from being read as
        ' this call's selection at the checks after ShowDialog.
        mybrw1 = "" : mybrw2 = "" : mybrw3 = "" : mybrw4 = "" : mybrwcol1 = "" : mybrwcol2 = "" : mybrwcol3 = ""
        Dim mySQL As String = "", oDs As New DataSet, oAdapt As MySqlDataAdapter, oTable As DataColumn
        ' LCase makes the key case-insensitive, and a key matching no Case opens no dialog and
        ' returns myvar2 as passed.
        Select Case LCase(myvar1)
            Case "trno"
                Dim FrmBrowse1 As New FrmBrowse1
                ' FrmBrowse1 receives only the form code, so this branch shows whatever that form
                ' loads for strformcode.
                FrmBrowse1.strtransaksi = strformcode
                FrmBrowse1.ShowDialog()
                If mybrw1 <> "" Then myvar2 = mybrw1
                FrmBrowse1.Dispose()
            Case "trnoxx"
                Dim FrmBrowse As New FrmBrowse
                Dim cn As New MySqlConnection
                cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                ' DISTINCT drops duplicate rows, and @branch carries the branch as a parameter
                ' rather than as text spliced into the SQL.
                mySQL = "select distinct `trno`,`trdate`,`type`,`cd_from`," &
                        "`Ref_Cons`,`Refno`,`dt_topup`,`hour_topup`,`Qty` from `trhsrnefa` a " &
                        "where `branch`=@branch order by `trno`"
                oAdapt = New MySqlDataAdapter(mySQL, cn)
                oAdapt.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                oTable = New DataColumn
                oAdapt.Fill(oDs, "MyTable")
                ' icol starts at 0 and rises once per loop pass, so Columns(icol) is always the
                ' same column as oTable. Names with no Case keep their database name.
                Dim icol As Int16
                For Each oTable In oDs.Tables("MyTable").Columns
                    Dim strcolom As String = oTable.ColumnName
                    Select Case oTable.ColumnName
                        Case "trno" : strcolom = "No. Masuk"
                        Case "trdate" : strcolom = "Tgl Masuk"
                        Case "type" : strcolom = "Tipe"
                        Case "cd_from" : strcolom = "Dari"
                        Case "Ref_Cons" : strcolom = "Jenis Referensi"
                        Case "Refno" : strcolom = "No. Referensi"
                        Case "dt_topup" : strcolom = "Tgl Top Up"
                        Case "hour_topup" : strcolom = "Jam Top Up"
                        Case "Qty" : strcolom = "Jumlah Top Up"

                    End Select
                    oDs.Tables("MyTable").Columns(icol).ColumnName = strcolom
                    icol = icol + 1
                Next
                FrmBrowse.DtGrid.Text = "Daftar Masuk Electric"
                FrmBrowse.DtGrid.DataSource = oDs
                FrmBrowse.DtGrid.DataMember = "MyTable"
                FrmBrowse.Name = "frmBrowse"
                Dim oRow As UltraWinGrid.UltraGridRow
                Dim n As Integer = 0
                For Each oRow In FrmBrowse.DtGrid.Rows
                    ' Cell 2 holds the type code and cell 3 the source code. Type "001" resolves
                    ' the source against DtSup, and any other type resolves it against DtBra. The
                    ' first row whose Item(1) equals the code supplies Item(0), and a code with no
                    ' match stays as it is.
                    If oRow.Cells(2).Text = "001" Then
                        For a = 0 To DtSup.Rows.Count - 1
                            If DtSup.Rows(a).Item(1) = oRow.Cells(3).Text Then oRow.Cells(3).Value = DtSup.Rows(a).Item(0) : Exit For
                        Next
                    Else
                        For a = 0 To DtBra.Rows.Count - 1
                            If DtBra.Rows(a).Item(1) = oRow.Cells(3).Text Then oRow.Cells(3).Value = DtBra.Rows(a).Item(0) : Exit For
                        Next
                    End If
                    ' The type is translated only after the "001" test above, because replacing
                    ' cell 2 first would make that test compare against the display value.
                    For a = 0 To DtTipe.Rows.Count - 1
                        If DtTipe.Rows(a).Item(1) = oRow.Cells(2).Text Then oRow.Cells(2).Value = DtTipe.Rows(a).Item(0) : Exit For
                    Next
                    ' n counts from 1, so the 1st, 3rd and 5th rows get the khaki background.
                    n = n + 1
                    If n Mod 2 = 1 Then
                        oRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                        oRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                        oRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                Next
                ' Indexes follow the SELECT order: 0 trno, 2 type, 3 cd_from, 4 Ref_Cons, 6
                ' dt_topup, 7 hour_topup, 8 Qty.
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 80
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 200
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 40

                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 70
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(7).Width = 70
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(8).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(8).Width = 200
                ' The mask shows Qty with a currency prefix, thousands groups and two decimals.
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(8).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"

                ' This is a prefix match that ignores case and outer spaces. For example, " SE1 "
                ' is compared with the first 3 characters of each lowercased number. The first row
                ' that matches is activated, so the dialog opens on it.
                If myvar2.Trim <> "" Then
                    For Each oRow In FrmBrowse.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(oRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then oRow.Activated = True : Exit For
                    Next
                End If
                FrmBrowse.ShowDialog()
                ' The dialog is disposed only after mybrw1 has been read.
                If mybrw1 <> "" Then myvar2 = mybrw1
                FrmBrowse.Dispose()
            Case "trno2"
                Dim FrmBrowse As New FrmBrowse
                Dim cn As New MySqlConnection
                cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                ' Only orders with quantity still undelivered (qty minus qty_del above zero) are
                ' listed, each with its supplier name from the same branch, ordered by top-up date
                ' and then number.
                mySQL = "select distinct a.`trno`,a.`trdate`,b.`name`,a.`qty`-a.`qty_del` as `Jumlah`,a.`dt_topup` from `trhposfa` a,`master_supplier` b where a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and a.`branch`=@branch and a.`qty`-a.`qty_del`>0 order by a.`dt_topup`,a.`trno`"
                oAdapt = New MySqlDataAdapter(mySQL, cn)
                oAdapt.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                oTable = New DataColumn
                oAdapt.Fill(oDs, "MyTable")
                Dim icol As Int16
                For Each oTable In oDs.Tables("MyTable").Columns
                    Dim strcolom As String = oTable.ColumnName
                    Select Case oTable.ColumnName
                        ' Captions embed CBoTipe.Text, so the headings follow the type currently
                        ' chosen on the form.
                        Case "trno" : strcolom = "No. " & CBoTipe.Text
                        Case "trdate" : strcolom = "Tgl" & CBoTipe.Text
                        Case "name" : strcolom = "Nama Supplier "
                        Case "dt_topup" : strcolom = "Tgl Top Up"
                        Case "jumlah" : strcolom = "Jumlah"

                    End Select
                    oDs.Tables("MyTable").Columns(icol).ColumnName = strcolom
                    icol = icol + 1
                Next
                FrmBrowse.DtGrid.Text = "Daftar Purchase Order Electric"
                FrmBrowse.DtGrid.DataSource = oDs
                FrmBrowse.DtGrid.DataMember = "MyTable"
                FrmBrowse.Name = "frmBrowse"
                Dim oRow As UltraWinGrid.UltraGridRow
                Dim n As Integer = 0
                ' Unlike "trnoxx", this grid shows database values directly, so the loop only
                ' applies striping.
                For Each oRow In FrmBrowse.DtGrid.Rows
                    n = n + 1
                    If n Mod 2 = 1 Then
                        oRow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                        oRow.CellAppearance.BackColor2 = System.Drawing.Color.White
                        oRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                Next
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                ' Indexes follow the SELECT order: 1 trdate, 2 name, 3 Jumlah, 4 dt_topup.
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 70
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 250
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(3).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 200
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(3).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
                FrmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 70

                ' The same prefix preselection as above runs against the order number in column 0.
                If myvar2.Trim <> "" Then
                    For Each oRow In FrmBrowse.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(oRow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            oRow.Activated = True : Exit For
                        End If
                    Next
                End If
                FrmBrowse.ShowDialog()
                If mybrw1 <> "" Then myvar2 = mybrw1
                FrmBrowse.Dispose()

        End Select
        ' A cancelled or empty selection leaves myvar2 as the caller passed it.
        Return myvar2
    End Function
End Class

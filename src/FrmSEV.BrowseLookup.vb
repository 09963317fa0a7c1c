' Shows a modal lookup of price plans for the current branch and returns the chosen value. FBrw
' clears the shared mybrw and mybrwcol fields, loads distinct plans into a DataSet, and shows them
' in a FrmBrowse grid with relabelled columns and type codes. It preselects the first plan whose
' name starts with the caller's text. After the dialog closes it returns mybrw1 if that was
' filled, otherwise the text passed in.
#Region "Imports"

Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinStatusBar

Imports System.Drawing.Printing

#End Region

Partial Public Class FrmSEV
    Inherits Form

    'Untuk Browse Data
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' Cleared first so that a value left from an earlier lookup is never returned; only the
        ' priceplan branch sets mybrwcol1.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""

        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim dts As DataSet
        Dim strSql As String

        strSql = ""
        dts = New DataSet

        Dim dtcol As DataColumn
        Dim cntcol As Int16

        Dim Ft As UltraGridRow

        Dim frmBrowse As FrmBrowse
        Dim con As MySqlConnection
        Dim da As MySqlDataAdapter

        ' Any other lookup name skips the dialog and returns myvar2 unchanged.
        If LCase(myvar1) = "priceplan" Then
            mybrwcol1 = "1"
            frmBrowse = New FrmBrowse
            con = New MySqlConnection

            con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            strSql = "select distinct `name`,`jenis`,`line` from `master_product_price_plan` "
            strSql += " WHERE `branch`=@branch order by `name`"

            da = New MySqlDataAdapter(strSql, con)
            ' The branch is passed as a parameter rather than joined into the SQL text.
            da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            dtcol = New DataColumn
            da.Fill(dts, "MyTable")
            For Each dtcol In dts.Tables("MyTable").Columns
                Dim colname As String = dtcol.ColumnName
                Select Case dtcol.ColumnName
                    Case "Jenis"
                        colname = "Jenis"
                    Case "name"
                        colname = "Nama Harga"
                    Case "line"
                        colname = "Kode Harga"
                End Select
                ' cntcol starts at zero and advances with the enumeration, so it indexes the same
                ' column dtcol refers to; names not listed keep their own name.
                dts.Tables("MyTable").Columns(cntcol).ColumnName = colname
                cntcol = cntcol + 1
            Next


            frmBrowse.DtGrid.Text = "Daftar Harga SEV"
            frmBrowse.DtGrid.DataSource = dts
            frmBrowse.DtGrid.DataMember = "MyTable"

            frmBrowse.Name = "frmBrowse"

            frmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
            frmBrowse.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100

            Dim i As Integer
            For Each Ft In frmBrowse.DtGrid.Rows
                i = i + 1
                ' Cell 1 is the jenis column from the select; codes 1 to 4 are shown as labels,
                ' and other codes stay as stored.
                Select Case Ft.Cells(1).Text
                    Case "1"
                        Ft.Cells(1).Value = "All SDc"
                    Case "2"
                        Ft.Cells(1).Value = "All Rsc"
                    Case "3"
                        Ft.Cells(1).Value = "All Server"
                    Case "4"
                        Ft.Cells(1).Value = "Custom"
                End Select


                ' i counts from 1, so the first, third and other odd rows get the khaki
                ' background.
                If i Mod 2 = 1 Then
                    Ft.CellAppearance.BackColor = Color.Khaki
                    Ft.CellAppearance.BackColor2 = Color.White
                    Ft.CellAppearance.BackGradientStyle = GradientStyle.None

                End If
            Next

            If myvar2.Trim <> "" Then


                For Each Ft In frmBrowse.DtGrid.Rows
                    ' Prefix match ignoring case and surrounding spaces: myvar2 "ab" activates a
                    ' row named "Abcd", and only the first such row.
                    If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(Ft.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                        Ft.Activated = True
                        Exit For
                    End If

                Next
            End If

            frmBrowse.ShowDialog()
            frmBrowse.Dispose()

            ' mybrw1 was emptied at the start, so a non-empty value here was set during this call;
            ' otherwise the caller's text comes back.
            If mybrw1 <> "" Then
                myvar2 = mybrw1

            End If
        End If


        Return myvar2
    End Function


End Class

' Prepares the form when it loads and shows: it applies the "msev" rights, sets toolbar and button
' states from the rights flags, and fills the product dropdown from MySQL. Load builds DtProd,
' reads category 3 products into it, binds it to CboProd and then calls Ptampil. GotFocus repeats
' the rights and toolbar logic whenever the form gets focus.
Imports MySql.Data.MySqlClient
Imports System
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Convert
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Public Class FrmSEV
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Runs each time the form becomes the active window, not only on first show, so the cursor
    ''' returns to TBoxTKode every time.
    ''' </summary>
    Private Sub FrmSEV_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        TBoxTKode.Focus()
    End Sub

    Private Sub FrmSEV_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        ' The rights call runs before the toolbar check. Tool 3 is enabled when either intPreview
        ' or intPrint is 1, so preview 0 with print 1 still enables it.
        EMCorpuser1.F_frmrights(strgrp, "msev")
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            Me.TBarM.Tools(3).SharedProps.Enabled = True
        Else
            Me.TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmSEV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "msev")
        BooLoad = True
        boobaru = True
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            Me.TBarM.Tools(3).SharedProps.Enabled = True
        Else
            Me.TBarM.Tools(3).SharedProps.Enabled = False
        End If

        ' Both columns get captions only, so the code below fills them by index: 0 holds the
        ' description and 1 holds the product code.
        Dim DC As DataColumn = New DataColumn
        Dim DC1 As DataColumn = New DataColumn
        DC.Caption = "Produk"
        DC1.Caption = "Kode Produk"
        DtProd.Columns.Add(DC)
        DtProd.Columns.Add(DC1)

        boobra = True
        If intCreate = 1 Then
            BtnTNew.Enabled = True
            BtnSNew.Enabled = True
            BtnRNew.Enabled = True
            BtnAddHarga.Enabled = True
        End If
        ' All nine save buttons start hidden. They are shown again, together with the cost, SAP
        ' and SAR boxes, only when intspecial is 1.
        BtnPSimpanTLD.Visible = False
        BtnPSimpanTLDsap.Visible = False
        BtnPSimpanTLDsar.Visible = False
        BtnPSimpanSD.Visible = False
        BtnPSimpanSDsap.Visible = False
        BtnPSimpanSDsar.Visible = False
        BtnPSimpanRS.Visible = False
        BtnPSimpanRSsap.Visible = False
        BtnPSimpanRSsar.Visible = False
        If intspecial = 1 Then
            TBoxTModal.Enabled = True
            TBoxSModal.Enabled = True
            TBoxRModal.Enabled = True
            BtnPSimpanTLD.Visible = True
            BtnPSimpanSD.Visible = True
            BtnPSimpanRS.Visible = True

            TBoxTSAP.Enabled = True
            TBoxTSAR.Enabled = True
            BtnPSimpanTLDsap.Visible = True
            BtnPSimpanTLDsar.Visible = True

            TBoxSSap.Enabled = True
            TBoxSSar.Enabled = True
            BtnPSimpanSDsap.Visible = True
            BtnPSimpanSDsar.Visible = True

            TBoxRSap.Enabled = True
            TBoxRSar.Enabled = True
            BtnPSimpanRSsap.Visible = True
            BtnPSimpanRSsar.Visible = True
        End If

        Dim MyConn59 As New MySqlConnection
        MyConn59 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' A failed open or query only shows a message box. The dropdown is still bound to whatever
        ' rows were read.
        Try
            MyConn59.Open()
            mySQL = "select `product`, `desc` from `master_product` where `category`=3 order by `desc`"
            myCommand = New MySqlCommand(mySQL, MyConn59)
            Dim myrd118 As MySqlDataReader
            myrd118 = myCommand.ExecuteReader
            While myrd118.Read
                Dim DRow As DataRow = DtProd.NewRow
                ' A NULL desc or product becomes an empty string, so both columns always hold
                ' text.
                DRow(0) = IIf(IsDBNull(myrd118.Item("desc")) = True, "", myrd118.Item("desc"))
                DRow(1) = IIf(IsDBNull(myrd118.Item("product")) = True, "", myrd118.Item("product"))

                DtProd.Rows.Add(DRow)
            End While
            myrd118.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MyConn59.Close()

        CboProd.DataSource = DtProd
        ' These widths follow the column order built above: 250 for the description and 100 for
        ' the code.
        CboProd.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboProd.DisplayLayout.Bands(0).Columns(1).Width = 100
        Ptampil()
    End Sub
End Class

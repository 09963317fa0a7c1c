' A Windows form for maintaining products and their category, merk, jenis and tipe lookup lists in
' a MySQL database. Loading checks user rights, fills the four lookup combo boxes from their
' master tables, sets buttons and the toolbar by the rights flags, then calls Ptampil. The toolbar
' routes clear, save, delete and close by tool index and active tab key, and save and delete pass
' "" or "D" to the PSaved variants. Pclear and the New button handlers reset the shared Old*
' fields and set boobaru back to True before new input.
Imports MySql.Data.MySqlClient

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class FrmProduk
    Inherits System.Windows.Forms.Form

    Friend WithEvents TBoxByrPO As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents DtHistHargaMod As System.Data.DataTable
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents GrdHisHarga As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn35 As System.Data.DataColumn
    Friend WithEvents DataColumn36 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn37 As System.Data.DataColumn
    Friend WithEvents DataColumn38 As System.Data.DataColumn
    Friend WithEvents DataColumn39 As System.Data.DataColumn

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Supplies the MySqlConnection through F_con in FrmProduk_Load.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' Used only through F_frmrights, which is called before each read of the rights flags
    ''' intCreate, intEdit, intPreview and intPrint.
    ''' </summary>
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' Set to True on load, in Pclear and in each New button handler; no shown code sets it to
    ''' False.
    ''' </summary>
    Dim boobaru As Boolean

    ''' <summary>
    ''' Shared by every query in FrmProduk_Load; mySQL and myCommand are overwritten for each of the
    ''' four lookups.
    ''' </summary>
    Dim mycn As MySqlConnection
    Dim mySQL As String
    Dim myCommand As MySqlCommand

    ''' <summary>
    ''' Pclear resets all of these to empty, except OldStrSeri, which becomes "0"; BtnPNew resets
    ''' only the product fields and each sub-table New button resets only its own name field.
    ''' </summary>
    Dim OldStrkode As String
    Dim OldStrNama As String
    Dim OldStrKat As String
    Dim OldStrMerk As String
    Dim OldStrJenis As String
    Dim OldStrTipe As String
    Dim OldStrSeri As String
    Dim OldStrKNama As String
    Dim OldStrMNama As String
    Dim OldStrJNama As String
    Dim OldStrTNama As String
    ''' <summary>
    ''' Zeroed together with TBoxModal and TBoxSaldo whenever the product inputs are cleared.
    ''' </summary>
    Dim OldDecharga As Decimal
    Dim OldDecttlpo As Decimal
    Dim OldDecqtypo As Decimal

    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Gives focus to the first input of tabs 0 to 4 when the form is activated; any other tab key
    ''' leaves focus where it is.
    ''' </summary>
    Private Sub FrmProduk_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Select Case TabCtrl.ActiveTab.Key
            Case 0
                TBoxkode.Focus()
            Case 1
                TBoxKNama.Focus()
            Case 2
                TBoxMNama.Focus()
            Case 3
                TBoxJNama.Focus()
            Case 4
                TBoxTNama.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Repeats the rights check and the toolbar state from the end of FrmProduk_Load, so a change
    ''' in rights takes effect when the form regains focus.
    ''' </summary>
    Private Sub FrmProduk_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "nproduk")

        ' Delete stays disabled until a record is chosen; no shown code enables it.
        Me.TBarM.Tools(2).SharedProps.Enabled = False

        If intPreview = 1 Or intPrint = 1 Then
            Me.TBarM.Tools(3).SharedProps.Enabled = True
        Else
            Me.TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The combo boxes are cleared before filling, so reloading gives no duplicate items.
    ''' </summary>
    Private Sub FrmProduk_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim xreader As MySqlDataReader
        Dim Strkode As String
        Dim StrNama As String

        EMCorpuser1.F_frmrights(strgrp, "nproduk")

        boobaru = True

        Me.CBoxKat.Items.Clear()
        Me.CBoxMerk.Items.Clear()
        Me.CBoxJenis.Items.Clear()
        Me.CBoxTipe.Items.Clear()

        ' Built from the global server, user, password and main-database settings.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Try
            mycn.Open()

            ' Each item is name, then 70 spaces, then code; for example name "Kaos" and code "K01"
            ' give "Kaos" followed by 70 spaces and "K01", so the visible text shows the name
            ' while the code stays at the end of the string.
            mySQL = "select `name`, `code` from `master_product_category` order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            xreader = myCommand.ExecuteReader

            Do While xreader.Read
                ' IIf evaluates both branches, but CStr is applied to the chosen value, so a
                ' DBNull column becomes "" instead of making CStr fail.
                Strkode = CStr(IIf(IsDBNull(xreader("code")), "", xreader("code")))
                StrNama = CStr(IIf(IsDBNull(xreader("name")), "", xreader("name")))
                Me.CBoxKat.Items.Add(StrNama & Space(70) & Strkode)
            Loop
            ' The reader must be closed before the next ExecuteReader, because the connection
            ' allows only one open reader at a time.
            xreader.Close()

            mySQL = "select `name`, `code` from `master_product_merk` order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            xreader = myCommand.ExecuteReader

            Do While xreader.Read
                Strkode = CStr(IIf(IsDBNull(xreader("code")), "", xreader("code")))
                StrNama = CStr(IIf(IsDBNull(xreader("name")), "", xreader("name")))
                Me.CBoxMerk.Items.Add(StrNama & Space(70) & Strkode)
            Loop
            xreader.Close()

            mySQL = "select `name`, `code` from `master_product_jenis` order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            xreader = myCommand.ExecuteReader

            Do While xreader.Read
                Strkode = CStr(IIf(IsDBNull(xreader("code")), "", xreader("code")))
                StrNama = CStr(IIf(IsDBNull(xreader("name")), "", xreader("name")))
                Me.CBoxJenis.Items.Add(StrNama & Space(70) & Strkode)
            Loop
            xreader.Close()

            mySQL = "select name, code from master_product_tipe order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            xreader = myCommand.ExecuteReader

            Do While xreader.Read
                Strkode = CStr(IIf(IsDBNull(xreader("code")), "", xreader("code")))
                StrNama = CStr(IIf(IsDBNull(xreader("name")), "", xreader("name")))
                Me.CBoxTipe.Items.Add(StrNama & Space(70) & Strkode)
            Loop
            xreader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Runs after both success and a caught error; closing a connection that never opened does
        ' not throw.
        mycn.Close()

        ' Without create rights the New buttons keep whatever state the designer gave them.
        If intCreate = 1 Then
            Me.BtnPNew.Enabled = True
            Me.BtnKNew.Enabled = True
            Me.BtnMNew.Enabled = True
            Me.BtnJNew.Enabled = True
            Me.BtnTNew.Enabled = True
        End If
        ' Hidden first, so the save button and tab 8 appear only when intEdit is 1.
        Me.BtnPSimpan.Visible = False
        Me.TabCtrl.Tabs(8).Visible = False
        If intEdit = 1 Then
            Me.TBoxModal.Enabled = True
            Me.BtnPSimpan.Visible = True
            Me.TabCtrl.Tabs(8).Visible = True
        End If

        Me.ErrProv.Clear()
        Me.TBarM.Tools(2).SharedProps.Enabled = False

        If intPreview = 1 Or intPrint = 1 Then
            Me.TBarM.Tools(3).SharedProps.Enabled = True
        Else
            Me.TBarM.Tools(3).SharedProps.Enabled = False
        End If

        Ptampil()
    End Sub

    ''' <summary>
    ''' Index 0 clears, 1 saves, 2 deletes and 4 closes; index 3, the preview and print tool, has no
    ''' branch here.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                Pclear()
            Case 1
                Select Case TabCtrl.ActiveTab.Key
                    Case 0
                        ' After a product save or delete, Ptampil runs again to refresh the
                        ' product display; the other tabs get no refresh here.
                        Me.PSaved("") : Ptampil()
                    Case 6
                        Me.PSaved2("")
                    Case 5
                        Me.PSaved4("")
                    Case 8
                        Me.PSaved3("")
                    Case Else
                        Me.PSaved1("")
                End Select

            Case 2
                ' Only tabs 0 and 6 have their own delete routine; every other tab passes "D" to
                ' PSaved1.
                Select Case TabCtrl.ActiveTab.Key
                    Case 0
                        Me.PSaved("D") : Ptampil()
                    Case 6
                        Me.PSaved2("D")
                    Case Else
                        Me.PSaved1("D")
                End Select

            Case 4
                Me.Close()
        End Select

    End Sub

    ''' <summary>
    ''' Disables save and delete until a New button enables save again, and wipes every input and
    ''' Old* field on all tabs, not only the active one.
    ''' </summary>
    Sub Pclear()
        Me.TBarM.Tools(1).SharedProps.Enabled = False
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        Me.ErrProv.Clear()
        Me.boobaru = True

        Me.TBoxkode.Text = ""
        Me.TBoxNama.Text = ""
        Me.CBoxKat.Text = ""
        Me.CBoxMerk.Text = ""
        Me.CBoxJenis.Text = ""
        Me.CBoxTipe.Text = ""
        Me.TBoxModal.Value = 0
        Me.TBoxSaldo.Value = 0
        Me.OldDecharga = 0
        Me.OldDecttlpo = 0
        Me.OldDecqtypo = 0
        Me.RBtn1.Checked = True
        Me.RBtn2.Checked = False

        Me.LblKKode.Text = "" : Me.LblMKode.Text = "" : Me.LblJKode.Text = "" : Me.LblTKode.Text = ""
        Me.TBoxKNama.Text = "" : Me.TBoxMNama.Text = "" : Me.TBoxJNama.Text = "" : Me.TBoxTNama.Text = ""

        Me.OldStrkode = "" : Me.OldStrNama = "" : Me.OldStrKat = "" : Me.OldStrMerk = "" : Me.OldStrJenis = "" : Me.OldStrTipe = "" : Me.OldStrSeri = "0"
        Me.OldStrKNama = "" : Me.OldStrMNama = "" : Me.OldStrJNama = "" : Me.OldStrTNama = ""

        ' Refreshes or focuses by the active tab: tab 0 reloads with Ptampil, tabs 5 and 6 focus
        ' their grids, and all others reload with Ptampilx.
        Select Case TabCtrl.ActiveTab.Key
            Case 0
                Me.Ptampil()
                TBoxkode.Focus()
            Case 5
                GrdHarga.Focus()
            Case 6
                GridHJual.Focus()
            Case Else
                Ptampilx()
        End Select
    End Sub

    ''' <summary>
    ''' Unlike Pclear, this also zeroes the PO fields and enables save at once so a new product can
    ''' be entered directly.
    ''' </summary>
    Private Sub BtnPNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPNew.Click
        Me.boobaru = True
        Me.TBoxkode.Text = ""
        Me.TBoxNama.Text = ""
        Me.CBoxKat.Text = ""
        Me.CBoxMerk.Text = ""
        Me.CBoxJenis.Text = ""
        Me.CBoxTipe.Text = ""
        Me.TBoxModal.Value = 0
        Me.OldDecharga = 0
        Me.OldDecttlpo = 0
        Me.OldDecqtypo = 0
        Me.TBoxSaldo.Value = 0
        Me.TBoxByrPO.Value = 0
        Me.TBoxQtyPO.Value = 0
        Me.RBtn1.Checked = True
        Me.RBtn2.Checked = False

        ' Locks the cost and PO inputs for a new product; in the shown code only FrmProduk_Load,
        ' with edit rights, enables TBoxModal and shows BtnPSimpan again.
        Me.TBoxModal.Enabled = False
        Me.BtnPSimpan.Visible = False
        Me.TBoxByrPO.Enabled = False
        Me.TBoxQtyPO.Enabled = False

        Me.OldStrkode = ""
        Me.OldStrNama = ""
        Me.OldStrKat = ""
        Me.OldStrMerk = ""
        Me.OldStrJenis = ""
        Me.OldStrTipe = ""
        Me.OldStrSeri = "0"

        Me.TBarM.Tools(1).SharedProps.Enabled = True
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        Me.ErrProv.Clear()
        Me.TBoxkode.Focus()
    End Sub

    ''' <summary>
    ''' The category, merk, jenis and tipe New handlers share one pattern: clear that tab's name and
    ''' code label, reset its Old name, enable save, disable delete and focus the name box.
    ''' </summary>
    Private Sub BtnKNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKNew.Click
        Me.TBoxKNama.Text = ""
        Me.LblKKode.Text = ""
        Me.OldStrKNama = ""
        Me.boobaru = True
        Me.TBarM.Tools(1).SharedProps.Enabled = True
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        Me.ErrProv.Clear()
        Me.TBoxKNama.Focus()
    End Sub

    Private Sub BtnMNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMNew.Click
        Me.TBoxMNama.Text = ""
        Me.LblMKode.Text = ""
        Me.OldStrMNama = ""
        Me.boobaru = True
        Me.TBarM.Tools(1).SharedProps.Enabled = True
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        Me.ErrProv.Clear()
        Me.TBoxMNama.Focus()
    End Sub

    Private Sub BtnJNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnJNew.Click
        Me.TBoxJNama.Text = ""
        Me.LblJKode.Text = ""
        Me.OldStrJNama = ""
        Me.boobaru = True
        Me.TBarM.Tools(1).SharedProps.Enabled = True
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        Me.ErrProv.Clear()
        Me.TBoxJNama.Focus()
    End Sub

    Private Sub BtnTNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTNew.Click
        Me.TBoxTNama.Text = ""
        Me.LblTKode.Text = ""
        Me.OldStrTNama = ""
        Me.boobaru = True
        Me.TBarM.Tools(1).SharedProps.Enabled = True
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        Me.ErrProv.Clear()
        Me.TBoxTNama.Focus()
    End Sub

End Class

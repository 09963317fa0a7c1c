Partial Class FrmGLRekening
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("TblRek", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kode")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jenis")
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jenis1")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Rek", -1)
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kode")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Norek")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama1")
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SubRek", -1)
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Norek")
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NoSubRek")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama1")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jenis")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SubRek1", -1)
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norek")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("cab")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nosubrek")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rek")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norek1")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Penting", -1)
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("product")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Persediaan")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Penjualan")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HPP")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Keterangan")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.CBoxTJenis2 = New System.Windows.Forms.ComboBox
        Me.CBoxTJenis1 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnTNew = New System.Windows.Forms.Button
        Me.TBoxTNama = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TBoxTKode = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GrdTblRek = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.DSRek = New System.Data.DataSet
        Me.DTTblRek = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DtRek = New System.Data.DataTable
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn21 = New System.Data.DataColumn
        Me.DtSubRek = New System.Data.DataTable
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn22 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DtSubRek1 = New System.Data.DataTable
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.DataColumn23 = New System.Data.DataColumn
        Me.DtPenting = New System.Data.DataTable
        Me.DataColumn24 = New System.Data.DataColumn
        Me.DataColumn25 = New System.Data.DataColumn
        Me.DataColumn26 = New System.Data.DataColumn
        Me.DataColumn27 = New System.Data.DataColumn
        Me.DataColumn28 = New System.Data.DataColumn
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.CBoRKode = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label8 = New System.Windows.Forms.Label
        Me.BtnRNew = New System.Windows.Forms.Button
        Me.TBoxRNama = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TBoxRNo = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GrdRek = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.CBoxRJenis = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TBoxSNo = New System.Windows.Forms.TextBox
        Me.CBoSNoRek = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label5 = New System.Windows.Forms.Label
        Me.BtnSNew = New System.Windows.Forms.Button
        Me.TBoxSNama = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.GrdSRek = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TBoxSSNo = New System.Windows.Forms.TextBox
        Me.CBoSSNoRek = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.CboCab = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label20 = New System.Windows.Forms.Label
        Me.BtnSNew1 = New System.Windows.Forms.Button
        Me.TBoxSSNama = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.GrdSRek1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TBoxCiT = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TBoxEquitas = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.GrdProduk = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.TBoxPPNK = New System.Windows.Forms.TextBox
        Me.TBoxBank = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.TBoxLRDitahan = New System.Windows.Forms.TextBox
        Me.TBoxLRBerjalan = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TBoxLRKotor = New System.Windows.Forms.TextBox
        Me.TBoxLRBersih = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TBoxLRUsaha = New System.Windows.Forms.TextBox
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.FrmGLRekening_Fill_Panel = New System.Windows.Forms.Panel
        Me.TabCtrl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.DataColumn29 = New System.Data.DataColumn
        Me.DataColumn30 = New System.Data.DataColumn
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.GrdTblRek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSRek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTTblRek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtRek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSubRek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSubRek1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtPenting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.CBoRKode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdRek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.CBoSNoRek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdSRek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.CBoSSNoRek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboCab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdSRek1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.GrdProduk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmGLRekening_Fill_Panel.SuspendLayout()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtrl.SuspendLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Gbox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(760, 373)
        '
        'Gbox1
        '
        Appearance1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Appearance1.BackColor2 = System.Drawing.Color.Olive
        Appearance1.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance1
        Me.Gbox1.Controls.Add(Me.CBoxTJenis2)
        Me.Gbox1.Controls.Add(Me.CBoxTJenis1)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.BtnTNew)
        Me.Gbox1.Controls.Add(Me.TBoxTNama)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.TBoxTKode)
        Me.Gbox1.Controls.Add(Me.Label1)
        Me.Gbox1.Controls.Add(Me.GrdTblRek)
        Me.Gbox1.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance3.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance3
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(0, 0)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(760, 373)
        Me.Gbox1.TabIndex = 12
        '
        'CBoxTJenis2
        '
        Me.CBoxTJenis2.FormattingEnabled = True
        Me.CBoxTJenis2.Items.AddRange(New Object() {"Debet", "Kredit"})
        Me.CBoxTJenis2.Location = New System.Drawing.Point(251, 279)
        Me.CBoxTJenis2.Name = "CBoxTJenis2"
        Me.CBoxTJenis2.Size = New System.Drawing.Size(121, 21)
        Me.CBoxTJenis2.TabIndex = 56
        Me.CBoxTJenis2.Text = "Debet"
        '
        'CBoxTJenis1
        '
        Me.CBoxTJenis1.FormattingEnabled = True
        Me.CBoxTJenis1.Items.AddRange(New Object() {"Rugi Laba", "Neraca"})
        Me.CBoxTJenis1.Location = New System.Drawing.Point(251, 253)
        Me.CBoxTJenis1.Name = "CBoxTJenis1"
        Me.CBoxTJenis1.Size = New System.Drawing.Size(121, 21)
        Me.CBoxTJenis1.TabIndex = 55
        Me.CBoxTJenis1.Text = "Rugi Laba"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(167, 282)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "Jenis Saldo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(110, 257)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 13)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Jenis Tabel Rekening"
        '
        'BtnTNew
        '
        Me.BtnTNew.Enabled = False
        Me.BtnTNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnTNew.Location = New System.Drawing.Point(316, 200)
        Me.BtnTNew.Name = "BtnTNew"
        Me.BtnTNew.Size = New System.Drawing.Size(167, 23)
        Me.BtnTNew.TabIndex = 52
        Me.BtnTNew.Text = "Tambah Tabel Rekening Baru"
        Me.BtnTNew.UseVisualStyleBackColor = True
        '
        'TBoxTNama
        '
        Me.TBoxTNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTNama.Location = New System.Drawing.Point(251, 228)
        Me.TBoxTNama.MaxLength = 100
        Me.TBoxTNama.Name = "TBoxTNama"
        Me.TBoxTNama.Size = New System.Drawing.Size(352, 20)
        Me.TBoxTNama.TabIndex = 51
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label10.Location = New System.Drawing.Point(106, 231)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(133, 13)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "Nama Tabel Rekening"
        '
        'TBoxTKode
        '
        Me.TBoxTKode.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTKode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxTKode.Location = New System.Drawing.Point(251, 202)
        Me.TBoxTKode.MaxLength = 1
        Me.TBoxTKode.Name = "TBoxTKode"
        Me.TBoxTKode.Size = New System.Drawing.Size(59, 20)
        Me.TBoxTKode.TabIndex = 49
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(110, 205)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 13)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Kode Tabel Rekening"
        '
        'GrdTblRek
        '
        Me.GrdTblRek.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdTblRek.DataMember = "TblRek"
        Me.GrdTblRek.DataSource = Me.DSRek
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Appearance92.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdTblRek.DisplayLayout.Appearance = Appearance92
        UltraGridBand1.ColHeaderLines = 2
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance66.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance66
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 38
        Appearance67.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance67
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 56
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance68.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance68
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 325
        Appearance69.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance69
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 117
        Appearance70.TextHAlignAsString = "Center"
        UltraGridColumn5.Header.Appearance = Appearance70
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5})
        Me.GrdTblRek.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdTblRek.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdTblRek.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance71.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance71.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance71.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdTblRek.DisplayLayout.GroupByBox.Appearance = Appearance71
        Appearance72.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdTblRek.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance72
        Me.GrdTblRek.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance73.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance73.BackColor2 = System.Drawing.SystemColors.Control
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance73.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdTblRek.DisplayLayout.GroupByBox.PromptAppearance = Appearance73
        Me.GrdTblRek.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdTblRek.DisplayLayout.MaxRowScrollRegions = 1
        Appearance74.BackColor = System.Drawing.SystemColors.Window
        Appearance74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdTblRek.DisplayLayout.Override.ActiveCellAppearance = Appearance74
        Appearance75.BackColor = System.Drawing.Color.White
        Appearance75.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance75.BorderColor = System.Drawing.Color.Blue
        Appearance75.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance75.FontData.BoldAsString = "True"
        Appearance75.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdTblRek.DisplayLayout.Override.ActiveRowAppearance = Appearance75
        Me.GrdTblRek.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdTblRek.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance76.BackColor = System.Drawing.SystemColors.Window
        Me.GrdTblRek.DisplayLayout.Override.CardAreaAppearance = Appearance76
        Appearance77.BackColor = System.Drawing.Color.White
        Appearance77.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance77.BorderColor = System.Drawing.Color.Silver
        Appearance77.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdTblRek.DisplayLayout.Override.CellAppearance = Appearance77
        Me.GrdTblRek.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdTblRek.DisplayLayout.Override.CellPadding = 0
        Appearance78.FontData.BoldAsString = "True"
        Me.GrdTblRek.DisplayLayout.Override.EditCellAppearance = Appearance78
        Appearance79.BackColor = System.Drawing.SystemColors.Control
        Appearance79.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance79.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance79.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdTblRek.DisplayLayout.Override.GroupByRowAppearance = Appearance79
        Appearance80.BackColor = System.Drawing.Color.Olive
        Appearance80.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance80.FontData.BoldAsString = "True"
        Appearance80.ForeColor = System.Drawing.Color.BlueViolet
        Appearance80.TextHAlignAsString = "Left"
        Me.GrdTblRek.DisplayLayout.Override.HeaderAppearance = Appearance80
        Me.GrdTblRek.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdTblRek.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance81.BackColor = System.Drawing.SystemColors.Window
        Appearance81.BorderColor = System.Drawing.Color.Silver
        Me.GrdTblRek.DisplayLayout.Override.RowAppearance = Appearance81
        Me.GrdTblRek.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance82.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdTblRek.DisplayLayout.Override.TemplateAddRowAppearance = Appearance82
        Me.GrdTblRek.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdTblRek.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdTblRek.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdTblRek.Location = New System.Drawing.Point(3, 7)
        Me.GrdTblRek.Name = "GrdTblRek"
        Me.GrdTblRek.Size = New System.Drawing.Size(750, 173)
        Me.GrdTblRek.TabIndex = 11
        '
        'DSRek
        '
        Me.DSRek.DataSetName = "DSRek"
        Me.DSRek.Tables.AddRange(New System.Data.DataTable() {Me.DTTblRek, Me.DtRek, Me.DtSubRek, Me.DtSubRek1, Me.DtPenting})
        '
        'DTTblRek
        '
        Me.DTTblRek.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5})
        Me.DTTblRek.TableName = "TblRek"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No"
        Me.DataColumn1.ColumnName = "no"
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Kode"
        Me.DataColumn2.ColumnName = "kode"
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Nama Tabel Rekening"
        Me.DataColumn3.ColumnName = "Name"
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Jenis Rekening"
        Me.DataColumn4.ColumnName = "Jenis"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Jenis Saldo"
        Me.DataColumn5.ColumnName = "Jenis1"
        '
        'DtRek
        '
        Me.DtRek.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn21})
        Me.DtRek.TableName = "Rek"
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "No."
        Me.DataColumn6.ColumnName = "no"
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Kode Tabel Rekening"
        Me.DataColumn7.ColumnName = "Kode"
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "No. Rekening"
        Me.DataColumn8.ColumnName = "Norek"
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "Nama Rekening"
        Me.DataColumn9.ColumnName = "Nama"
        '
        'DataColumn21
        '
        Me.DataColumn21.Caption = "Tabel Rek"
        Me.DataColumn21.ColumnName = "Nama1"
        '
        'DtSubRek
        '
        Me.DtSubRek.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn11, Me.DataColumn12, Me.DataColumn15, Me.DataColumn13, Me.DataColumn22, Me.DataColumn10})
        Me.DtSubRek.TableName = "SubRek"
        '
        'DataColumn11
        '
        Me.DataColumn11.Caption = "No."
        Me.DataColumn11.ColumnName = "no"
        '
        'DataColumn12
        '
        Me.DataColumn12.Caption = "No. Rekening"
        Me.DataColumn12.ColumnName = "Norek"
        '
        'DataColumn15
        '
        Me.DataColumn15.Caption = "Sub Rekening"
        Me.DataColumn15.ColumnName = "NoSubRek"
        '
        'DataColumn13
        '
        Me.DataColumn13.Caption = "Nama Sub Rekening"
        Me.DataColumn13.ColumnName = "Nama"
        '
        'DataColumn22
        '
        Me.DataColumn22.Caption = "Nama Rekening"
        Me.DataColumn22.ColumnName = "Nama1"
        '
        'DataColumn10
        '
        Me.DataColumn10.Caption = "Jenis Saldo"
        Me.DataColumn10.ColumnName = "Jenis"
        '
        'DtSubRek1
        '
        Me.DtSubRek1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn14, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn23})
        Me.DtSubRek1.TableName = "SubRek1"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "No"
        '
        'DataColumn16
        '
        Me.DataColumn16.Caption = "Kode Rekening"
        Me.DataColumn16.ColumnName = "norek"
        '
        'DataColumn17
        '
        Me.DataColumn17.Caption = "Kode Cab"
        Me.DataColumn17.ColumnName = "cab"
        '
        'DataColumn18
        '
        Me.DataColumn18.Caption = "No Sub Sub Rekening"
        Me.DataColumn18.ColumnName = "Nosubrek"
        '
        'DataColumn19
        '
        Me.DataColumn19.Caption = "Nama Sub Sub Rekening"
        Me.DataColumn19.ColumnName = "Nama"
        '
        'DataColumn20
        '
        Me.DataColumn20.Caption = "No Rekening Lengkap"
        Me.DataColumn20.ColumnName = "rek"
        '
        'DataColumn23
        '
        Me.DataColumn23.Caption = "Rekening"
        Me.DataColumn23.ColumnName = "norek1"
        '
        'DtPenting
        '
        Me.DtPenting.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn24, Me.DataColumn25, Me.DataColumn26, Me.DataColumn27, Me.DataColumn28, Me.DataColumn29, Me.DataColumn30})
        Me.DtPenting.TableName = "Penting"
        '
        'DataColumn24
        '
        Me.DataColumn24.Caption = "Product"
        Me.DataColumn24.ColumnName = "product"
        '
        'DataColumn25
        '
        Me.DataColumn25.ColumnName = "Persediaan"
        '
        'DataColumn26
        '
        Me.DataColumn26.ColumnName = "Penjualan"
        '
        'DataColumn27
        '
        Me.DataColumn27.ColumnName = "HPP"
        '
        'DataColumn28
        '
        Me.DataColumn28.ColumnName = "Keterangan"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(760, 373)
        '
        'UltraGroupBox1
        '
        Appearance93.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Appearance93.BackColor2 = System.Drawing.Color.Olive
        Appearance93.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance93
        Me.UltraGroupBox1.Controls.Add(Me.CBoRKode)
        Me.UltraGroupBox1.Controls.Add(Me.Label8)
        Me.UltraGroupBox1.Controls.Add(Me.BtnRNew)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxRNama)
        Me.UltraGroupBox1.Controls.Add(Me.Label6)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxRNo)
        Me.UltraGroupBox1.Controls.Add(Me.Label7)
        Me.UltraGroupBox1.Controls.Add(Me.GrdRek)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance94.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox1.HeaderAppearance = Appearance94
        Me.UltraGroupBox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(760, 373)
        Me.UltraGroupBox1.TabIndex = 13
        '
        'CBoRKode
        '
        Appearance83.BackColor = System.Drawing.SystemColors.Window
        Appearance83.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBoRKode.DisplayLayout.Appearance = Appearance83
        Me.CBoRKode.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBoRKode.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance84.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance84.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance84.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoRKode.DisplayLayout.GroupByBox.Appearance = Appearance84
        Appearance85.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoRKode.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance85
        Me.CBoRKode.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance86.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance86.BackColor2 = System.Drawing.SystemColors.Control
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance86.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoRKode.DisplayLayout.GroupByBox.PromptAppearance = Appearance86
        Me.CBoRKode.DisplayLayout.MaxColScrollRegions = 1
        Me.CBoRKode.DisplayLayout.MaxRowScrollRegions = 1
        Appearance87.BackColor = System.Drawing.SystemColors.Window
        Appearance87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoRKode.DisplayLayout.Override.ActiveCellAppearance = Appearance87
        Appearance88.BackColor = System.Drawing.SystemColors.Highlight
        Appearance88.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBoRKode.DisplayLayout.Override.ActiveRowAppearance = Appearance88
        Me.CBoRKode.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBoRKode.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Me.CBoRKode.DisplayLayout.Override.CardAreaAppearance = Appearance89
        Appearance90.BorderColor = System.Drawing.Color.Silver
        Appearance90.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBoRKode.DisplayLayout.Override.CellAppearance = Appearance90
        Me.CBoRKode.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBoRKode.DisplayLayout.Override.CellPadding = 0
        Appearance91.BackColor = System.Drawing.SystemColors.Control
        Appearance91.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance91.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance91.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoRKode.DisplayLayout.Override.GroupByRowAppearance = Appearance91
        Appearance8.TextHAlignAsString = "Left"
        Me.CBoRKode.DisplayLayout.Override.HeaderAppearance = Appearance8
        Me.CBoRKode.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBoRKode.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.BorderColor = System.Drawing.Color.Silver
        Me.CBoRKode.DisplayLayout.Override.RowAppearance = Appearance65
        Me.CBoRKode.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance63.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBoRKode.DisplayLayout.Override.TemplateAddRowAppearance = Appearance63
        Me.CBoRKode.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBoRKode.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBoRKode.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBoRKode.Location = New System.Drawing.Point(290, 200)
        Me.CBoRKode.Name = "CBoRKode"
        Me.CBoRKode.Size = New System.Drawing.Size(239, 22)
        Me.CBoRKode.TabIndex = 67
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label8.Location = New System.Drawing.Point(176, 256)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 13)
        Me.Label8.TabIndex = 66
        Me.Label8.Text = "Nama Rekening"
        '
        'BtnRNew
        '
        Me.BtnRNew.Enabled = False
        Me.BtnRNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnRNew.Location = New System.Drawing.Point(535, 199)
        Me.BtnRNew.Name = "BtnRNew"
        Me.BtnRNew.Size = New System.Drawing.Size(167, 23)
        Me.BtnRNew.TabIndex = 61
        Me.BtnRNew.Text = "Tambah Rekening Baru"
        Me.BtnRNew.UseVisualStyleBackColor = True
        '
        'TBoxRNama
        '
        Me.TBoxRNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRNama.Location = New System.Drawing.Point(290, 253)
        Me.TBoxRNama.MaxLength = 100
        Me.TBoxRNama.Name = "TBoxRNama"
        Me.TBoxRNama.Size = New System.Drawing.Size(352, 20)
        Me.TBoxRNama.TabIndex = 60
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label6.Location = New System.Drawing.Point(188, 230)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "No. Rekening"
        '
        'TBoxRNo
        '
        Me.TBoxRNo.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxRNo.Location = New System.Drawing.Point(290, 227)
        Me.TBoxRNo.MaxLength = 2
        Me.TBoxRNo.Name = "TBoxRNo"
        Me.TBoxRNo.Size = New System.Drawing.Size(53, 20)
        Me.TBoxRNo.TabIndex = 58
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label7.Location = New System.Drawing.Point(148, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 13)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "Kode Tabel Rekening"
        '
        'GrdRek
        '
        Me.GrdRek.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdRek.DataMember = "Rek"
        Me.GrdRek.DataSource = Me.DSRek
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdRek.DisplayLayout.Appearance = Appearance2
        UltraGridBand2.ColHeaderLines = 2
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn6.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance11.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance11
        UltraGridColumn6.Header.VisiblePosition = 0
        UltraGridColumn6.Width = 46
        Appearance95.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance95
        UltraGridColumn7.Header.VisiblePosition = 1
        UltraGridColumn7.Hidden = True
        UltraGridColumn7.Width = 119
        Appearance96.TextHAlignAsString = "Center"
        UltraGridColumn8.Header.Appearance = Appearance96
        UltraGridColumn8.Header.VisiblePosition = 3
        UltraGridColumn8.Width = 122
        Appearance97.TextHAlignAsString = "Center"
        UltraGridColumn9.Header.Appearance = Appearance97
        UltraGridColumn9.Header.VisiblePosition = 4
        UltraGridColumn9.Width = 284
        UltraGridColumn10.Header.VisiblePosition = 2
        UltraGridColumn10.Width = 146
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10})
        Appearance111.TextHAlignAsString = "Center"
        UltraGridBand2.Header.Appearance = Appearance111
        Me.GrdRek.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GrdRek.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdRek.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance98.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance98.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance98.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdRek.DisplayLayout.GroupByBox.Appearance = Appearance98
        Appearance99.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdRek.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance99
        Me.GrdRek.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance100.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance100.BackColor2 = System.Drawing.SystemColors.Control
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance100.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdRek.DisplayLayout.GroupByBox.PromptAppearance = Appearance100
        Me.GrdRek.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdRek.DisplayLayout.MaxRowScrollRegions = 1
        Appearance101.BackColor = System.Drawing.SystemColors.Window
        Appearance101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdRek.DisplayLayout.Override.ActiveCellAppearance = Appearance101
        Appearance102.BackColor = System.Drawing.Color.White
        Appearance102.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance102.BorderColor = System.Drawing.Color.Blue
        Appearance102.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance102.FontData.BoldAsString = "True"
        Appearance102.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdRek.DisplayLayout.Override.ActiveRowAppearance = Appearance102
        Me.GrdRek.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdRek.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance103.BackColor = System.Drawing.SystemColors.Window
        Me.GrdRek.DisplayLayout.Override.CardAreaAppearance = Appearance103
        Appearance104.BackColor = System.Drawing.Color.White
        Appearance104.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance104.BorderColor = System.Drawing.Color.Silver
        Appearance104.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdRek.DisplayLayout.Override.CellAppearance = Appearance104
        Me.GrdRek.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdRek.DisplayLayout.Override.CellPadding = 0
        Appearance105.FontData.BoldAsString = "True"
        Me.GrdRek.DisplayLayout.Override.EditCellAppearance = Appearance105
        Appearance106.BackColor = System.Drawing.SystemColors.Control
        Appearance106.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance106.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance106.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdRek.DisplayLayout.Override.GroupByRowAppearance = Appearance106
        Appearance107.BackColor = System.Drawing.Color.Olive
        Appearance107.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance107.FontData.BoldAsString = "True"
        Appearance107.ForeColor = System.Drawing.Color.BlueViolet
        Appearance107.TextHAlignAsString = "Center"
        Me.GrdRek.DisplayLayout.Override.HeaderAppearance = Appearance107
        Me.GrdRek.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdRek.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance108.BackColor = System.Drawing.SystemColors.Window
        Appearance108.BorderColor = System.Drawing.Color.Silver
        Me.GrdRek.DisplayLayout.Override.RowAppearance = Appearance108
        Me.GrdRek.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance109.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdRek.DisplayLayout.Override.TemplateAddRowAppearance = Appearance109
        Me.GrdRek.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdRek.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdRek.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdRek.Location = New System.Drawing.Point(7, 7)
        Me.GrdRek.Name = "GrdRek"
        Me.GrdRek.Size = New System.Drawing.Size(750, 173)
        Me.GrdRek.TabIndex = 12
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(760, 373)
        '
        'UltraGroupBox2
        '
        Appearance110.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Appearance110.BackColor2 = System.Drawing.Color.Olive
        Appearance110.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox2.Appearance = Appearance110
        Me.UltraGroupBox2.Controls.Add(Me.CBoxRJenis)
        Me.UltraGroupBox2.Controls.Add(Me.Label4)
        Me.UltraGroupBox2.Controls.Add(Me.Label9)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxSNo)
        Me.UltraGroupBox2.Controls.Add(Me.CBoSNoRek)
        Me.UltraGroupBox2.Controls.Add(Me.Label5)
        Me.UltraGroupBox2.Controls.Add(Me.BtnSNew)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxSNama)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Me.UltraGroupBox2.Controls.Add(Me.GrdSRek)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance12.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox2.HeaderAppearance = Appearance12
        Me.UltraGroupBox2.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(760, 373)
        Me.UltraGroupBox2.TabIndex = 14
        '
        'CBoxRJenis
        '
        Me.CBoxRJenis.FormattingEnabled = True
        Me.CBoxRJenis.Items.AddRange(New Object() {"Debet", "Kredit"})
        Me.CBoxRJenis.Location = New System.Drawing.Point(227, 280)
        Me.CBoxRJenis.Name = "CBoxRJenis"
        Me.CBoxRJenis.Size = New System.Drawing.Size(121, 21)
        Me.CBoxRJenis.TabIndex = 81
        Me.CBoxRJenis.Text = "Debet"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(139, 283)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 80
        Me.Label4.Text = "Jenis Saldo"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(100, 231)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(111, 13)
        Me.Label9.TabIndex = 79
        Me.Label9.Text = "No. Sub Rekening"
        '
        'TBoxSNo
        '
        Me.TBoxSNo.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxSNo.Location = New System.Drawing.Point(227, 228)
        Me.TBoxSNo.MaxLength = 3
        Me.TBoxSNo.Name = "TBoxSNo"
        Me.TBoxSNo.Size = New System.Drawing.Size(104, 20)
        Me.TBoxSNo.TabIndex = 78
        '
        'CBoSNoRek
        '
        Appearance112.BackColor = System.Drawing.SystemColors.Window
        Appearance112.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBoSNoRek.DisplayLayout.Appearance = Appearance112
        Me.CBoSNoRek.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBoSNoRek.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance113.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance113.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance113.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoSNoRek.DisplayLayout.GroupByBox.Appearance = Appearance113
        Appearance114.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoSNoRek.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance114
        Me.CBoSNoRek.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance115.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance115.BackColor2 = System.Drawing.SystemColors.Control
        Appearance115.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance115.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoSNoRek.DisplayLayout.GroupByBox.PromptAppearance = Appearance115
        Me.CBoSNoRek.DisplayLayout.MaxColScrollRegions = 1
        Me.CBoSNoRek.DisplayLayout.MaxRowScrollRegions = 1
        Appearance116.BackColor = System.Drawing.SystemColors.Window
        Appearance116.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoSNoRek.DisplayLayout.Override.ActiveCellAppearance = Appearance116
        Appearance117.BackColor = System.Drawing.SystemColors.Highlight
        Appearance117.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBoSNoRek.DisplayLayout.Override.ActiveRowAppearance = Appearance117
        Me.CBoSNoRek.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBoSNoRek.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance118.BackColor = System.Drawing.SystemColors.Window
        Me.CBoSNoRek.DisplayLayout.Override.CardAreaAppearance = Appearance118
        Appearance119.BorderColor = System.Drawing.Color.Silver
        Appearance119.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBoSNoRek.DisplayLayout.Override.CellAppearance = Appearance119
        Me.CBoSNoRek.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBoSNoRek.DisplayLayout.Override.CellPadding = 0
        Appearance120.BackColor = System.Drawing.SystemColors.Control
        Appearance120.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance120.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance120.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance120.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoSNoRek.DisplayLayout.Override.GroupByRowAppearance = Appearance120
        Appearance121.TextHAlignAsString = "Left"
        Me.CBoSNoRek.DisplayLayout.Override.HeaderAppearance = Appearance121
        Me.CBoSNoRek.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBoSNoRek.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance122.BackColor = System.Drawing.SystemColors.Window
        Appearance122.BorderColor = System.Drawing.Color.Silver
        Me.CBoSNoRek.DisplayLayout.Override.RowAppearance = Appearance122
        Me.CBoSNoRek.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance124.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBoSNoRek.DisplayLayout.Override.TemplateAddRowAppearance = Appearance124
        Me.CBoSNoRek.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBoSNoRek.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBoSNoRek.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBoSNoRek.Location = New System.Drawing.Point(227, 200)
        Me.CBoSNoRek.Name = "CBoSNoRek"
        Me.CBoSNoRek.Size = New System.Drawing.Size(239, 22)
        Me.CBoSNoRek.TabIndex = 77
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label5.Location = New System.Drawing.Point(84, 257)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(123, 13)
        Me.Label5.TabIndex = 75
        Me.Label5.Text = "Nama Sub Rekening"
        '
        'BtnSNew
        '
        Me.BtnSNew.Enabled = False
        Me.BtnSNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnSNew.Location = New System.Drawing.Point(472, 202)
        Me.BtnSNew.Name = "BtnSNew"
        Me.BtnSNew.Size = New System.Drawing.Size(167, 23)
        Me.BtnSNew.TabIndex = 72
        Me.BtnSNew.Text = "Tambah Sub Rekening Baru"
        Me.BtnSNew.UseVisualStyleBackColor = True
        '
        'TBoxSNama
        '
        Me.TBoxSNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSNama.Location = New System.Drawing.Point(227, 254)
        Me.TBoxSNama.MaxLength = 100
        Me.TBoxSNama.Name = "TBoxSNama"
        Me.TBoxSNama.Size = New System.Drawing.Size(352, 20)
        Me.TBoxSNama.TabIndex = 71
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label11.Location = New System.Drawing.Point(125, 204)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 13)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = "No. Rekening"
        '
        'GrdSRek
        '
        Me.GrdSRek.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdSRek.DataMember = "SubRek"
        Me.GrdSRek.DataSource = Me.DSRek
        Appearance125.BackColor = System.Drawing.SystemColors.Window
        Appearance125.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdSRek.DisplayLayout.Appearance = Appearance125
        UltraGridBand3.ColHeaderLines = 2
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn11.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance32.TextHAlignAsString = "Center"
        UltraGridColumn11.Header.Appearance = Appearance32
        UltraGridColumn11.Header.VisiblePosition = 0
        UltraGridColumn11.Width = 46
        Appearance126.TextHAlignAsString = "Center"
        UltraGridColumn12.Header.Appearance = Appearance126
        UltraGridColumn12.Header.VisiblePosition = 1
        UltraGridColumn12.Hidden = True
        UltraGridColumn12.Width = 122
        UltraGridColumn13.Header.VisiblePosition = 3
        UltraGridColumn13.Width = 117
        UltraGridColumn14.Header.VisiblePosition = 4
        UltraGridColumn14.Width = 233
        UltraGridColumn15.Header.VisiblePosition = 2
        UltraGridColumn15.Width = 197
        UltraGridColumn16.Header.VisiblePosition = 5
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16})
        Appearance38.TextHAlignAsString = "Center"
        UltraGridBand3.Header.Appearance = Appearance38
        Me.GrdSRek.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GrdSRek.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdSRek.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance127.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance127.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance127.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance127.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdSRek.DisplayLayout.GroupByBox.Appearance = Appearance127
        Appearance128.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdSRek.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance128
        Me.GrdSRek.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance129.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance129.BackColor2 = System.Drawing.SystemColors.Control
        Appearance129.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance129.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdSRek.DisplayLayout.GroupByBox.PromptAppearance = Appearance129
        Me.GrdSRek.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdSRek.DisplayLayout.MaxRowScrollRegions = 1
        Appearance130.BackColor = System.Drawing.SystemColors.Window
        Appearance130.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdSRek.DisplayLayout.Override.ActiveCellAppearance = Appearance130
        Appearance131.BackColor = System.Drawing.Color.White
        Appearance131.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance131.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance131.BorderColor = System.Drawing.Color.Blue
        Appearance131.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance131.FontData.BoldAsString = "True"
        Appearance131.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdSRek.DisplayLayout.Override.ActiveRowAppearance = Appearance131
        Me.GrdSRek.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdSRek.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance132.BackColor = System.Drawing.SystemColors.Window
        Me.GrdSRek.DisplayLayout.Override.CardAreaAppearance = Appearance132
        Appearance123.BackColor = System.Drawing.Color.White
        Appearance123.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance123.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance123.BorderColor = System.Drawing.Color.Silver
        Appearance123.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdSRek.DisplayLayout.Override.CellAppearance = Appearance123
        Me.GrdSRek.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdSRek.DisplayLayout.Override.CellPadding = 0
        Appearance135.FontData.BoldAsString = "True"
        Me.GrdSRek.DisplayLayout.Override.EditCellAppearance = Appearance135
        Appearance136.BackColor = System.Drawing.SystemColors.Control
        Appearance136.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance136.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance136.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance136.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdSRek.DisplayLayout.Override.GroupByRowAppearance = Appearance136
        Appearance137.BackColor = System.Drawing.Color.Olive
        Appearance137.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance137.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance137.FontData.BoldAsString = "True"
        Appearance137.ForeColor = System.Drawing.Color.BlueViolet
        Appearance137.TextHAlignAsString = "Center"
        Me.GrdSRek.DisplayLayout.Override.HeaderAppearance = Appearance137
        Me.GrdSRek.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdSRek.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance138.BackColor = System.Drawing.SystemColors.Window
        Appearance138.BorderColor = System.Drawing.Color.Silver
        Me.GrdSRek.DisplayLayout.Override.RowAppearance = Appearance138
        Me.GrdSRek.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance139.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdSRek.DisplayLayout.Override.TemplateAddRowAppearance = Appearance139
        Me.GrdSRek.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdSRek.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdSRek.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdSRek.Location = New System.Drawing.Point(3, 8)
        Me.GrdSRek.Name = "GrdSRek"
        Me.GrdSRek.Size = New System.Drawing.Size(750, 173)
        Me.GrdSRek.TabIndex = 13
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(760, 373)
        '
        'UltraGroupBox3
        '
        Appearance140.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Appearance140.BackColor2 = System.Drawing.Color.Olive
        Appearance140.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox3.Appearance = Appearance140
        Me.UltraGroupBox3.Controls.Add(Me.Label19)
        Me.UltraGroupBox3.Controls.Add(Me.TBoxSSNo)
        Me.UltraGroupBox3.Controls.Add(Me.CBoSSNoRek)
        Me.UltraGroupBox3.Controls.Add(Me.CboCab)
        Me.UltraGroupBox3.Controls.Add(Me.Label20)
        Me.UltraGroupBox3.Controls.Add(Me.BtnSNew1)
        Me.UltraGroupBox3.Controls.Add(Me.TBoxSSNama)
        Me.UltraGroupBox3.Controls.Add(Me.Label21)
        Me.UltraGroupBox3.Controls.Add(Me.Label22)
        Me.UltraGroupBox3.Controls.Add(Me.GrdSRek1)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance141.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox3.HeaderAppearance = Appearance141
        Me.UltraGroupBox3.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(760, 373)
        Me.UltraGroupBox3.TabIndex = 15
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label19.Location = New System.Drawing.Point(77, 258)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(137, 13)
        Me.Label19.TabIndex = 79
        Me.Label19.Text = "No. Sub Sub Rekening"
        '
        'TBoxSSNo
        '
        Me.TBoxSSNo.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSSNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxSSNo.Location = New System.Drawing.Point(227, 255)
        Me.TBoxSSNo.MaxLength = 4
        Me.TBoxSSNo.Name = "TBoxSSNo"
        Me.TBoxSSNo.Size = New System.Drawing.Size(104, 20)
        Me.TBoxSSNo.TabIndex = 78
        '
        'CBoSSNoRek
        '
        Appearance142.BackColor = System.Drawing.SystemColors.Window
        Appearance142.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBoSSNoRek.DisplayLayout.Appearance = Appearance142
        Me.CBoSSNoRek.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBoSSNoRek.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance143.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance143.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance143.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance143.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoSSNoRek.DisplayLayout.GroupByBox.Appearance = Appearance143
        Appearance144.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoSSNoRek.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance144
        Me.CBoSSNoRek.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance145.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance145.BackColor2 = System.Drawing.SystemColors.Control
        Appearance145.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance145.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoSSNoRek.DisplayLayout.GroupByBox.PromptAppearance = Appearance145
        Me.CBoSSNoRek.DisplayLayout.MaxColScrollRegions = 1
        Me.CBoSSNoRek.DisplayLayout.MaxRowScrollRegions = 1
        Appearance146.BackColor = System.Drawing.SystemColors.Window
        Appearance146.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoSSNoRek.DisplayLayout.Override.ActiveCellAppearance = Appearance146
        Appearance147.BackColor = System.Drawing.SystemColors.Highlight
        Appearance147.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBoSSNoRek.DisplayLayout.Override.ActiveRowAppearance = Appearance147
        Me.CBoSSNoRek.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBoSSNoRek.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance148.BackColor = System.Drawing.SystemColors.Window
        Me.CBoSSNoRek.DisplayLayout.Override.CardAreaAppearance = Appearance148
        Appearance149.BorderColor = System.Drawing.Color.Silver
        Appearance149.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBoSSNoRek.DisplayLayout.Override.CellAppearance = Appearance149
        Me.CBoSSNoRek.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBoSSNoRek.DisplayLayout.Override.CellPadding = 0
        Appearance150.BackColor = System.Drawing.SystemColors.Control
        Appearance150.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance150.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance150.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance150.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoSSNoRek.DisplayLayout.Override.GroupByRowAppearance = Appearance150
        Appearance151.TextHAlignAsString = "Left"
        Me.CBoSSNoRek.DisplayLayout.Override.HeaderAppearance = Appearance151
        Me.CBoSSNoRek.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBoSSNoRek.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance152.BackColor = System.Drawing.SystemColors.Window
        Appearance152.BorderColor = System.Drawing.Color.Silver
        Me.CBoSSNoRek.DisplayLayout.Override.RowAppearance = Appearance152
        Me.CBoSSNoRek.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance153.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBoSSNoRek.DisplayLayout.Override.TemplateAddRowAppearance = Appearance153
        Me.CBoSSNoRek.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBoSSNoRek.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBoSSNoRek.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBoSSNoRek.Location = New System.Drawing.Point(227, 200)
        Me.CBoSSNoRek.Name = "CBoSSNoRek"
        Me.CBoSSNoRek.Size = New System.Drawing.Size(239, 22)
        Me.CBoSSNoRek.TabIndex = 77
        '
        'CboCab
        '
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboCab.DisplayLayout.Appearance = Appearance39
        Me.CboCab.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboCab.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.CboCab.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboCab.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.CboCab.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboCab.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.CboCab.DisplayLayout.MaxColScrollRegions = 1
        Me.CboCab.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboCab.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance20.BackColor = System.Drawing.SystemColors.Highlight
        Appearance20.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboCab.DisplayLayout.Override.ActiveRowAppearance = Appearance20
        Me.CboCab.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboCab.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Me.CboCab.DisplayLayout.Override.CardAreaAppearance = Appearance21
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboCab.DisplayLayout.Override.CellAppearance = Appearance22
        Me.CboCab.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboCab.DisplayLayout.Override.CellPadding = 0
        Appearance24.BackColor = System.Drawing.SystemColors.Control
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.CboCab.DisplayLayout.Override.GroupByRowAppearance = Appearance24
        Appearance26.TextHAlignAsString = "Left"
        Me.CboCab.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.CboCab.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboCab.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.CboCab.DisplayLayout.Override.RowAppearance = Appearance28
        Me.CboCab.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboCab.DisplayLayout.Override.TemplateAddRowAppearance = Appearance30
        Me.CboCab.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboCab.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboCab.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboCab.Location = New System.Drawing.Point(227, 228)
        Me.CboCab.Name = "CboCab"
        Me.CboCab.Size = New System.Drawing.Size(239, 22)
        Me.CboCab.TabIndex = 76
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label20.Location = New System.Drawing.Point(71, 284)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(149, 13)
        Me.Label20.TabIndex = 75
        Me.Label20.Text = "Nama Sub Sub Rekening"
        '
        'BtnSNew1
        '
        Me.BtnSNew1.Enabled = False
        Me.BtnSNew1.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnSNew1.Location = New System.Drawing.Point(472, 202)
        Me.BtnSNew1.Name = "BtnSNew1"
        Me.BtnSNew1.Size = New System.Drawing.Size(167, 23)
        Me.BtnSNew1.TabIndex = 72
        Me.BtnSNew1.Text = "Tambah Sub Sub Rekening Baru"
        Me.BtnSNew1.UseVisualStyleBackColor = True
        '
        'TBoxSSNama
        '
        Me.TBoxSSNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSSNama.Location = New System.Drawing.Point(227, 281)
        Me.TBoxSSNama.MaxLength = 100
        Me.TBoxSSNama.Name = "TBoxSSNama"
        Me.TBoxSSNama.Size = New System.Drawing.Size(352, 20)
        Me.TBoxSSNama.TabIndex = 71
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label21.Location = New System.Drawing.Point(125, 204)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(85, 13)
        Me.Label21.TabIndex = 70
        Me.Label21.Text = "No. Rekening"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label22.Location = New System.Drawing.Point(98, 232)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(115, 13)
        Me.Label22.TabIndex = 68
        Me.Label22.Text = "Kode Cab / Proyek"
        '
        'GrdSRek1
        '
        Me.GrdSRek1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdSRek1.DataMember = "SubRek1"
        Me.GrdSRek1.DataSource = Me.DSRek
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdSRek1.DisplayLayout.Appearance = Appearance56
        UltraGridBand4.ColHeaderLines = 2
        UltraGridColumn23.Header.VisiblePosition = 0
        UltraGridColumn23.Width = 58
        UltraGridColumn24.Header.VisiblePosition = 1
        UltraGridColumn24.Hidden = True
        UltraGridColumn25.Header.VisiblePosition = 3
        UltraGridColumn25.Width = 73
        UltraGridColumn26.Header.VisiblePosition = 4
        UltraGridColumn26.Width = 129
        UltraGridColumn27.Header.VisiblePosition = 5
        UltraGridColumn27.Width = 173
        UltraGridColumn28.Header.VisiblePosition = 6
        UltraGridColumn28.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn28.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn28.MaskInput = "###-###-##-####"
        UltraGridColumn28.Width = 130
        UltraGridColumn29.Header.VisiblePosition = 2
        UltraGridColumn29.Width = 143
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29})
        Appearance50.TextHAlignAsString = "Center"
        UltraGridBand4.Header.Appearance = Appearance50
        Me.GrdSRek1.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GrdSRek1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdSRek1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance59.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance59.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance59.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdSRek1.DisplayLayout.GroupByBox.Appearance = Appearance59
        Appearance60.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdSRek1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance60
        Me.GrdSRek1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance61.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance61.BackColor2 = System.Drawing.SystemColors.Control
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance61.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdSRek1.DisplayLayout.GroupByBox.PromptAppearance = Appearance61
        Me.GrdSRek1.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdSRek1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Appearance62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdSRek1.DisplayLayout.Override.ActiveCellAppearance = Appearance62
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance17.BorderColor = System.Drawing.Color.Blue
        Appearance17.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdSRek1.DisplayLayout.Override.ActiveRowAppearance = Appearance17
        Me.GrdSRek1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdSRek1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Me.GrdSRek1.DisplayLayout.Override.CardAreaAppearance = Appearance27
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdSRek1.DisplayLayout.Override.CellAppearance = Appearance19
        Me.GrdSRek1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdSRek1.DisplayLayout.Override.CellPadding = 0
        Appearance31.FontData.BoldAsString = "True"
        Me.GrdSRek1.DisplayLayout.Override.EditCellAppearance = Appearance31
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdSRek1.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.Color.Olive
        Appearance34.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.ForeColor = System.Drawing.Color.BlueViolet
        Appearance34.TextHAlignAsString = "Center"
        Me.GrdSRek1.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.GrdSRek1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdSRek1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.GrdSRek1.DisplayLayout.Override.RowAppearance = Appearance23
        Me.GrdSRek1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance35.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdSRek1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance35
        Me.GrdSRek1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdSRek1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdSRek1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdSRek1.Location = New System.Drawing.Point(3, 8)
        Me.GrdSRek1.Name = "GrdSRek1"
        Me.GrdSRek1.Size = New System.Drawing.Size(750, 173)
        Me.GrdSRek1.TabIndex = 13
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(760, 373)
        '
        'UltraGroupBox4
        '
        Appearance25.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Appearance25.BackColor2 = System.Drawing.Color.Olive
        Appearance25.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox4.Appearance = Appearance25
        Me.UltraGroupBox4.Controls.Add(Me.UltraGroupBox6)
        Me.UltraGroupBox4.Controls.Add(Me.UltraGroupBox5)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance48.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox4.HeaderAppearance = Appearance48
        Me.UltraGroupBox4.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(760, 373)
        Me.UltraGroupBox4.TabIndex = 16
        '
        'UltraGroupBox6
        '
        Appearance49.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox6.Appearance = Appearance49
        Me.UltraGroupBox6.Controls.Add(Me.TBoxCiT)
        Me.UltraGroupBox6.Controls.Add(Me.Label29)
        Me.UltraGroupBox6.Controls.Add(Me.TBoxEquitas)
        Me.UltraGroupBox6.Controls.Add(Me.Label25)
        Me.UltraGroupBox6.Controls.Add(Me.GrdProduk)
        Me.UltraGroupBox6.Controls.Add(Me.TBoxPPNK)
        Me.UltraGroupBox6.Controls.Add(Me.TBoxBank)
        Me.UltraGroupBox6.Controls.Add(Me.Label27)
        Me.UltraGroupBox6.Controls.Add(Me.Label28)
        Me.UltraGroupBox6.Controls.Add(Me.TBoxLRDitahan)
        Me.UltraGroupBox6.Controls.Add(Me.TBoxLRBerjalan)
        Me.UltraGroupBox6.Controls.Add(Me.Label23)
        Me.UltraGroupBox6.Controls.Add(Me.Label24)
        Me.UltraGroupBox6.ForeColor = System.Drawing.Color.Black
        Appearance57.FontData.BoldAsString = "True"
        Appearance57.ForeColor = System.Drawing.Color.DarkViolet
        Me.UltraGroupBox6.HeaderAppearance = Appearance57
        Me.UltraGroupBox6.Location = New System.Drawing.Point(8, 137)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(743, 227)
        Me.UltraGroupBox6.TabIndex = 94
        Me.UltraGroupBox6.Text = "No Rekening Penting  ( Contoh :  320-010-01-0010 )"
        '
        'TBoxCiT
        '
        Me.TBoxCiT.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxCiT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxCiT.Location = New System.Drawing.Point(403, 65)
        Me.TBoxCiT.MaxLength = 100
        Me.TBoxCiT.Name = "TBoxCiT"
        Me.TBoxCiT.Size = New System.Drawing.Size(133, 20)
        Me.TBoxCiT.TabIndex = 108
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label29.Location = New System.Drawing.Point(309, 68)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(93, 13)
        Me.Label29.TabIndex = 107
        Me.Label29.Text = "Cash In Transit"
        '
        'TBoxEquitas
        '
        Me.TBoxEquitas.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxEquitas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxEquitas.Location = New System.Drawing.Point(658, 20)
        Me.TBoxEquitas.MaxLength = 100
        Me.TBoxEquitas.Name = "TBoxEquitas"
        Me.TBoxEquitas.Size = New System.Drawing.Size(44, 20)
        Me.TBoxEquitas.TabIndex = 106
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label25.Location = New System.Drawing.Point(540, 23)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(112, 13)
        Me.Label25.TabIndex = 105
        Me.Label25.Text = "Tabel Rek Equitas"
        '
        'GrdProduk
        '
        Me.GrdProduk.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdProduk.DataMember = "Penting"
        Me.GrdProduk.DataSource = Me.DSRek
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdProduk.DisplayLayout.Appearance = Appearance29
        UltraGridColumn30.Header.VisiblePosition = 0
        UltraGridColumn30.Width = 153
        UltraGridColumn31.Header.VisiblePosition = 1
        UltraGridColumn31.Width = 116
        UltraGridColumn32.Header.VisiblePosition = 2
        UltraGridColumn32.Width = 114
        UltraGridColumn33.Header.VisiblePosition = 3
        UltraGridColumn33.Width = 124
        UltraGridColumn34.Header.VisiblePosition = 4
        UltraGridColumn34.Width = 207
        UltraGridColumn35.Header.VisiblePosition = 5
        UltraGridColumn35.Hidden = True
        UltraGridColumn36.Header.VisiblePosition = 6
        UltraGridColumn36.Hidden = True
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36})
        Me.GrdProduk.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GrdProduk.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdProduk.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance40.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdProduk.DisplayLayout.GroupByBox.Appearance = Appearance40
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdProduk.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance42
        Me.GrdProduk.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance43.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance43.BackColor2 = System.Drawing.SystemColors.Control
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdProduk.DisplayLayout.GroupByBox.PromptAppearance = Appearance43
        Me.GrdProduk.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdProduk.DisplayLayout.MaxRowScrollRegions = 1
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdProduk.DisplayLayout.Override.ActiveCellAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.Color.White
        Appearance45.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance45.BorderColor = System.Drawing.Color.Blue
        Appearance45.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdProduk.DisplayLayout.Override.ActiveRowAppearance = Appearance45
        Me.GrdProduk.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdProduk.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Me.GrdProduk.DisplayLayout.Override.CardAreaAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.White
        Appearance47.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Appearance47.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdProduk.DisplayLayout.Override.CellAppearance = Appearance47
        Me.GrdProduk.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdProduk.DisplayLayout.Override.CellPadding = 0
        Appearance51.FontData.BoldAsString = "True"
        Me.GrdProduk.DisplayLayout.Override.EditCellAppearance = Appearance51
        Appearance52.BackColor = System.Drawing.SystemColors.Control
        Appearance52.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance52.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance52.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdProduk.DisplayLayout.Override.GroupByRowAppearance = Appearance52
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance53.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.ForeColor = System.Drawing.Color.BlueViolet
        Appearance53.TextHAlignAsString = "Center"
        Me.GrdProduk.DisplayLayout.Override.HeaderAppearance = Appearance53
        Me.GrdProduk.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdProduk.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.BorderColor = System.Drawing.Color.Silver
        Me.GrdProduk.DisplayLayout.Override.RowAppearance = Appearance54
        Me.GrdProduk.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance55.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdProduk.DisplayLayout.Override.TemplateAddRowAppearance = Appearance55
        Me.GrdProduk.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdProduk.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdProduk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdProduk.Location = New System.Drawing.Point(3, 90)
        Me.GrdProduk.Name = "GrdProduk"
        Me.GrdProduk.Size = New System.Drawing.Size(734, 137)
        Me.GrdProduk.TabIndex = 104
        Me.GrdProduk.Text = "Komisi"
        '
        'TBoxPPNK
        '
        Me.TBoxPPNK.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPPNK.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxPPNK.Location = New System.Drawing.Point(403, 20)
        Me.TBoxPPNK.MaxLength = 100
        Me.TBoxPPNK.Name = "TBoxPPNK"
        Me.TBoxPPNK.Size = New System.Drawing.Size(133, 20)
        Me.TBoxPPNK.TabIndex = 103
        '
        'TBoxBank
        '
        Me.TBoxBank.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxBank.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxBank.Location = New System.Drawing.Point(403, 42)
        Me.TBoxBank.MaxLength = 100
        Me.TBoxBank.Name = "TBoxBank"
        Me.TBoxBank.Size = New System.Drawing.Size(133, 20)
        Me.TBoxBank.TabIndex = 101
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label27.Location = New System.Drawing.Point(309, 45)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(36, 13)
        Me.Label27.TabIndex = 100
        Me.Label27.Text = "Bank"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label28.Location = New System.Drawing.Point(309, 23)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(86, 13)
        Me.Label28.TabIndex = 102
        Me.Label28.Text = "PPN Keluaran"
        '
        'TBoxLRDitahan
        '
        Me.TBoxLRDitahan.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxLRDitahan.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxLRDitahan.Location = New System.Drawing.Point(174, 20)
        Me.TBoxLRDitahan.MaxLength = 100
        Me.TBoxLRDitahan.Name = "TBoxLRDitahan"
        Me.TBoxLRDitahan.Size = New System.Drawing.Size(131, 20)
        Me.TBoxLRDitahan.TabIndex = 91
        '
        'TBoxLRBerjalan
        '
        Me.TBoxLRBerjalan.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxLRBerjalan.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxLRBerjalan.Location = New System.Drawing.Point(174, 42)
        Me.TBoxLRBerjalan.MaxLength = 100
        Me.TBoxLRBerjalan.Name = "TBoxLRBerjalan"
        Me.TBoxLRBerjalan.Size = New System.Drawing.Size(131, 20)
        Me.TBoxLRBerjalan.TabIndex = 89
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label23.Location = New System.Drawing.Point(9, 45)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(157, 13)
        Me.Label23.TabIndex = 88
        Me.Label23.Text = "Laba/Rugi Tahun Berjalan"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label24.Location = New System.Drawing.Point(9, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(115, 13)
        Me.Label24.TabIndex = 90
        Me.Label24.Text = "Laba/Rugi Ditahan"
        '
        'UltraGroupBox5
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox5.Appearance = Appearance9
        Me.UltraGroupBox5.Controls.Add(Me.Label15)
        Me.UltraGroupBox5.Controls.Add(Me.Label18)
        Me.UltraGroupBox5.Controls.Add(Me.Label16)
        Me.UltraGroupBox5.Controls.Add(Me.Label17)
        Me.UltraGroupBox5.Controls.Add(Me.Label14)
        Me.UltraGroupBox5.Controls.Add(Me.TBoxLRKotor)
        Me.UltraGroupBox5.Controls.Add(Me.TBoxLRBersih)
        Me.UltraGroupBox5.Controls.Add(Me.Label12)
        Me.UltraGroupBox5.Controls.Add(Me.Label13)
        Me.UltraGroupBox5.Controls.Add(Me.TBoxLRUsaha)
        Me.UltraGroupBox5.ForeColor = System.Drawing.Color.Black
        Appearance64.FontData.BoldAsString = "True"
        Appearance64.ForeColor = System.Drawing.Color.DarkViolet
        Me.UltraGroupBox5.HeaderAppearance = Appearance64
        Me.UltraGroupBox5.Location = New System.Drawing.Point(8, 7)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(746, 124)
        Me.UltraGroupBox5.TabIndex = 87
        Me.UltraGroupBox5.Text = "Lap Laba/Rugi"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(98, 19)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(416, 13)
        Me.Label15.TabIndex = 83
        Me.Label15.Text = "Note: Input Kode Rekening ke kolom rumus. Contoh :  LR Kotor = 4-5 (penjualan- Hp" & _
            "p)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label18.Location = New System.Drawing.Point(198, 102)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(365, 13)
        Me.Label18.TabIndex = 86
        Me.Label18.Text = "Contoh :  LR Bersih Pajak = Usaha -7 (LR Usaha- Biaya/Pendapatan Lain2)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label16.Location = New System.Drawing.Point(452, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(203, 13)
        Me.Label16.TabIndex = 84
        Me.Label16.Text = "Contoh :  LR Kotor = 4-5 (penjualan- Hpp)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label17.Location = New System.Drawing.Point(452, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(233, 13)
        Me.Label17.TabIndex = 85
        Me.Label17.Text = "Contoh :  LR Usaha = Kotor -6 (LR Kotor- Biaya)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label14.Location = New System.Drawing.Point(10, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(143, 13)
        Me.Label14.TabIndex = 70
        Me.Label14.Text = "Rumus Laba/Rugi Kotor"
        '
        'TBoxLRKotor
        '
        Me.TBoxLRKotor.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxLRKotor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxLRKotor.Location = New System.Drawing.Point(197, 37)
        Me.TBoxLRKotor.MaxLength = 100
        Me.TBoxLRKotor.Name = "TBoxLRKotor"
        Me.TBoxLRKotor.Size = New System.Drawing.Size(249, 20)
        Me.TBoxLRKotor.TabIndex = 78
        '
        'TBoxLRBersih
        '
        Me.TBoxLRBersih.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxLRBersih.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxLRBersih.Location = New System.Drawing.Point(197, 77)
        Me.TBoxLRBersih.MaxLength = 100
        Me.TBoxLRBersih.Name = "TBoxLRBersih"
        Me.TBoxLRBersih.Size = New System.Drawing.Size(249, 20)
        Me.TBoxLRBersih.TabIndex = 82
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label12.Location = New System.Drawing.Point(10, 61)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(149, 13)
        Me.Label12.TabIndex = 79
        Me.Label12.Text = "Rumus Laba/Rugi Usaha"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label13.Location = New System.Drawing.Point(10, 81)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(184, 13)
        Me.Label13.TabIndex = 81
        Me.Label13.Text = "Rumus Laba/Rugi Bersih Pajak"
        '
        'TBoxLRUsaha
        '
        Me.TBoxLRUsaha.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxLRUsaha.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxLRUsaha.Location = New System.Drawing.Point(197, 57)
        Me.TBoxLRUsaha.MaxLength = 100
        Me.TBoxLRUsaha.Name = "TBoxLRUsaha"
        Me.TBoxLRUsaha.Size = New System.Drawing.Size(249, 20)
        Me.TBoxLRUsaha.TabIndex = 80
        '
        '_FrmCompanyLokasi_Toolbars_Dock_Area_Top
        '
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Olive
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.Name = "_FrmCompanyLokasi_Toolbars_Dock_Area_Top"
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 61)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        'TBarM
        '
        Appearance10.BackColor = System.Drawing.Color.Olive
        Appearance10.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance10
        Me.TBarM.DesignerFlags = 1
        Me.TBarM.DockWithinContainer = Me
        Me.TBarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TBarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
        Me.TBarM.LockToolbars = True
        Me.TBarM.MdiMergeable = False
        Me.TBarM.ShowFullMenusDelay = 500
        Me.TBarM.ShowQuickCustomizeButton = False
        Me.TBarM.ShowShortcutsInToolTips = True
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance36.Image = My.Resources.Resources.gbrnew
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance36
        ButtonTool6.SharedPropsInternal.Caption = "Baru"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool6.SharedPropsInternal.ToolTipText = "Baru"
        Appearance4.Image = My.Resources.Resources.gbrsave
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance4
        ButtonTool7.SharedPropsInternal.Caption = "Simpan"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool7.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance5.Image = My.Resources.Resources.gbrdelete
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance5
        ButtonTool8.SharedPropsInternal.Caption = "Hapus"
        ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool8.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance6.Image = My.Resources.Resources.gbrPrint
        ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance6
        ButtonTool9.SharedPropsInternal.Caption = "Cetak"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool9.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance7.Image = My.Resources.Resources.gbrexit
        ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance7
        ButtonTool10.SharedPropsInternal.Caption = "Keluar"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool10.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        '_FrmCompanyLokasi_Toolbars_Dock_Area_Bottom
        '
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Olive
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.Name = "_FrmCompanyLokasi_Toolbars_Dock_Area_Bottom"
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyLokasi_Toolbars_Dock_Area_Left
        '
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Olive
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.Name = "_FrmCompanyLokasi_Toolbars_Dock_Area_Left"
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 399)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyLokasi_Toolbars_Dock_Area_Right
        '
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Olive
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 61)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.Name = "_FrmCompanyLokasi_Toolbars_Dock_Area_Right"
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 399)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        'FrmGLRekening_Fill_Panel
        '
        Me.FrmGLRekening_Fill_Panel.Controls.Add(Me.TabCtrl)
        Me.FrmGLRekening_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmGLRekening_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmGLRekening_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmGLRekening_Fill_Panel.Name = "FrmGLRekening_Fill_Panel"
        Me.FrmGLRekening_Fill_Panel.Size = New System.Drawing.Size(764, 399)
        Me.FrmGLRekening_Fill_Panel.TabIndex = 8
        '
        'TabCtrl
        '
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtrl.ActiveTabAppearance = Appearance58
        Appearance13.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtrl.Appearance = Appearance13
        Me.TabCtrl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabCtrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCtrl.Location = New System.Drawing.Point(0, 0)
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtrl.Size = New System.Drawing.Size(764, 399)
        Me.TabCtrl.TabIndex = 14
        Me.TabCtrl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopRight
        UltraTab1.Key = "0"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Tabel Rekening"
        UltraTab2.Key = "1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Rekening"
        UltraTab3.Key = "2"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Sub Rekening"
        UltraTab4.Key = "3"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Sub Sub Rekening"
        UltraTab5.Key = "4"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Setting "
        Me.TabCtrl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(760, 373)
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'DataColumn29
        '
        Me.DataColumn29.ColumnName = "new"
        Me.DataColumn29.DataType = GetType(Short)
        Me.DataColumn29.DefaultValue = CType(0, Short)
        '
        'DataColumn30
        '
        Me.DataColumn30.ColumnName = "upd"
        Me.DataColumn30.DataType = GetType(Short)
        Me.DataColumn30.DefaultValue = CType(0, Short)
        '
        'FrmGLRekening
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmGLRekening_Fill_Panel)
        Me.Controls.Add(Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top)
        Me.Name = "FrmGLRekening"
        Me.Text = "GL Rekening"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.GrdTblRek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSRek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTTblRek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtRek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSubRek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSubRek1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtPenting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.CBoRKode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdRek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.CBoSNoRek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdSRek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.CBoSSNoRek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboCab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdSRek1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        CType(Me.GrdProduk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmGLRekening_Fill_Panel.ResumeLayout(False)
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrl.ResumeLayout(False)
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHitungPajak
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Hasil", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nik")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GP")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tunjangan")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Premi")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("THR")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pph1")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pph2")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NPWP")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TunjanganPPH")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotPPH")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrintA1")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BJabGj")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BJabTHR")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Alamat")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JK")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Marital")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Masa")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jabatan")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ptkp")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pkp")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Lamakerja")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pphbyr")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Honorer")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pph3")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Hasil", -1)
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nik")
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GP")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tunjangan")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Premi")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("THR")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pph1")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pph2")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NPWP")
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TunjanganPPH")
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotPPH")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrintA1")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BJabGj")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BJabTHR")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Alamat")
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JK")
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Marital")
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Masa")
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jabatan")
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ptkp")
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pkp")
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Lamakerja")
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pphbyr")
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Honorer")
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pph3")
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Iuran", -1)
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Batas1")
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Batas2")
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Iuran")
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Iuran2")
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Ptkp", -1)
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status")
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sendiri")
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Istri")
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tangungan 1")
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn67 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tangungan 2")
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn68 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tangungan 3")
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn69 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.LboxTahun = New System.Windows.Forms.ListBox
        Me.BtnPphGrossup = New System.Windows.Forms.Button
        Me.BtnPphNet = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.CboPeriod = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridPph = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.DSPph = New System.Data.DataSet
        Me.DtHasil = New System.Data.DataTable
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.DataColumn21 = New System.Data.DataColumn
        Me.DataColumn22 = New System.Data.DataColumn
        Me.DataColumn23 = New System.Data.DataColumn
        Me.DataColumn24 = New System.Data.DataColumn
        Me.DataColumn25 = New System.Data.DataColumn
        Me.DataColumn27 = New System.Data.DataColumn
        Me.DataColumn28 = New System.Data.DataColumn
        Me.DataColumn29 = New System.Data.DataColumn
        Me.DataColumn30 = New System.Data.DataColumn
        Me.DataColumn31 = New System.Data.DataColumn
        Me.DataColumn32 = New System.Data.DataColumn
        Me.DataColumn33 = New System.Data.DataColumn
        Me.DataColumn34 = New System.Data.DataColumn
        Me.DataColumn35 = New System.Data.DataColumn
        Me.DataColumn36 = New System.Data.DataColumn
        Me.DataColumn37 = New System.Data.DataColumn
        Me.DataColumn38 = New System.Data.DataColumn
        Me.DataColumn39 = New System.Data.DataColumn
        Me.DataColumn40 = New System.Data.DataColumn
        Me.DataColumn41 = New System.Data.DataColumn
        Me.DtPtkp = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DtIuran = New System.Data.DataTable
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn26 = New System.Data.DataColumn
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.BtnExportExcell = New System.Windows.Forms.Button
        Me.DtpPeriod = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.BtnHitungLagi = New System.Windows.Forms.Button
        Me.BtnFormI = New System.Windows.Forms.Button
        Me.DtPpTgl = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.TBoxPtempat = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TBoxPnpwp = New System.Windows.Forms.TextBox
        Me.TBoxPNama = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GridPph1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.NDownTahun = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.GrdIuran = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GrdPtkp = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.FrmHitungPajak_Fill_Panel = New System.Windows.Forms.Panel
        Me.TabCtr3 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me._FrmHitungPajak_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmHitungPajak_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmHitungPajak_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmHitungPajak_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.ExcellEx = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.CboPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.GridPph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSPph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtHasil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtPtkp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtIuran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.GridPph1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.NDownTahun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdIuran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdPtkp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmHitungPajak_Fill_Panel.SuspendLayout()
        CType(Me.TabCtr3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtr3.SuspendLayout()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(882, 305)
        '
        'UltraGroupBox1
        '
        Appearance1.BackColor = System.Drawing.Color.Thistle
        Appearance1.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance1.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance1
        Me.UltraGroupBox1.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Appearance2.TextHAlignAsString = "Center"
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance2
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.LboxTahun)
        Me.UltraGroupBox1.Controls.Add(Me.BtnPphGrossup)
        Me.UltraGroupBox1.Controls.Add(Me.BtnPphNet)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.CboPeriod)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.BackColor2 = System.Drawing.Color.Thistle
        Appearance3.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.SizeInPoints = 11.0!
        Appearance3.ForeColor = System.Drawing.Color.SlateBlue
        Appearance3.ImageHAlign = CType(2, Infragistics.Win.HAlign)
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextTrimming = CType(1, Infragistics.Win.TextTrimming)
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraGroupBox1.HeaderAppearance = Appearance3
        Me.UltraGroupBox1.HeaderBorderStyle = CType(6, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox1.HeaderPosition = CType(1, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(4, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(876, 306)
        Me.UltraGroupBox1.TabIndex = 83
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label2.Location = New System.Drawing.Point(239, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 130
        Me.Label2.Text = "Hitung"
        Me.Label2.Visible = False
        '
        'LboxTahun
        '
        Me.LboxTahun.FormattingEnabled = True
        Me.LboxTahun.Items.AddRange(New Object() {"Bulanan", "Tahunan"})
        Me.LboxTahun.Location = New System.Drawing.Point(299, 111)
        Me.LboxTahun.Name = "LboxTahun"
        Me.LboxTahun.Size = New System.Drawing.Size(120, 43)
        Me.LboxTahun.TabIndex = 129
        Me.LboxTahun.Visible = False
        '
        'BtnPphGrossup
        '
        Me.BtnPphGrossup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPphGrossup.ForeColor = System.Drawing.Color.DarkOrchid
        Me.BtnPphGrossup.Location = New System.Drawing.Point(418, 217)
        Me.BtnPphGrossup.Name = "BtnPphGrossup"
        Me.BtnPphGrossup.Size = New System.Drawing.Size(142, 59)
        Me.BtnPphGrossup.TabIndex = 128
        Me.BtnPphGrossup.Text = "Hitung PPH Gross Up"
        Me.BtnPphGrossup.UseVisualStyleBackColor = True
        '
        'BtnPphNet
        '
        Me.BtnPphNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPphNet.ForeColor = System.Drawing.Color.DarkOrchid
        Me.BtnPphNet.Location = New System.Drawing.Point(270, 217)
        Me.BtnPphNet.Name = "BtnPphNet"
        Me.BtnPphNet.Size = New System.Drawing.Size(142, 59)
        Me.BtnPphNet.TabIndex = 127
        Me.BtnPphNet.Text = "Hitung PPH Net"
        Me.BtnPphNet.UseVisualStyleBackColor = True
        Me.BtnPphNet.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(338, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 20)
        Me.Label1.TabIndex = 126
        Me.Label1.Text = "HITUNG PPH 21"
        '
        'CboPeriod
        '
        Appearance4.BackColor = System.Drawing.Color.Honeydew
        Me.CboPeriod.Appearance = Appearance4
        Me.CboPeriod.CheckedListSettings.CheckStateMember = ""
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboPeriod.DisplayLayout.Appearance = Appearance5
        Me.CboPeriod.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboPeriod.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.CboPeriod.DisplayLayout.GroupByBox.Appearance = Appearance6
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboPeriod.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
        Me.CboPeriod.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance8.BackColor2 = System.Drawing.SystemColors.Control
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboPeriod.DisplayLayout.GroupByBox.PromptAppearance = Appearance8
        Me.CboPeriod.DisplayLayout.MaxColScrollRegions = 1
        Me.CboPeriod.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboPeriod.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.SystemColors.Highlight
        Appearance10.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboPeriod.DisplayLayout.Override.ActiveRowAppearance = Appearance10
        Me.CboPeriod.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboPeriod.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Me.CboPeriod.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboPeriod.DisplayLayout.Override.CellAppearance = Appearance12
        Me.CboPeriod.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboPeriod.DisplayLayout.Override.CellPadding = 0
        Appearance13.BackColor = System.Drawing.SystemColors.Control
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.CboPeriod.DisplayLayout.Override.GroupByRowAppearance = Appearance13
        Appearance14.TextHAlignAsString = "Left"
        Me.CboPeriod.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.CboPeriod.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboPeriod.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.CboPeriod.DisplayLayout.Override.RowAppearance = Appearance15
        Me.CboPeriod.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboPeriod.DisplayLayout.Override.TemplateAddRowAppearance = Appearance16
        Me.CboPeriod.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboPeriod.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboPeriod.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboPeriod.Location = New System.Drawing.Point(299, 83)
        Me.CboPeriod.Name = "CboPeriod"
        Me.CboPeriod.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.CboPeriod.Size = New System.Drawing.Size(261, 22)
        Me.CboPeriod.TabIndex = 125
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label3.Location = New System.Drawing.Point(232, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 124
        Me.Label3.Text = "Periode "
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GridPph)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(882, 305)
        '
        'GridPph
        '
        Me.GridPph.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridPph.DataMember = "Hasil"
        Me.GridPph.DataSource = Me.DSPph
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridPph.DisplayLayout.Appearance = Appearance17
        UltraGridBand1.ColHeaderLines = 2
        Appearance18.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance18
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 44
        Appearance19.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance19
        UltraGridColumn2.Header.VisiblePosition = 4
        UltraGridColumn2.Width = 80
        Appearance20.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance20
        UltraGridColumn3.Header.VisiblePosition = 5
        UltraGridColumn3.Width = 122
        Appearance21.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance21
        UltraGridColumn4.Header.VisiblePosition = 6
        UltraGridColumn4.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn4.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn4.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn"
        UltraGridColumn4.Width = 116
        Appearance22.TextHAlignAsString = "Center"
        UltraGridColumn5.Header.Appearance = Appearance22
        UltraGridColumn5.Header.VisiblePosition = 7
        UltraGridColumn5.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn5.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn5.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn5.Width = 112
        Appearance23.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance23
        UltraGridColumn6.Header.VisiblePosition = 8
        UltraGridColumn6.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn6.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn6.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn6.Width = 110
        Appearance24.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance24
        UltraGridColumn7.Header.VisiblePosition = 10
        UltraGridColumn7.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn7.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn7.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn7.Width = 113
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        UltraGridColumn8.CellAppearance = Appearance25
        Appearance26.TextHAlignAsString = "Center"
        UltraGridColumn8.Header.Appearance = Appearance26
        UltraGridColumn8.Header.VisiblePosition = 13
        UltraGridColumn8.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn8.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn8.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn8.Width = 109
        Appearance27.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        UltraGridColumn9.CellAppearance = Appearance27
        Appearance28.TextHAlignAsString = "Center"
        UltraGridColumn9.Header.Appearance = Appearance28
        UltraGridColumn9.Header.VisiblePosition = 15
        UltraGridColumn9.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn9.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn9.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn9.Width = 100
        Appearance29.TextHAlignAsString = "Center"
        UltraGridColumn10.Header.Appearance = Appearance29
        UltraGridColumn10.Header.VisiblePosition = 12
        UltraGridColumn10.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn10.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn"
        UltraGridColumn10.Width = 139
        Appearance30.TextHAlignAsString = "Center"
        UltraGridColumn11.Header.Appearance = Appearance30
        UltraGridColumn11.Header.VisiblePosition = 2
        UltraGridColumn11.Width = 44
        Appearance31.TextHAlignAsString = "Center"
        UltraGridColumn12.Header.Appearance = Appearance31
        UltraGridColumn12.Header.VisiblePosition = 3
        Appearance32.TextHAlignAsString = "Center"
        UltraGridColumn13.Header.Appearance = Appearance32
        UltraGridColumn13.Header.VisiblePosition = 9
        UltraGridColumn13.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn13.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn13.Width = 116
        Appearance33.ForeColor = System.Drawing.Color.Red
        UltraGridColumn14.CellAppearance = Appearance33
        Appearance34.TextHAlignAsString = "Center"
        UltraGridColumn14.Header.Appearance = Appearance34
        UltraGridColumn14.Header.VisiblePosition = 16
        UltraGridColumn14.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn14.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn14.Width = 105
        UltraGridColumn15.ButtonDisplayStyle = CType(1, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn15.Header.VisiblePosition = 1
        UltraGridColumn15.Hidden = True
        UltraGridColumn15.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn15.Width = 57
        Appearance35.TextHAlignAsString = "Center"
        UltraGridColumn16.Header.Appearance = Appearance35
        UltraGridColumn16.Header.VisiblePosition = 17
        UltraGridColumn16.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn16.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn16.Width = 99
        Appearance36.TextHAlignAsString = "Center"
        UltraGridColumn17.Header.Appearance = Appearance36
        UltraGridColumn17.Header.VisiblePosition = 18
        UltraGridColumn17.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn17.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn17.Width = 97
        Appearance37.TextHAlignAsString = "Center"
        UltraGridColumn18.Header.Appearance = Appearance37
        UltraGridColumn18.Header.VisiblePosition = 19
        UltraGridColumn18.Width = 145
        Appearance38.TextHAlignAsString = "Center"
        UltraGridColumn19.Header.Appearance = Appearance38
        UltraGridColumn19.Header.VisiblePosition = 20
        UltraGridColumn19.Width = 45
        Appearance39.TextHAlignAsString = "Center"
        UltraGridColumn20.Header.Appearance = Appearance39
        UltraGridColumn20.Header.VisiblePosition = 21
        UltraGridColumn20.Width = 49
        Appearance40.TextHAlignAsString = "Center"
        UltraGridColumn21.Header.Appearance = Appearance40
        UltraGridColumn21.Header.VisiblePosition = 22
        UltraGridColumn21.Width = 58
        Appearance41.TextHAlignAsString = "Center"
        UltraGridColumn22.Header.Appearance = Appearance41
        UltraGridColumn22.Header.VisiblePosition = 23
        Appearance42.TextHAlignAsString = "Center"
        UltraGridColumn23.Header.Appearance = Appearance42
        UltraGridColumn23.Header.VisiblePosition = 24
        UltraGridColumn23.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn23.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn23.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn"
        UltraGridColumn23.Width = 130
        Appearance43.TextHAlignAsString = "Center"
        UltraGridColumn24.Header.Appearance = Appearance43
        UltraGridColumn24.Header.VisiblePosition = 25
        UltraGridColumn24.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn24.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn24.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn"
        UltraGridColumn24.Width = 124
        UltraGridColumn25.Header.VisiblePosition = 26
        UltraGridColumn25.Hidden = True
        UltraGridColumn26.Header.VisiblePosition = 27
        UltraGridColumn26.Hidden = True
        UltraGridColumn27.Header.VisiblePosition = 11
        UltraGridColumn27.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn27.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn27.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn27.Width = 104
        Appearance44.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        UltraGridColumn28.CellAppearance = Appearance44
        UltraGridColumn28.Header.VisiblePosition = 14
        UltraGridColumn28.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn28.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn28.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn28.Width = 111
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28})
        Me.GridPph.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridPph.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridPph.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance45.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.GridPph.DisplayLayout.GroupByBox.Appearance = Appearance45
        Appearance46.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridPph.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance46
        Me.GridPph.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance47.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance47.BackColor2 = System.Drawing.SystemColors.Control
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance47.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridPph.DisplayLayout.GroupByBox.PromptAppearance = Appearance47
        Me.GridPph.DisplayLayout.MaxColScrollRegions = 1
        Me.GridPph.DisplayLayout.MaxRowScrollRegions = 1
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Appearance48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridPph.DisplayLayout.Override.ActiveCellAppearance = Appearance48
        Appearance49.BackColor = System.Drawing.Color.White
        Appearance49.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance49.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance49.BorderColor = System.Drawing.Color.Blue
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridPph.DisplayLayout.Override.ActiveRowAppearance = Appearance49
        Me.GridPph.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridPph.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridPph.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridPph.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridPph.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Me.GridPph.DisplayLayout.Override.CardAreaAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.Color.White
        Appearance51.BackColor2 = System.Drawing.Color.Thistle
        Appearance51.BackGradientStyle = CType(12, Infragistics.Win.GradientStyle)
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Appearance51.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridPph.DisplayLayout.Override.CellAppearance = Appearance51
        Me.GridPph.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridPph.DisplayLayout.Override.CellPadding = 0
        Appearance52.FontData.BoldAsString = "True"
        Me.GridPph.DisplayLayout.Override.EditCellAppearance = Appearance52
        Appearance53.BackColor = System.Drawing.SystemColors.Control
        Appearance53.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance53.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance53.BorderColor = System.Drawing.SystemColors.Window
        Me.GridPph.DisplayLayout.Override.GroupByRowAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.Color.BlueViolet
        Appearance54.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance54.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance54.FontData.BoldAsString = "True"
        Appearance54.ForeColor = System.Drawing.Color.BlueViolet
        Appearance54.TextHAlignAsString = "Center"
        Me.GridPph.DisplayLayout.Override.HeaderAppearance = Appearance54
        Me.GridPph.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridPph.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Me.GridPph.DisplayLayout.Override.RowAppearance = Appearance55
        Me.GridPph.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance56.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridPph.DisplayLayout.Override.TemplateAddRowAppearance = Appearance56
        Me.GridPph.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridPph.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridPph.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPph.Location = New System.Drawing.Point(2, 3)
        Me.GridPph.Name = "GridPph"
        Me.GridPph.Size = New System.Drawing.Size(877, 300)
        Me.GridPph.TabIndex = 27
        Me.TTips.SetToolTip(Me.GridPph, "PTKP")
        Me.GridPph.UpdateMode = CType(2, Infragistics.Win.UltraWinGrid.UpdateMode)
        '
        'DSPph
        '
        Me.DSPph.DataSetName = "DsPph"
        Me.DSPph.Tables.AddRange(New System.Data.DataTable() {Me.DtHasil, Me.DtPtkp, Me.DtIuran})
        '
        'DtHasil
        '
        Me.DtHasil.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn12, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn25, Me.DataColumn27, Me.DataColumn28, Me.DataColumn29, Me.DataColumn30, Me.DataColumn31, Me.DataColumn32, Me.DataColumn33, Me.DataColumn34, Me.DataColumn35, Me.DataColumn36, Me.DataColumn37, Me.DataColumn38, Me.DataColumn39, Me.DataColumn40, Me.DataColumn41})
        Me.DtHasil.TableName = "Hasil"
        '
        'DataColumn12
        '
        Me.DataColumn12.Caption = "No."
        Me.DataColumn12.ColumnName = "No"
        Me.DataColumn12.DataType = GetType(Short)
        Me.DataColumn12.DefaultValue = CType(0, Short)
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Nik"
        Me.DataColumn14.DefaultValue = ""
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "Nama"
        Me.DataColumn15.DefaultValue = ""
        '
        'DataColumn16
        '
        Me.DataColumn16.Caption = "Gaji Pokok"
        Me.DataColumn16.ColumnName = "GP"
        Me.DataColumn16.DataType = GetType(Integer)
        Me.DataColumn16.DefaultValue = 0
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "Tunjangan"
        Me.DataColumn17.DataType = GetType(Integer)
        Me.DataColumn17.DefaultValue = 0
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "Premi"
        Me.DataColumn18.DataType = GetType(Integer)
        Me.DataColumn18.DefaultValue = 0
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "THR"
        Me.DataColumn19.DataType = GetType(Integer)
        Me.DataColumn19.DefaultValue = 0
        '
        'DataColumn20
        '
        Me.DataColumn20.Caption = "Pph Gaji"
        Me.DataColumn20.ColumnName = "pph1"
        Me.DataColumn20.DataType = GetType(Integer)
        Me.DataColumn20.DefaultValue = 0
        '
        'DataColumn21
        '
        Me.DataColumn21.Caption = "Pph THR"
        Me.DataColumn21.ColumnName = "pph2"
        Me.DataColumn21.DataType = GetType(Integer)
        Me.DataColumn21.DefaultValue = 0
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "Total"
        Me.DataColumn22.DataType = GetType(Integer)
        Me.DataColumn22.DefaultValue = 0
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "Status"
        Me.DataColumn23.DefaultValue = ""
        '
        'DataColumn24
        '
        Me.DataColumn24.ColumnName = "NPWP"
        Me.DataColumn24.DefaultValue = ""
        '
        'DataColumn25
        '
        Me.DataColumn25.Caption = "Tj PPH"
        Me.DataColumn25.ColumnName = "TunjanganPPH"
        Me.DataColumn25.DataType = GetType(Integer)
        Me.DataColumn25.DefaultValue = 0
        '
        'DataColumn27
        '
        Me.DataColumn27.Caption = "Total PPH"
        Me.DataColumn27.ColumnName = "TotPPH"
        Me.DataColumn27.DataType = GetType(Integer)
        Me.DataColumn27.DefaultValue = 0
        '
        'DataColumn28
        '
        Me.DataColumn28.Caption = "Print A1"
        Me.DataColumn28.ColumnName = "PrintA1"
        Me.DataColumn28.DefaultValue = "Click"
        '
        'DataColumn29
        '
        Me.DataColumn29.Caption = "B Jab Gaji"
        Me.DataColumn29.ColumnName = "BJabGj"
        Me.DataColumn29.DataType = GetType(Integer)
        Me.DataColumn29.DefaultValue = 0
        '
        'DataColumn30
        '
        Me.DataColumn30.Caption = "B Jab THR"
        Me.DataColumn30.ColumnName = "BJabTHR"
        Me.DataColumn30.DataType = GetType(Integer)
        Me.DataColumn30.DefaultValue = 0
        '
        'DataColumn31
        '
        Me.DataColumn31.ColumnName = "Alamat"
        Me.DataColumn31.DefaultValue = ""
        '
        'DataColumn32
        '
        Me.DataColumn32.Caption = "JK"
        Me.DataColumn32.ColumnName = "JK"
        Me.DataColumn32.DefaultValue = ""
        '
        'DataColumn33
        '
        Me.DataColumn33.ColumnName = "Marital"
        Me.DataColumn33.DefaultValue = ""
        '
        'DataColumn34
        '
        Me.DataColumn34.Caption = "Periode"
        Me.DataColumn34.ColumnName = "Masa"
        Me.DataColumn34.DefaultValue = ""
        '
        'DataColumn35
        '
        Me.DataColumn35.ColumnName = "Jabatan"
        Me.DataColumn35.DefaultValue = ""
        '
        'DataColumn36
        '
        Me.DataColumn36.ColumnName = "Ptkp"
        Me.DataColumn36.DataType = GetType(Integer)
        Me.DataColumn36.DefaultValue = 0
        '
        'DataColumn37
        '
        Me.DataColumn37.ColumnName = "Pkp"
        Me.DataColumn37.DataType = GetType(Integer)
        Me.DataColumn37.DefaultValue = 0
        '
        'DataColumn38
        '
        Me.DataColumn38.Caption = "Lama Kerja"
        Me.DataColumn38.ColumnName = "Lamakerja"
        Me.DataColumn38.DataType = GetType(Short)
        Me.DataColumn38.DefaultValue = CType(0, Short)
        '
        'DataColumn39
        '
        Me.DataColumn39.Caption = "PPH telah di bayar"
        Me.DataColumn39.ColumnName = "pphbyr"
        Me.DataColumn39.DataType = GetType(Integer)
        Me.DataColumn39.DefaultValue = 0
        '
        'DataColumn40
        '
        Me.DataColumn40.ColumnName = "Honorer"
        Me.DataColumn40.DataType = GetType(Integer)
        Me.DataColumn40.DefaultValue = 0
        '
        'DataColumn41
        '
        Me.DataColumn41.Caption = "PPH Honorer"
        Me.DataColumn41.ColumnName = "pph3"
        Me.DataColumn41.DataType = GetType(Integer)
        Me.DataColumn41.DefaultValue = 0
        '
        'DtPtkp
        '
        Me.DtPtkp.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8})
        Me.DtPtkp.TableName = "Ptkp"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "No"
        Me.DataColumn1.DataType = GetType(Short)
        Me.DataColumn1.DefaultValue = CType(0, Short)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Status"
        Me.DataColumn2.DefaultValue = ""
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Diri Sendiri"
        Me.DataColumn3.ColumnName = "Sendiri"
        Me.DataColumn3.DataType = GetType(Integer)
        Me.DataColumn3.DefaultValue = 0
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Istri"
        Me.DataColumn4.DataType = GetType(Integer)
        Me.DataColumn4.DefaultValue = 0
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Tangungan 1"
        Me.DataColumn5.DataType = GetType(Integer)
        Me.DataColumn5.DefaultValue = 0
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Tangungan 2"
        Me.DataColumn6.DataType = GetType(Integer)
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Tangungan 3"
        Me.DataColumn7.DataType = GetType(Integer)
        Me.DataColumn7.DefaultValue = 0
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Total"
        Me.DataColumn8.DataType = GetType(Integer)
        Me.DataColumn8.DefaultValue = 0
        '
        'DtIuran
        '
        Me.DtIuran.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn13, Me.DataColumn26})
        Me.DtIuran.TableName = "Iuran"
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "No."
        Me.DataColumn9.ColumnName = "No"
        Me.DataColumn9.DataType = GetType(Short)
        Me.DataColumn9.DefaultValue = CType(0, Short)
        '
        'DataColumn10
        '
        Me.DataColumn10.Caption = "Batas Bawah"
        Me.DataColumn10.ColumnName = "Batas1"
        Me.DataColumn10.DataType = GetType(Integer)
        Me.DataColumn10.DefaultValue = 0
        '
        'DataColumn11
        '
        Me.DataColumn11.Caption = "Batas Atas"
        Me.DataColumn11.ColumnName = "Batas2"
        Me.DataColumn11.DataType = GetType(Integer)
        Me.DataColumn11.DefaultValue = 0
        '
        'DataColumn13
        '
        Me.DataColumn13.Caption = "Iuran % (Punya NPWP) "
        Me.DataColumn13.ColumnName = "Iuran"
        Me.DataColumn13.DataType = GetType(Short)
        Me.DataColumn13.DefaultValue = CType(0, Short)
        '
        'DataColumn26
        '
        Me.DataColumn26.Caption = "Tambahan Iuran % (Tidak Punya NPWP) "
        Me.DataColumn26.ColumnName = "Iuran2"
        Me.DataColumn26.DataType = GetType(Short)
        Me.DataColumn26.DefaultValue = CType(0, Short)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.BtnExportExcell)
        Me.UltraTabPageControl3.Controls.Add(Me.DtpPeriod)
        Me.UltraTabPageControl3.Controls.Add(Me.Label10)
        Me.UltraTabPageControl3.Controls.Add(Me.BtnHitungLagi)
        Me.UltraTabPageControl3.Controls.Add(Me.BtnFormI)
        Me.UltraTabPageControl3.Controls.Add(Me.DtPpTgl)
        Me.UltraTabPageControl3.Controls.Add(Me.Label9)
        Me.UltraTabPageControl3.Controls.Add(Me.TBoxPtempat)
        Me.UltraTabPageControl3.Controls.Add(Me.Label8)
        Me.UltraTabPageControl3.Controls.Add(Me.TBoxPnpwp)
        Me.UltraTabPageControl3.Controls.Add(Me.TBoxPNama)
        Me.UltraTabPageControl3.Controls.Add(Me.Label7)
        Me.UltraTabPageControl3.Controls.Add(Me.Label6)
        Me.UltraTabPageControl3.Controls.Add(Me.Label5)
        Me.UltraTabPageControl3.Controls.Add(Me.GridPph1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(882, 305)
        '
        'BtnExportExcell
        '
        Me.BtnExportExcell.ForeColor = System.Drawing.Color.Maroon
        Me.BtnExportExcell.Location = New System.Drawing.Point(627, 277)
        Me.BtnExportExcell.Name = "BtnExportExcell"
        Me.BtnExportExcell.Size = New System.Drawing.Size(249, 26)
        Me.BtnExportExcell.TabIndex = 138
        Me.BtnExportExcell.Text = "Export ke Excell ( C:\PPH21Tahun.xls )"
        Me.BtnExportExcell.UseVisualStyleBackColor = True
        '
        'DtpPeriod
        '
        Me.DtpPeriod.CustomFormat = "yyyy"
        Me.DtpPeriod.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpPeriod.Location = New System.Drawing.Point(66, 281)
        Me.DtpPeriod.Name = "DtpPeriod"
        Me.DtpPeriod.Size = New System.Drawing.Size(115, 20)
        Me.DtpPeriod.TabIndex = 137
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label10.Location = New System.Drawing.Point(6, 284)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 136
        Me.Label10.Text = "Periode "
        '
        'BtnHitungLagi
        '
        Me.BtnHitungLagi.ForeColor = System.Drawing.Color.Maroon
        Me.BtnHitungLagi.Location = New System.Drawing.Point(187, 280)
        Me.BtnHitungLagi.Name = "BtnHitungLagi"
        Me.BtnHitungLagi.Size = New System.Drawing.Size(161, 26)
        Me.BtnHitungLagi.TabIndex = 135
        Me.BtnHitungLagi.Text = "Hitung Pertahun (Gross Up)"
        Me.BtnHitungLagi.UseVisualStyleBackColor = True
        '
        'BtnFormI
        '
        Me.BtnFormI.ForeColor = System.Drawing.Color.Maroon
        Me.BtnFormI.Location = New System.Drawing.Point(774, 5)
        Me.BtnFormI.Name = "BtnFormI"
        Me.BtnFormI.Size = New System.Drawing.Size(106, 39)
        Me.BtnFormI.TabIndex = 134
        Me.BtnFormI.Text = "Cetak Form 1721-I"
        Me.BtnFormI.UseVisualStyleBackColor = True
        '
        'DtPpTgl
        '
        Me.DtPpTgl.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtPpTgl.Location = New System.Drawing.Point(588, 27)
        Me.DtPpTgl.Name = "DtPpTgl"
        Me.DtPpTgl.Size = New System.Drawing.Size(109, 20)
        Me.DtPpTgl.TabIndex = 133
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.Label9.Location = New System.Drawing.Point(537, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 132
        Me.Label9.Text = "Tgl ttd"
        '
        'TBoxPtempat
        '
        Me.TBoxPtempat.Location = New System.Drawing.Point(588, 4)
        Me.TBoxPtempat.Name = "TBoxPtempat"
        Me.TBoxPtempat.Size = New System.Drawing.Size(180, 20)
        Me.TBoxPtempat.TabIndex = 131
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.Label8.Location = New System.Drawing.Point(514, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 13)
        Me.Label8.TabIndex = 130
        Me.Label8.Text = "Tempat ttd"
        '
        'TBoxPnpwp
        '
        Me.TBoxPnpwp.Location = New System.Drawing.Point(322, 24)
        Me.TBoxPnpwp.Name = "TBoxPnpwp"
        Me.TBoxPnpwp.Size = New System.Drawing.Size(182, 20)
        Me.TBoxPnpwp.TabIndex = 129
        '
        'TBoxPNama
        '
        Me.TBoxPNama.Location = New System.Drawing.Point(57, 24)
        Me.TBoxPNama.Name = "TBoxPNama"
        Me.TBoxPNama.Size = New System.Drawing.Size(212, 20)
        Me.TBoxPNama.TabIndex = 128
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.Label7.Location = New System.Drawing.Point(274, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 127
        Me.Label7.Text = "NPWP"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.Label6.Location = New System.Drawing.Point(12, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 126
        Me.Label6.Text = "Nama"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(12, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(410, 13)
        Me.Label5.TabIndex = 125
        Me.Label5.Text = "Data untuk Print Form A1 (Pemilik Perusahaan), Input Sebelum print A1"
        '
        'GridPph1
        '
        Me.GridPph1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridPph1.DataMember = "Hasil"
        Me.GridPph1.DataSource = Me.DSPph
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridPph1.DisplayLayout.Appearance = Appearance57
        UltraGridBand2.ColHeaderLines = 2
        Appearance58.TextHAlignAsString = "Center"
        UltraGridColumn29.Header.Appearance = Appearance58
        UltraGridColumn29.Header.VisiblePosition = 0
        UltraGridColumn29.Width = 44
        Appearance59.TextHAlignAsString = "Center"
        UltraGridColumn30.Header.Appearance = Appearance59
        UltraGridColumn30.Header.VisiblePosition = 4
        UltraGridColumn30.Width = 80
        Appearance60.TextHAlignAsString = "Center"
        UltraGridColumn31.Header.Appearance = Appearance60
        UltraGridColumn31.Header.VisiblePosition = 5
        UltraGridColumn31.Width = 122
        Appearance61.TextHAlignAsString = "Center"
        UltraGridColumn32.Header.Appearance = Appearance61
        UltraGridColumn32.Header.VisiblePosition = 6
        UltraGridColumn32.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn32.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn32.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn"
        UltraGridColumn32.Width = 116
        Appearance62.TextHAlignAsString = "Center"
        UltraGridColumn33.Header.Appearance = Appearance62
        UltraGridColumn33.Header.VisiblePosition = 7
        UltraGridColumn33.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn33.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn33.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn33.Width = 112
        Appearance63.TextHAlignAsString = "Center"
        UltraGridColumn34.Header.Appearance = Appearance63
        UltraGridColumn34.Header.VisiblePosition = 8
        UltraGridColumn34.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn34.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn34.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn34.Width = 110
        Appearance64.TextHAlignAsString = "Center"
        UltraGridColumn35.Header.Appearance = Appearance64
        UltraGridColumn35.Header.VisiblePosition = 11
        UltraGridColumn35.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn35.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn35.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn35.Width = 113
        Appearance65.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        UltraGridColumn36.CellAppearance = Appearance65
        Appearance66.TextHAlignAsString = "Center"
        UltraGridColumn36.Header.Appearance = Appearance66
        UltraGridColumn36.Header.VisiblePosition = 13
        UltraGridColumn36.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn36.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn36.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn36.Width = 109
        Appearance67.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        UltraGridColumn37.CellAppearance = Appearance67
        Appearance68.TextHAlignAsString = "Center"
        UltraGridColumn37.Header.Appearance = Appearance68
        UltraGridColumn37.Header.VisiblePosition = 15
        UltraGridColumn37.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn37.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn37.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn37.Width = 100
        Appearance69.TextHAlignAsString = "Center"
        UltraGridColumn38.Header.Appearance = Appearance69
        UltraGridColumn38.Header.VisiblePosition = 12
        UltraGridColumn38.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn38.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn38.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn"
        UltraGridColumn38.Width = 143
        Appearance70.TextHAlignAsString = "Center"
        UltraGridColumn39.Header.Appearance = Appearance70
        UltraGridColumn39.Header.VisiblePosition = 2
        UltraGridColumn39.Width = 44
        Appearance71.TextHAlignAsString = "Center"
        UltraGridColumn40.Header.Appearance = Appearance71
        UltraGridColumn40.Header.VisiblePosition = 3
        Appearance72.TextHAlignAsString = "Center"
        UltraGridColumn41.Header.Appearance = Appearance72
        UltraGridColumn41.Header.VisiblePosition = 10
        UltraGridColumn41.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn41.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn41.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn41.Width = 116
        Appearance73.ForeColor = System.Drawing.Color.Red
        UltraGridColumn42.CellAppearance = Appearance73
        Appearance74.TextHAlignAsString = "Center"
        UltraGridColumn42.Header.Appearance = Appearance74
        UltraGridColumn42.Header.VisiblePosition = 16
        UltraGridColumn42.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn42.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn42.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn42.Width = 105
        UltraGridColumn43.ButtonDisplayStyle = CType(1, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn43.Header.VisiblePosition = 1
        UltraGridColumn43.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn43.Width = 57
        Appearance75.TextHAlignAsString = "Center"
        UltraGridColumn44.Header.Appearance = Appearance75
        UltraGridColumn44.Header.VisiblePosition = 18
        UltraGridColumn44.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn44.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn44.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn44.Width = 98
        Appearance76.TextHAlignAsString = "Center"
        UltraGridColumn45.Header.Appearance = Appearance76
        UltraGridColumn45.Header.VisiblePosition = 19
        UltraGridColumn45.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn45.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn45.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn45.Width = 92
        Appearance77.TextHAlignAsString = "Center"
        UltraGridColumn46.Header.Appearance = Appearance77
        UltraGridColumn46.Header.VisiblePosition = 20
        UltraGridColumn46.Width = 145
        Appearance78.TextHAlignAsString = "Center"
        UltraGridColumn47.Header.Appearance = Appearance78
        UltraGridColumn47.Header.VisiblePosition = 21
        UltraGridColumn47.Width = 31
        Appearance79.TextHAlignAsString = "Center"
        UltraGridColumn48.Header.Appearance = Appearance79
        UltraGridColumn48.Header.VisiblePosition = 22
        UltraGridColumn48.Width = 49
        Appearance80.TextHAlignAsString = "Center"
        UltraGridColumn49.Header.Appearance = Appearance80
        UltraGridColumn49.Header.VisiblePosition = 23
        UltraGridColumn49.Width = 58
        Appearance81.TextHAlignAsString = "Center"
        UltraGridColumn50.Header.Appearance = Appearance81
        UltraGridColumn50.Header.VisiblePosition = 24
        Appearance82.TextHAlignAsString = "Center"
        UltraGridColumn51.Header.Appearance = Appearance82
        UltraGridColumn51.Header.VisiblePosition = 25
        UltraGridColumn51.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn51.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn51.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn"
        UltraGridColumn51.Width = 130
        Appearance83.TextHAlignAsString = "Center"
        UltraGridColumn52.Header.Appearance = Appearance83
        UltraGridColumn52.Header.VisiblePosition = 26
        UltraGridColumn52.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn52.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn52.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn"
        UltraGridColumn52.Width = 124
        UltraGridColumn53.Header.VisiblePosition = 27
        UltraGridColumn53.Width = 74
        UltraGridColumn54.Header.VisiblePosition = 17
        UltraGridColumn54.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn54.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn54.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn"
        UltraGridColumn54.Width = 109
        UltraGridColumn55.Header.VisiblePosition = 9
        UltraGridColumn55.Hidden = True
        UltraGridColumn55.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn55.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn55.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn56.Header.VisiblePosition = 14
        UltraGridColumn56.Hidden = True
        UltraGridColumn56.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn56.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn56.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50, UltraGridColumn51, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56})
        Me.GridPph1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GridPph1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridPph1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance84.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance84.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance84.BorderColor = System.Drawing.SystemColors.Window
        Me.GridPph1.DisplayLayout.GroupByBox.Appearance = Appearance84
        Appearance85.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridPph1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance85
        Me.GridPph1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance86.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance86.BackColor2 = System.Drawing.SystemColors.Control
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance86.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridPph1.DisplayLayout.GroupByBox.PromptAppearance = Appearance86
        Me.GridPph1.DisplayLayout.MaxColScrollRegions = 1
        Me.GridPph1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance87.BackColor = System.Drawing.SystemColors.Window
        Appearance87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridPph1.DisplayLayout.Override.ActiveCellAppearance = Appearance87
        Appearance88.BackColor = System.Drawing.Color.White
        Appearance88.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance88.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance88.BorderColor = System.Drawing.Color.Blue
        Appearance88.FontData.BoldAsString = "True"
        Appearance88.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridPph1.DisplayLayout.Override.ActiveRowAppearance = Appearance88
        Me.GridPph1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridPph1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridPph1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridPph1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridPph1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Me.GridPph1.DisplayLayout.Override.CardAreaAppearance = Appearance89
        Appearance90.BackColor = System.Drawing.Color.White
        Appearance90.BackColor2 = System.Drawing.Color.Thistle
        Appearance90.BackGradientStyle = CType(12, Infragistics.Win.GradientStyle)
        Appearance90.BorderColor = System.Drawing.Color.Silver
        Appearance90.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridPph1.DisplayLayout.Override.CellAppearance = Appearance90
        Me.GridPph1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridPph1.DisplayLayout.Override.CellPadding = 0
        Appearance91.FontData.BoldAsString = "True"
        Me.GridPph1.DisplayLayout.Override.EditCellAppearance = Appearance91
        Appearance92.BackColor = System.Drawing.SystemColors.Control
        Appearance92.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance92.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance92.BorderColor = System.Drawing.SystemColors.Window
        Me.GridPph1.DisplayLayout.Override.GroupByRowAppearance = Appearance92
        Appearance93.BackColor = System.Drawing.Color.BlueViolet
        Appearance93.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance93.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance93.FontData.BoldAsString = "True"
        Appearance93.ForeColor = System.Drawing.Color.BlueViolet
        Appearance93.TextHAlignAsString = "Center"
        Me.GridPph1.DisplayLayout.Override.HeaderAppearance = Appearance93
        Me.GridPph1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridPph1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance94.BackColor = System.Drawing.SystemColors.Window
        Appearance94.BorderColor = System.Drawing.Color.Silver
        Me.GridPph1.DisplayLayout.Override.RowAppearance = Appearance94
        Me.GridPph1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance95.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridPph1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance95
        Me.GridPph1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridPph1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridPph1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPph1.Location = New System.Drawing.Point(3, 52)
        Me.GridPph1.Name = "GridPph1"
        Me.GridPph1.Size = New System.Drawing.Size(877, 224)
        Me.GridPph1.TabIndex = 28
        Me.TTips.SetToolTip(Me.GridPph1, "PTKP")
        Me.GridPph1.UpdateMode = CType(2, Infragistics.Win.UltraWinGrid.UpdateMode)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(882, 305)
        '
        'UltraGroupBox2
        '
        Appearance96.BackColor = System.Drawing.Color.Thistle
        Appearance96.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance96.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox2.Appearance = Appearance96
        Me.UltraGroupBox2.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Appearance97.TextHAlignAsString = "Center"
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance97
        Me.UltraGroupBox2.Controls.Add(Me.NDownTahun)
        Me.UltraGroupBox2.Controls.Add(Me.Label4)
        Me.UltraGroupBox2.Controls.Add(Me.GrdIuran)
        Me.UltraGroupBox2.Controls.Add(Me.GrdPtkp)
        Appearance98.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance98.BackColor2 = System.Drawing.Color.Thistle
        Appearance98.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance98.FontData.BoldAsString = "True"
        Appearance98.FontData.SizeInPoints = 11.0!
        Appearance98.ForeColor = System.Drawing.Color.SlateBlue
        Appearance98.ImageHAlign = CType(2, Infragistics.Win.HAlign)
        Appearance98.TextHAlignAsString = "Center"
        Appearance98.TextTrimming = CType(1, Infragistics.Win.TextTrimming)
        Appearance98.TextVAlignAsString = "Middle"
        Me.UltraGroupBox2.HeaderAppearance = Appearance98
        Me.UltraGroupBox2.HeaderBorderStyle = CType(6, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox2.HeaderPosition = CType(1, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 1)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(876, 306)
        Me.UltraGroupBox2.TabIndex = 84
        '
        'NDownTahun
        '
        Me.NDownTahun.Location = New System.Drawing.Point(61, 6)
        Me.NDownTahun.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NDownTahun.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NDownTahun.Name = "NDownTahun"
        Me.NDownTahun.Size = New System.Drawing.Size(96, 20)
        Me.NDownTahun.TabIndex = 128
        Me.NDownTahun.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label4.Location = New System.Drawing.Point(12, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "Tahun"
        '
        'GrdIuran
        '
        Me.GrdIuran.DataMember = "Iuran"
        Me.GrdIuran.DataSource = Me.DSPph
        Appearance99.BackColor = System.Drawing.SystemColors.Window
        Appearance99.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdIuran.DisplayLayout.Appearance = Appearance99
        Appearance100.TextHAlignAsString = "Center"
        UltraGridColumn57.Header.Appearance = Appearance100
        UltraGridColumn57.Header.VisiblePosition = 0
        Appearance101.TextHAlignAsString = "Center"
        UltraGridColumn58.Header.Appearance = Appearance101
        UltraGridColumn58.Header.VisiblePosition = 1
        UltraGridColumn58.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn58.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn58.MaskInput = "{LOC}Rp. nnn,nnn,nnn,nnn"
        UltraGridColumn58.Width = 137
        Appearance102.TextHAlignAsString = "Center"
        UltraGridColumn59.Header.Appearance = Appearance102
        UltraGridColumn59.Header.VisiblePosition = 2
        UltraGridColumn59.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn59.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn59.MaskInput = "{LOC}Rp. -nnn,nnn,nnn,nnn"
        UltraGridColumn59.Width = 145
        Appearance103.TextHAlignAsString = "Center"
        UltraGridColumn60.Header.Appearance = Appearance103
        UltraGridColumn60.Header.VisiblePosition = 3
        Appearance104.TextHAlignAsString = "Center"
        UltraGridColumn61.Header.Appearance = Appearance104
        UltraGridColumn61.Header.VisiblePosition = 4
        UltraGridColumn61.Width = 245
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn57, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61})
        Me.GrdIuran.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GrdIuran.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdIuran.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance105.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance105.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance105.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdIuran.DisplayLayout.GroupByBox.Appearance = Appearance105
        Appearance106.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdIuran.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance106
        Me.GrdIuran.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance107.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance107.BackColor2 = System.Drawing.SystemColors.Control
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance107.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdIuran.DisplayLayout.GroupByBox.PromptAppearance = Appearance107
        Me.GrdIuran.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdIuran.DisplayLayout.MaxRowScrollRegions = 1
        Appearance108.BackColor = System.Drawing.SystemColors.Window
        Appearance108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdIuran.DisplayLayout.Override.ActiveCellAppearance = Appearance108
        Appearance109.BackColor = System.Drawing.Color.White
        Appearance109.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance109.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance109.BorderColor = System.Drawing.Color.Blue
        Appearance109.FontData.BoldAsString = "True"
        Appearance109.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdIuran.DisplayLayout.Override.ActiveRowAppearance = Appearance109
        Me.GrdIuran.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GrdIuran.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdIuran.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdIuran.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdIuran.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance110.BackColor = System.Drawing.SystemColors.Window
        Me.GrdIuran.DisplayLayout.Override.CardAreaAppearance = Appearance110
        Appearance111.BackColor = System.Drawing.Color.White
        Appearance111.BackColor2 = System.Drawing.Color.Thistle
        Appearance111.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Appearance111.BorderColor = System.Drawing.Color.Silver
        Appearance111.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdIuran.DisplayLayout.Override.CellAppearance = Appearance111
        Me.GrdIuran.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdIuran.DisplayLayout.Override.CellPadding = 0
        Appearance112.FontData.BoldAsString = "True"
        Me.GrdIuran.DisplayLayout.Override.EditCellAppearance = Appearance112
        Appearance113.BackColor = System.Drawing.SystemColors.Control
        Appearance113.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance113.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance113.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdIuran.DisplayLayout.Override.GroupByRowAppearance = Appearance113
        Appearance114.BackColor = System.Drawing.Color.BlueViolet
        Appearance114.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance114.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance114.FontData.BoldAsString = "True"
        Appearance114.ForeColor = System.Drawing.Color.BlueViolet
        Appearance114.TextHAlignAsString = "Left"
        Me.GrdIuran.DisplayLayout.Override.HeaderAppearance = Appearance114
        Me.GrdIuran.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdIuran.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance115.BackColor = System.Drawing.SystemColors.Window
        Appearance115.BorderColor = System.Drawing.Color.Silver
        Me.GrdIuran.DisplayLayout.Override.RowAppearance = Appearance115
        Me.GrdIuran.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance116.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdIuran.DisplayLayout.Override.TemplateAddRowAppearance = Appearance116
        Me.GrdIuran.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdIuran.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdIuran.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdIuran.Location = New System.Drawing.Point(5, 201)
        Me.GrdIuran.Name = "GrdIuran"
        Me.GrdIuran.Size = New System.Drawing.Size(774, 99)
        Me.GrdIuran.TabIndex = 27
        Me.TTips.SetToolTip(Me.GrdIuran, "Iuran Pajak")
        Me.GrdIuran.UpdateMode = CType(2, Infragistics.Win.UltraWinGrid.UpdateMode)
        '
        'GrdPtkp
        '
        Me.GrdPtkp.DataMember = "Ptkp"
        Me.GrdPtkp.DataSource = Me.DSPph
        Appearance117.BackColor = System.Drawing.SystemColors.Window
        Appearance117.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdPtkp.DisplayLayout.Appearance = Appearance117
        Appearance118.TextHAlignAsString = "Center"
        UltraGridColumn62.Header.Appearance = Appearance118
        UltraGridColumn62.Header.VisiblePosition = 0
        Appearance119.TextHAlignAsString = "Center"
        UltraGridColumn63.Header.Appearance = Appearance119
        UltraGridColumn63.Header.VisiblePosition = 1
        UltraGridColumn63.Width = 49
        Appearance120.TextHAlignAsString = "Center"
        UltraGridColumn64.Header.Appearance = Appearance120
        UltraGridColumn64.Header.VisiblePosition = 2
        UltraGridColumn64.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn64.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn64.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn64.Width = 109
        Appearance121.TextHAlignAsString = "Center"
        UltraGridColumn65.Header.Appearance = Appearance121
        UltraGridColumn65.Header.VisiblePosition = 3
        UltraGridColumn65.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn65.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn65.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn65.Width = 102
        Appearance122.TextHAlignAsString = "Center"
        UltraGridColumn66.Header.Appearance = Appearance122
        UltraGridColumn66.Header.VisiblePosition = 4
        UltraGridColumn66.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn66.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn66.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn66.Width = 104
        Appearance123.TextHAlignAsString = "Center"
        UltraGridColumn67.Header.Appearance = Appearance123
        UltraGridColumn67.Header.VisiblePosition = 5
        UltraGridColumn67.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn67.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn67.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn67.Width = 113
        Appearance124.TextHAlignAsString = "Center"
        UltraGridColumn68.Header.Appearance = Appearance124
        UltraGridColumn68.Header.VisiblePosition = 6
        UltraGridColumn68.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn68.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn68.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn68.Width = 113
        Appearance125.TextHAlignAsString = "Center"
        UltraGridColumn69.Header.Appearance = Appearance125
        UltraGridColumn69.Header.VisiblePosition = 7
        UltraGridColumn69.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn69.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn69.MaskInput = "{LOC}RP. nnn,nnn,nnn"
        UltraGridColumn69.Width = 134
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn62, UltraGridColumn63, UltraGridColumn64, UltraGridColumn65, UltraGridColumn66, UltraGridColumn67, UltraGridColumn68, UltraGridColumn69})
        Me.GrdPtkp.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GrdPtkp.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdPtkp.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance126.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance126.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance126.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance126.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdPtkp.DisplayLayout.GroupByBox.Appearance = Appearance126
        Appearance127.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdPtkp.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance127
        Me.GrdPtkp.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance128.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance128.BackColor2 = System.Drawing.SystemColors.Control
        Appearance128.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance128.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdPtkp.DisplayLayout.GroupByBox.PromptAppearance = Appearance128
        Me.GrdPtkp.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdPtkp.DisplayLayout.MaxRowScrollRegions = 1
        Appearance129.BackColor = System.Drawing.SystemColors.Window
        Appearance129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdPtkp.DisplayLayout.Override.ActiveCellAppearance = Appearance129
        Appearance130.BackColor = System.Drawing.Color.White
        Appearance130.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance130.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance130.BorderColor = System.Drawing.Color.Blue
        Appearance130.FontData.BoldAsString = "True"
        Appearance130.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdPtkp.DisplayLayout.Override.ActiveRowAppearance = Appearance130
        Me.GrdPtkp.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GrdPtkp.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdPtkp.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdPtkp.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdPtkp.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance131.BackColor = System.Drawing.SystemColors.Window
        Me.GrdPtkp.DisplayLayout.Override.CardAreaAppearance = Appearance131
        Appearance132.BackColor = System.Drawing.Color.White
        Appearance132.BackColor2 = System.Drawing.Color.Thistle
        Appearance132.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Appearance132.BorderColor = System.Drawing.Color.Silver
        Appearance132.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdPtkp.DisplayLayout.Override.CellAppearance = Appearance132
        Me.GrdPtkp.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdPtkp.DisplayLayout.Override.CellPadding = 0
        Appearance133.FontData.BoldAsString = "True"
        Me.GrdPtkp.DisplayLayout.Override.EditCellAppearance = Appearance133
        Appearance134.BackColor = System.Drawing.SystemColors.Control
        Appearance134.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance134.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance134.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance134.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdPtkp.DisplayLayout.Override.GroupByRowAppearance = Appearance134
        Appearance135.BackColor = System.Drawing.Color.BlueViolet
        Appearance135.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance135.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance135.FontData.BoldAsString = "True"
        Appearance135.ForeColor = System.Drawing.Color.BlueViolet
        Appearance135.TextHAlignAsString = "Left"
        Me.GrdPtkp.DisplayLayout.Override.HeaderAppearance = Appearance135
        Me.GrdPtkp.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdPtkp.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance136.BackColor = System.Drawing.SystemColors.Window
        Appearance136.BorderColor = System.Drawing.Color.Silver
        Me.GrdPtkp.DisplayLayout.Override.RowAppearance = Appearance136
        Me.GrdPtkp.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance137.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdPtkp.DisplayLayout.Override.TemplateAddRowAppearance = Appearance137
        Me.GrdPtkp.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdPtkp.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdPtkp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdPtkp.Location = New System.Drawing.Point(6, 26)
        Me.GrdPtkp.Name = "GrdPtkp"
        Me.GrdPtkp.Size = New System.Drawing.Size(774, 169)
        Me.GrdPtkp.TabIndex = 26
        Me.TTips.SetToolTip(Me.GrdPtkp, "PTKP")
        Me.GrdPtkp.UpdateMode = CType(2, Infragistics.Win.UltraWinGrid.UpdateMode)
        '
        'FrmHitungPajak_Fill_Panel
        '
        Me.FrmHitungPajak_Fill_Panel.Controls.Add(Me.TabCtr3)
        Me.FrmHitungPajak_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmHitungPajak_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmHitungPajak_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmHitungPajak_Fill_Panel.Name = "FrmHitungPajak_Fill_Panel"
        Me.FrmHitungPajak_Fill_Panel.Size = New System.Drawing.Size(892, 340)
        Me.FrmHitungPajak_Fill_Panel.TabIndex = 0
        '
        'TabCtr3
        '
        Appearance138.FontData.BoldAsString = "True"
        Appearance138.ForeColor = System.Drawing.Color.SlateBlue
        Me.TabCtr3.ActiveTabAppearance = Appearance138
        Me.TabCtr3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance139.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.TabCtr3.Appearance = Appearance139
        Me.TabCtr3.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TabCtr3.Controls.Add(Me.UltraTabPageControl8)
        Me.TabCtr3.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtr3.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtr3.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCtr3.Location = New System.Drawing.Point(3, 6)
        Me.TabCtr3.Name = "TabCtr3"
        Me.TabCtr3.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TabCtr3.Size = New System.Drawing.Size(886, 331)
        Me.TabCtr3.TabIndex = 84
        Me.TabCtr3.TabOrientation = CType(1, Infragistics.Win.UltraWinTabs.TabOrientation)
        UltraTab1.Key = "0"
        UltraTab1.TabPage = Me.UltraTabPageControl8
        UltraTab1.Text = "Hitung PPH21"
        UltraTab2.Key = "1"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Hasil Perhitungan PPH21 / Bulan"
        UltraTab3.Key = "3"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Hasil Perhitungan PPH21 / Tahun"
        UltraTab4.Key = "2"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "PTKP dan Iuran"
        Me.TabCtr3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(882, 305)
        '
        '_FrmHitungPajak_Toolbars_Dock_Area_Left
        '
        Me._FrmHitungPajak_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmHitungPajak_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Plum
        Me._FrmHitungPajak_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmHitungPajak_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmHitungPajak_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmHitungPajak_Toolbars_Dock_Area_Left.Name = "_FrmHitungPajak_Toolbars_Dock_Area_Left"
        Me._FrmHitungPajak_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 340)
        Me._FrmHitungPajak_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        'TBarM
        '
        Appearance140.BackColor = System.Drawing.Color.Plum
        Appearance140.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance140.BackGradientStyle = CType(11, Infragistics.Win.GradientStyle)
        Me.TBarM.Appearance = Appearance140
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
        Appearance141.Image = My.Resources.Resources.gbrnew
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance141
        ButtonTool6.SharedPropsInternal.Caption = "Baru"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool6.SharedPropsInternal.ToolTipText = "Bersihkan Layar"
        Appearance142.Image = My.Resources.Resources.gbrsave
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance142
        ButtonTool7.SharedPropsInternal.Caption = "Simpan"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool7.SharedPropsInternal.ToolTipText = "Simpan Transaksi"
        Appearance143.Image = My.Resources.Resources.gbrdelete
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance143
        ButtonTool8.SharedPropsInternal.Caption = "Hapus"
        ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool8.SharedPropsInternal.ToolTipText = "Hapus Transaksi"
        Appearance144.Image = My.Resources.Resources.gbrPrint
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance144
        ButtonTool9.SharedPropsInternal.Caption = "Cetak"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool9.SharedPropsInternal.ToolTipText = "Print transaksi"
        Appearance145.Image = My.Resources.Resources.gbrexit
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance145
        ButtonTool10.SharedPropsInternal.Caption = "Keluar"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool10.SharedPropsInternal.ToolTipText = "Keluar dari Transaksi"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        '_FrmHitungPajak_Toolbars_Dock_Area_Right
        '
        Me._FrmHitungPajak_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmHitungPajak_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Plum
        Me._FrmHitungPajak_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmHitungPajak_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmHitungPajak_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(892, 61)
        Me._FrmHitungPajak_Toolbars_Dock_Area_Right.Name = "_FrmHitungPajak_Toolbars_Dock_Area_Right"
        Me._FrmHitungPajak_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 340)
        Me._FrmHitungPajak_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmHitungPajak_Toolbars_Dock_Area_Top
        '
        Me._FrmHitungPajak_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmHitungPajak_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Plum
        Me._FrmHitungPajak_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmHitungPajak_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmHitungPajak_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmHitungPajak_Toolbars_Dock_Area_Top.Name = "_FrmHitungPajak_Toolbars_Dock_Area_Top"
        Me._FrmHitungPajak_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(892, 61)
        Me._FrmHitungPajak_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmHitungPajak_Toolbars_Dock_Area_Bottom
        '
        Me._FrmHitungPajak_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmHitungPajak_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Plum
        Me._FrmHitungPajak_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmHitungPajak_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmHitungPajak_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 401)
        Me._FrmHitungPajak_Toolbars_Dock_Area_Bottom.Name = "_FrmHitungPajak_Toolbars_Dock_Area_Bottom"
        Me._FrmHitungPajak_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(892, 0)
        Me._FrmHitungPajak_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'TTips
        '
        Me.TTips.AutoPopDelay = 5000
        Me.TTips.BackColor = System.Drawing.Color.PapayaWhip
        Me.TTips.ForeColor = System.Drawing.Color.DarkOrchid
        Me.TTips.InitialDelay = 500
        Me.TTips.IsBalloon = True
        Me.TTips.ReshowDelay = 50
        Me.TTips.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTips.ToolTipTitle = "Informasi"
        '
        'FrmHitungPajak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 401)
        Me.Controls.Add(Me.FrmHitungPajak_Fill_Panel)
        Me.Controls.Add(Me._FrmHitungPajak_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmHitungPajak_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmHitungPajak_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmHitungPajak_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmHitungPajak"
        Me.ShowIcon = False
        Me.Text = "Hitung Pph 21"
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.CboPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.GridPph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSPph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtHasil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtPtkp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtIuran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.GridPph1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.NDownTahun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdIuran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdPtkp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmHitungPajak_Fill_Panel.ResumeLayout(False)
        CType(Me.TabCtr3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtr3.ResumeLayout(False)
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

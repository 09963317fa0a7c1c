' Routes each click on this window's toolbar to a screen. The clicked tool's key is lowercased and
' matched against a fixed list of keys, and the matching branch builds a new form, makes it a
' child of this window and shows it. The section comments inside the Select only group the keys;
' matching depends on string equality alone. Between clicks the handler keeps no state except this
' window's cursor, which it sets to busy on entry and restores in a Finally block on every
' outcome.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared


Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree

Imports Infragistics.Win.UltraWinToolbars
Imports System.Resources
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The toolbar manager raises this for any tool click, including tools whose keys appear in no
    ''' Case. Those keys fall through the Select, which has no Case Else, so the click does nothing
    ''' visible beyond a brief cursor change. There is no Catch: if a form's constructor or Show
    ''' throws, the Finally restores the cursor and the exception then leaves this handler toward
    ''' the toolbar manager that raised the event.
    ''' </summary>
    Private Sub TbarMgr_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TbarMgr.ToolClick
        ' This is set before entering the Try, so the Finally only ever runs once the busy cursor
        ' is in place and always has a change to undo.
        Me.Cursor = Cursors.WaitCursor
        ' The Try wraps only the dispatch. Its Finally is what guarantees the cursor returns to
        ' normal even when building or showing a screen throws.
        Try

        ' Matching ignores case only through this folding: the key is lowercased here, so a Case
        ' value must be lowercase to match. For example, a tool keyed "POF" becomes "pof" and
        ' opens the first branch, while a Case written "Pof" without .ToLower could never be
        ' reached. If the key were Nothing, ToLower would throw before any Case is tested, and the
        ' Finally would still reset the cursor. Select Case takes the first equal value, so a key
        ' repeated in two Cases would only ever open the earlier branch.
        Select Case e.Tool.Key.ToLower
            Case "pof"
                ' MForm is declared inside each Case block, so its scope ends with that branch.
                ' That is why the same name can hold a different form type in every branch. A new
                ' instance is built on every click, so clicking the same tool twice opens two
                ' independent copies rather than bringing the first one forward.
                Dim MForm As New FrmPO
                ' Setting MdiParent places the form inside this window's client area, and it has
                ' to happen before Show. The assignment requires this form to be an MDI container;
                ' otherwise it throws an ArgumentException, which the Finally lets through after
                ' resetting the cursor.
                MForm.MdiParent = Me
                ' Nothing keeps a reference to MForm after Show. From then on the open form is
                ' reachable only through this window's MdiChildren, and it is closed along with
                ' this window.
                MForm.Show()
            Case "pos"
                Dim MForm As New FrmPOS
                MForm.MdiParent = Me
                MForm.Show()
            Case "podeposit"
                Dim MForm As New FrmDepositSP
                MForm.MdiParent = Me
                MForm.Show()
            Case "bayar"
                Dim MForm As New FrmPembayaran
                MForm.MdiParent = Me
                MForm.Show()
            Case "terima"
                Dim MForm As New FrmPenerimaan
                MForm.MdiParent = Me
                MForm.Show()
            Case "bukubank"
                Dim MForm As New FrmBukuBank
                MForm.MdiParent = Me
                MForm.Show()

            ' Keys need not resemble the form they open. "srn" opens FrmMasuk and "sin" opens
            ' FrmKeluar, so the mapping can only be read from these Cases, not inferred from
            ' either name.
            Case "srn"
                Dim MForm As New FrmMasuk
                MForm.MdiParent = Me
                MForm.Show()
            Case "sin"
                Dim MForm As New FrmKeluar
                MForm.MdiParent = Me
                MForm.Show()

            Case "srnsev"
                Dim MForm As New FrmMasukSEV
                MForm.MdiParent = Me
                MForm.Show()

            Case "sinsev"
                Dim MForm As New FrmKeluarSEV
                MForm.MdiParent = Me
                MForm.Show()

            Case "sinrp"
                Dim MForm As New FrmKeluarRp
                MForm.MdiParent = Me
                MForm.Show()

            Case "inv"
                Dim MForm As New FrmInv
                MForm.MdiParent = Me
                MForm.Show()
            Case "invr"
                Dim MForm As New FrmReturJual
                MForm.MdiParent = Me
                MForm.Show()


            ' Keys that differ only in a trailing number, such as "penjualan41" and "penjualan42",
            ' are separate exact strings. A key "penjualan4" would match none of these Cases and
            ' the click would do nothing. Likewise "penjualan531" is one whole key, not a
            ' sub-entry of some "penjualan53".
            Case "penjualan41"
                Dim MForm As New FrmHitInsentif
                MForm.MdiParent = Me
                MForm.Show()
            Case "penjualan42"
                Dim MForm As New FrmInsentif
                MForm.MdiParent = Me
                MForm.Show()
            Case "penjualan43"
                Dim MForm As New FrmKTM
                MForm.MdiParent = Me
                MForm.Show()
            Case "penjualan44"
                Dim MForm As New FrmPostMart
                MForm.MdiParent = Me
                MForm.Show()
            Case "penjualan51"
                Dim MForm As New Frmsis
                MForm.MdiParent = Me
                MForm.Show()
            Case "penjualan52"
                Dim MForm As New FrmHitKomisi
                MForm.MdiParent = Me
                MForm.Show()
            Case "penjualan531"
                Dim MForm As New FrmBOperasional
                MForm.MdiParent = Me
                MForm.Show()
            Case "penjualan532"
                Dim MForm As New FrmKomisi
                MForm.MdiParent = Me
                MForm.Show()
            Case "penjualan54"
                Dim MForm As New FrmHitPrestasi
                MForm.MdiParent = Me
                MForm.Show()

            Case "sinjual"
                Dim MForm As New FrmJualHarian
                MForm.MdiParent = Me
                MForm.Show()

            Case "srnsa"
                Dim MForm As New FrmSA
                MForm.MdiParent = Me
                MForm.Show()

            Case "so"
                Dim MForm As New FrmSOP
                MForm.MdiParent = Me
                MForm.Show()

            Case "komisisev"
                Dim MForm As New FrmKomisiSEV
                MForm.MdiParent = Me
                MForm.Show()

            Case "saar"
                Dim MForm As New FrmSaAr
                MForm.MdiParent = Me
                MForm.Show()

                '----# Menu Master 
            Case "about"
                Dim MForm As New FrmAbout
                MForm.MdiParent = Me
                MForm.Show()
            Case "userid"
                Dim MForm As New FrmUser
                MForm.MdiParent = Me
                MForm.Show()
            Case "group"
                Dim MForm As New FrmGroup
                MForm.MdiParent = Me
                MForm.Show()
            Case "perusahaanid"
                Dim MForm As New FrmCompany
                MForm.MdiParent = Me
                MForm.Show()
            Case "cabang"
                Dim MForm As New FrmCompanyCab
                MForm.MdiParent = Me
                MForm.Show()
            Case "lokasi"
                Dim MForm As New FrmCompanyLokasi
                MForm.MdiParent = Me
                MForm.Show()
            Case "wilayah"
                Dim MForm As New FrmWilayah
                MForm.MdiParent = Me
                MForm.Show()
            Case "region"
                Dim MForm As New FrmCompanyRegion
                MForm.MdiParent = Me
                MForm.Show()
            Case "bank"
                Dim MForm As New FrmCompanyBank
                MForm.MdiParent = Me
                MForm.Show()

            Case "nsupplier"
                Dim MForm As New FrmSupplier
                MForm.MdiParent = Me
                MForm.Show()
            Case "npelanggan"
                Dim MForm As New FrmCus
                MForm.MdiParent = Me
                MForm.Show()
            ' "npelangganprice" begins with "npelanggan", but Select Case compares whole strings.
            ' Each key therefore reaches only its own branch, whichever order the two Cases appear
            ' in.
            Case "npelangganprice"
                Dim MForm As New FrmProductPricePlan
                MForm.MdiParent = Me
                MForm.Show()
            Case "nproduk"
                Dim MForm As New FrmProduk
                MForm.MdiParent = Me
                MForm.Show()
            Case "nsales"
                Dim MForm As New FrmSales
                MForm.MdiParent = Me
                MForm.Show()
            Case "team"
                Dim MForm As New FrmSalesTeam
                MForm.MdiParent = Me
                MForm.Show()
            Case "sales3"
                Dim MForm As New FrmSalesJP
                MForm.MdiParent = Me
                MForm.Show()

            Case "tkode"
                Dim MForm As New FrmTransaksi
                MForm.MdiParent = Me
                MForm.Show()
            Case "msev"
                Dim MForm As New FrmSEV
                MForm.MdiParent = Me
                MForm.Show()
            Case "setorbank"
                Dim MForm As New FrmSetoranBank
                MForm.MdiParent = Me
                MForm.Show()
            Case "pkei"
                Dim MForm As New FrmEi
                MForm.MdiParent = Me
                MForm.Show()
            Case "pksppk"
                Dim MForm As New FrmSppk
                MForm.MdiParent = Me
                MForm.Show()
            Case "pkak"
                Dim MForm As New FrmAkj
                MForm.MdiParent = Me
                MForm.Show()
            Case "pkpromosi"
                Dim MForm As New FrmSM
                MForm.MdiParent = Me
                MForm.Show()
            Case "pksp"
                Dim MForm As New FrmSP
                MForm.MdiParent = Me
                MForm.Show()

            Case "ppmp"
                Dim MForm As New FrmMP
                MForm.MdiParent = Me
                MForm.Show()
            Case "ppek"
                Dim MForm As New FrmEK
                MForm.MdiParent = Me
                MForm.Show()

            Case "paea"
                Dim MForm As New FrmAbensi
                MForm.MdiParent = Me
                MForm.Show()
            Case "paea1"
                Dim MForm As New FrmAbsensi1
                MForm.MdiParent = Me
                MForm.Show()
            Case "paspd"
                Dim MForm As New FrmSPD
                MForm.MdiParent = Me
                MForm.Show()
            Case "paspithk"
                Dim MForm As New FrmSPIK
                MForm.MdiParent = Me
                MForm.Show()
            Case "pspp"
                Dim MForm As New FrmSPP
                MForm.MdiParent = Me
                MForm.Show()
            Case "pgaji"
                Dim MForm As New FrmGaji
                MForm.MdiParent = Me
                MForm.Show()

            ' "allcabang" opens a different form from "cabang" further up. The two keys coexist
            ' without conflict because neither string equals the other.
            Case "allcabang"
                Dim MForm As New FrmCompanyCabAll
                MForm.MdiParent = Me
                MForm.Show()
            Case "bagian"
                Dim MForm As New FrmCompanyBagian
                MForm.MdiParent = Me
                MForm.Show()
            Case "jabatan"
                Dim MForm As New FrmCompanyJabatan
                MForm.MdiParent = Me
                MForm.Show()
            Case "sekolah"
                Dim MForm As New FrmSekolah
                MForm.MdiParent = Me
                MForm.Show()
            Case "kalender"
                Dim MForm As New FrmPersonaliaHari
                MForm.MdiParent = Me
                MForm.Show()


            ' From here on, most Case values are written in mixed case and passed through ToLower.
            ' The literal and the incoming key are then folded by the same culture-sensitive call,
            ' so "LapPjlPenjualanCabang" is compared as "lappjlpenjualancabang". The readable
            ' spelling works only because of this call; dropping the .ToLower would make the
            ' branch unreachable.
            Case "LapPjlPenjualanCabang".ToLower
                Dim MForm As New FrmPjCabangPrint
                MForm.MdiParent = Me
                MForm.Show()

            Case "LapPjlPenjualanSales".ToLower
                Dim MForm As New FrmPjKgtPrint
                MForm.MdiParent = Me
                MForm.Show()

            ' "LapPjlPenjualan" is a prefix of keys on either side of it, yet each stays distinct
            ' because the test is whole-string equality, not a StartsWith check.
            Case "LapPjlPenjualan".ToLower
                Dim MForm As New FrmPjOptionPrint
                MForm.MdiParent = Me
                MForm.Show()

            Case "LapPjlPenjualanSEV".ToLower
                Dim MForm As New FrmPjSEVPrint
                MForm.MdiParent = Me
                MForm.Show()

            Case "LapPjlPenjualanTunaiAR".ToLower
                Dim MForm As New FrmPjTunaiPrint
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapPjlKomisiSev".ToLower
                Dim MForm As New FrmPjKmSEVPrint
                MForm.MdiParent = Me
                MForm.Show()

            Case "LapPjlPenjualanGP".ToLower
                Dim MForm As New FrmPjGPPrint
                MForm.MdiParent = Me
                MForm.Show()

            Case "LapPblPembelian".ToLower
                Dim MForm As New FrmPbln
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapPblPembeliansev".ToLower
                Dim MForm As New FrmPblnSEV
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapPblPembelianDepositV".ToLower
                Dim MForm As New FrmPblnDepositVch
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapPblPembelianDepositSP".ToLower
                Dim MForm As New FrmPblnDepositSP
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapPembelian1".ToLower
                Dim MForm As New FrmLapOutStanding
                MForm.MdiParent = Me
                MForm.Show()


            Case "LapPiutangPenerimaan".ToLower
                Dim MForm As New FrmPjUangTPrint
                MForm.MdiParent = Me
                MForm.Show()

            Case "LapInvPersediaan".ToLower
                Dim MForm As New FrmInvPersediaanPrint
                MForm.MdiParent = Me
                MForm.Show()

            Case "LapInventory1".ToLower
                Dim MForm As New FrmLapPemasukkanPrint
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapInventory2".ToLower
                Dim MForm As New FrmLapPengeluaranPrint
                MForm.MdiParent = Me
                MForm.Show()

            Case "LapPiutangHpLrk".ToLower
                Dim MForm As New FrmARHpLrk
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapPiutangSaar".ToLower
                Dim MForm As New FrmLapPiuSAAR
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapPiutangSetBank".ToLower
                Dim MForm As New FrmLapPiuSetBank
                MForm.MdiParent = Me
                MForm.Show()
            ' This literal is already lowercase, so ToLower returns it unchanged. It behaves
            ' exactly like the plain lowercase Cases earlier in the Select.
            Case "lappiutangaraging".ToLower
                Dim MForm As New FrmARAging
                MForm.MdiParent = Me
                MForm.Show()

            Case "LapPjlRekap".ToLower
                Dim MForm As New FrmPjRekapPrint
                MForm.MdiParent = Me
                MForm.Show()

            Case "LapPblRekap".ToLower
                Dim MForm As New FrmPblnRekap
                MForm.MdiParent = Me
                MForm.Show()

            Case "LapPjlWil".ToLower
                Dim MForm As New FrmPjWilPrint
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapPiutangAR".ToLower
                Dim MForm As New FrmAR
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapPjlSalesF".ToLower
                Dim MForm As New FrmPjSales
                MForm.MdiParent = Me
                MForm.Show()

            Case "LapPjlSum".ToLower
                Dim MForm As New FrmPJSumPrint
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapPjlRekapSales".ToLower
                Dim MForm As New FrmPjSalesRekap
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapPjlNoSeriFaktur".ToLower
                Dim MForm As New FrmPjNoFaktur
                MForm.MdiParent = Me
                MForm.Show()
            Case "lappjlslsgp".ToLower
                Dim MForm As New FrmPJSlsGPPrint
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapInvPersediaanSev".ToLower
                Dim MForm As New FrmInvPersediaanSEVPrint
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapPiutangRekapHarian".ToLower
                Dim MForm As New FrmLapRekapTunaiHarian
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapPiutangRekapHarianCanvasser".ToLower
                Dim MForm As New FrmpJsalesRekap1
                MForm.MdiParent = Me
                MForm.Show()
            Case "lappjlslsep".ToLower
                Dim MForm As New FrmPJEvaluasiPrint
                MForm.MdiParent = Me
                MForm.Show()
            Case "lappjlslter".ToLower
                Dim MForm As New FrmPjSevWil
                MForm.MdiParent = Me
                MForm.Show()

            Case "LapHutangAp".ToLower
                Dim MForm As New FrmAP
                MForm.MdiParent = Me
                MForm.Show()
            Case "apisd1".ToLower
                Dim MForm As New FrmApiSDDepositPrint
                MForm.MdiParent = Me
                MForm.Show()
            Case "apisd2".ToLower
                Dim MForm As New FrmApiSdTrx
                MForm.MdiParent = Me
                MForm.Show()
            Case "apisd3".ToLower
                Dim MForm As New FrmApiSDRekap
                MForm.MdiParent = Me
                MForm.Show()
                '=========MTOOLS================
            Case "Transfer".ToLower
                ' Keys in this group are single words. "Closing" and "ClosingD" are separate keys:
                ' "closingd" never satisfies the "closing" Case, since no partial matching takes
                ' place.
                Dim MForm As New FrmBackupkeHO
                MForm.MdiParent = Me
                MForm.Show()
            Case "Backup".ToLower
                Dim MForm As New FrmBackupRestore
                MForm.MdiParent = Me
                MForm.Show()
            Case "Closing".ToLower
                Dim MForm As New FrmClosing
                MForm.MdiParent = Me
                MForm.Show()
            Case "ClosingD".ToLower
                Dim MForm As New FrmClosingD
                MForm.MdiParent = Me
                MForm.Show()
            Case "MtoolsCheckSev".ToLower
                Dim MForm As New FrmCheckSEV
                MForm.MdiParent = Me
                MForm.Show()
            Case "MtoolsHrgJual".ToLower
                Dim MForm As New FrmCheckHargaJual
                MForm.MdiParent = Me
                MForm.Show()
            Case "MtoolsPenjAntarCab".ToLower
                Dim MForm As New FrmCheckPenjAntarCab
                MForm.MdiParent = Me
                MForm.Show()
                '=========PAYROLL================
            Case "PayrollPajak1".ToLower
                ' The numeric suffix is part of the key. A tool keyed "PayrollPajak3" would match
                ' nothing here, and the click would be ignored without any message.
                Dim MForm As New FrmGajiPajak
                MForm.MdiParent = Me
                MForm.Show()
            Case "PayrollPajak2".ToLower
                Dim MForm As New FrmHitungPajak
                MForm.MdiParent = Me
                MForm.Show()
                '====================End Payroll=============
                '===========================================Tampilan GL===================================='
            Case "MasterGL1".ToLower
                ' "MasterGL1" through "MasterGL4" and "GL1" through "GL5" are separate key
                ' families. "gl1" matches only the "GL1" Case and never "MasterGL1", because the
                ' whole folded string must be equal.
                Dim MForm As New FrmGLCab
                MForm.MdiParent = Me
                MForm.Show()
            Case "MasterGL2".ToLower
                Dim MForm As New FrmGLRekening
                MForm.MdiParent = Me
                MForm.Show()
            Case "MasterGL3".ToLower
                Dim MForm As New FrmGLBank
                MForm.MdiParent = Me
                MForm.Show()
            Case "MasterGL4".ToLower
                Dim MForm As New FrmGLDep
                MForm.MdiParent = Me
                MForm.Show()
            Case "GL1".ToLower
                Dim MForm As New FrmGLSA
                MForm.MdiParent = Me
                MForm.Show()
            Case "GL2".ToLower
                Dim MForm As New FrmGLJurnalVch
                MForm.MdiParent = Me
                MForm.Show()
            Case "GL3".ToLower
                Dim MForm As New FrmGLJurnalBank
                MForm.MdiParent = Me
                MForm.Show()
            Case "GL4".ToLower
                Dim MForm As New FrmClosingGL
                MForm.MdiParent = Me
                MForm.Show()
            Case "GL5".ToLower
                Dim MForm As New FrmTrxImport
                MForm.MdiParent = Me
                MForm.Show()
            ' The LapGL Cases are not in numeric order: 21, 25 and 31 come before 11 and 12.
            ' Because these values all differ from one another, their order does not change which
            ' branch a key reaches.
            Case "LapGL21".ToLower
                Dim MForm As New FrmGLNeraca
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapGL25".ToLower
                Dim MForm As New FrmGLTrialBalancePrint
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapGL31".ToLower
                Dim MForm As New FrmGLRugiLaba
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapGL11".ToLower
                Dim MForm As New FrmGLTrxJurnalPrint
                MForm.MdiParent = Me
                MForm.Show()
            Case "LapGL12".ToLower
                Dim MForm As New FrmGLBukuBesarPrint
                MForm.MdiParent = Me
                MForm.Show()
                '===========================================End Tampilan GL===================================='
            Case "lapisat1".ToLower
                ' This is the last group. A key that matches none of these Cases leaves the Select
                ' with no form created, and control goes straight to the Finally.
                Dim MForm As New FrmDistribusi
                MForm.MdiParent = Me
                MForm.Show()
            Case "lapisat21".ToLower
                Dim MForm As New FrmSDM
                MForm.MdiParent = Me
                MForm.Show()
            Case "lapisat22".ToLower
                Dim MForm As New FrmCanvasser
                MForm.MdiParent = Me
                MForm.Show()
            ' To add a screen, a new Case must yield, after ToLower, exactly the key set on the
            ' toolbar tool. A spelling mismatch fails silently, because unmatched keys are ignored
            ' rather than reported.
            Case "lapisat3".ToLower
                Dim MForm As New FrmDataSev
                MForm.MdiParent = Me
                MForm.Show()

        End Select
        Finally
        ' This runs after the chosen branch's Show has returned, or when building the screen throws. Show is modeless, so by then
        ' the child has loaded and is on screen. The busy cursor therefore covers opening the
        ' screen but not the user's work in it.
        Me.Cursor = Cursors.Default
        End Try
    End Sub


End Class

' PClear returns the form to a blank entry state. It resets every input control, the Old-prefixed
' fields, the dependent strings and the status flag, then disables two toolbar tools and clears
' validation errors. Numeric boxes go to 0, text boxes to empty strings, radio groups to fixed
' defaults, and date pickers to the current moment. Each tab set shows only its first tab.
Partial Public Class FrmEK
    Inherits System.Windows.Forms.Form

    Sub PClear()
        ' These two pickers get Now with its time of day, while DTPR5, DTPTgl2 and the Old date
        ' fields further down get Now.Date, which is midnight of today.
        DTPTgl.Value = Now
        DTPTgl1.Value = Now
        TBoxNik.Text = ""
        TBoxNama.Text = ""
        TBoxDep.Text = ""
        TBoxJab.Text = ""
        TBoxGTerakhir.Value = 0
        TBoxPenyelia.Text = ""
        ' Checking one button in each radio group makes these the default choices whatever was
        ' selected before the reset.
        RbtnJ1.Checked = True
        RBtnE2.Checked = True
        ' Tab index 0 is shown and index 1 hidden in both tab sets, so the form always reopens on
        ' its first page.
        TabKinerja.Tabs(0).Visible = True
        TabKinerja.Tabs(1).Visible = False
        TabPribadi.Tabs(0).Visible = True
        TabPribadi.Tabs(1).Visible = False
        Strstatus = ""
        TBoxKT1.Value = 0
        TBoxKT2.Value = 0
        TBoxKT3.Value = 0
        TBoxKT4.Value = 0
        TBoxKT5.Value = 0
        TBoxKT6.Value = 0
        TBoxKR1.Value = 0
        TBoxKR2.Value = 0
        TBoxKR3.Value = 0
        TBoxKR4.Value = 0
        TBoxKR5.Value = 0
        TBoxKS1.Value = 0
        TBoxKS2.Value = 0
        TBoxKS3.Value = 0
        TBoxKS4.Value = 0
        TBoxKS5.Value = 0
        TBoxKN1.Value = 0
        TBoxKN2.Value = 0
        TBoxKN3.Value = 0
        TBoxKN4.Value = 0
        TBoxKN5.Value = 0
        TBoxKN6.Value = 0
        TBoxKSN1.Value = 0
        TBoxKSN2.Value = 0
        TBoxKSN3.Value = 0
        TBoxKSN4.Value = 0
        TBoxKSN5.Value = 0
        ' Each of these groups pairs numeric score boxes, reset through Value, with free-text
        ' boxes, reset through Text.
        TBoxKSN11.Text = ""
        TBoxKSN21.Text = ""
        TBoxKSN31.Text = ""
        TBoxT1.Value = 0
        TBoxT2.Value = 0
        TBoxT3.Value = 0
        TBoxT4.Value = 0
        TBoxT5.Value = 0
        TBoxT6.Value = 0
        TBoxT7.Value = 0
        TBoxT11.Text = ""
        TBoxT21.Text = ""
        TBoxT31.Text = ""
        TBoxT41.Text = ""
        TBoxT51.Text = ""
        TBoxI1.Value = 0
        TBoxI2.Value = 0
        TBoxI3.Value = 0
        TBoxI4.Value = 0
        TBoxI5.Value = 0
        TBoxI6.Value = 0
        TBoxI11.Text = ""
        TBoxI21.Text = ""
        TBoxI31.Text = ""
        TBoxI41.Text = ""
        TBoxPS1.Value = 0
        TBoxPS2.Value = 0
        TBoxPS3.Value = 0
        TBoxPS4.Value = 0
        TBoxPS5.Value = 0
        TBoxPS11.Text = ""
        TBoxPS21.Text = ""
        TBoxPS31.Text = ""
        TBoxPN1.Value = 0
        TBoxPN2.Value = 0
        TBoxPN3.Value = 0
        TBoxPN4.Value = 0
        TBoxPN11.Text = ""
        TBoxPN21.Text = ""
        TBoxR0.Value = 0
        RBtnR11.Checked = True
        TBoxR11.Text = ""
        TBoxR12.Text = ""
        TBoxR2.Value = 0
        TBoxR3.Text = ""
        TBoxR4.Text = ""
        DTPR5.Value = Now.Date
        DTPTgl2.Value = Now.Date
        TBoxGTerakhir.Value = 0
        OldStrNik = ""
        OldStrPenyelia = ""
        OldIntGTerakhir = 0
        OldDtEvl = Now.Date
        StrDep = ""
        StrBag = ""
        StrJab = ""
        ' These two Old string fields get the non-empty defaults "1" and "2". All the other Old
        ' string fields get an empty string, except OldStrPN1 and OldStrPN2 below.
        OldStrJenis = "1"
        OldStrAlasan = "2"
        OldIntKSK1 = 0
        OldIntKSK2 = 0
        OldIntKSK3 = 0
        OldIntKSK4 = 0
        OldIntKSK5 = 0
        OldIntKSR1 = 0
        OldIntKSR2 = 0
        OldIntKSR3 = 0
        OldIntKSR4 = 0
        OldIntKSR5 = 0
        OldDecKSN1 = 0
        OldDecKSN2 = 0
        OldDecKSN3 = 0
        OldDecKSN4 = 0
        OldDecKSN5 = 0
        OldIntKN1 = 0
        OldIntKN2 = 0
        OldIntKN3 = 0
        OldStrKN1 = ""
        OldStrKN2 = ""
        OldStrKN3 = ""
        OldIntT1 = 0
        OldIntT2 = 0
        OldIntT3 = 0
        OldIntT4 = 0
        OldIntT5 = 0
        OldStrT1 = ""
        OldStrT2 = ""
        OldStrT3 = ""
        OldStrT4 = ""
        OldStrT5 = ""
        OldIntI1 = 0
        OldIntI2 = 0
        OldIntI3 = 0
        OldIntI4 = 0
        OldStrI1 = ""
        OldStrI2 = ""
        OldStrI3 = ""
        OldStrI4 = ""
        OldIntPS1 = 0
        OldIntPS2 = 0
        OldIntPS3 = 0
        OldStrPS1 = ""
        OldStrPS2 = ""
        OldStrPS3 = ""
        OldIntPN1 = 0
        OldIntPN2 = 0
        OldIntPN3 = 0
        ' CStr(0) yields the string "0", so these two fields hold "0" rather than an empty string.
        OldStrPN1 = CStr(0)
        OldStrPN2 = CStr(0)
        OldStrRPosisi = ""
        OldStrPromosi = ""
        OldStrPindah = ""
        OldStrLatih = ""
        OldStrLain = ""
        OldIntRGaji = 0
        OldDtDiskusi = Now.Date
        OldDecKSTot = 0
        OldDecKNTot = 0
        OldDecTTot = 0
        OldDecITot = 0
        OldDecPSTot = 0
        OldDecPNTot = 0
        OldDtNGaji = Now.Date
        OldIntGTerakhir = 0
        ' The flag is set to True as part of every reset.
        boobaru = True
        ' Tools is indexed from zero, so the second and third toolbar tools are disabled through
        ' their shared properties.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Clearing the error provider removes any error icons left from earlier validation.
        ErrProv.Clear()
        ' Focus is set last so the cursor lands on the first date picker after all values are
        ' reset.
        DTPTgl.Focus()
    End Sub
End Class

' Resets the form for a new entry. PClear returns the input controls to blank, zero or the current
' moment, and sets the form-level fields declared here to matching start values. These fields are
' shared across the partial class, so any code that reads them after PClear sees the reset values,
' not those of an earlier record. PClear then sets boobaru, disables two toolbar tools, clears
' validation marks and moves focus to TBoxNik, leaving the form ready for input.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Documents.Excel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class FrmMP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PClear sets this to True as its last state change, after all other fields are reset.
    ''' </summary>
    Dim boobaru As Boolean
    Dim Oldstrjenis As String
    Dim OldStrNik As String
    Dim Strdep, StrBag, StrJab As String
    Dim strpercobaan As String
    ''' <summary>
    ''' PClear sets these to Now.Date, so at 14:30 they hold today at 00:00 while the date pickers
    ''' keep 14:30.
    ''' </summary>
    Dim OldDtTgl, OldDtTgl1 As Date
    ''' <summary>
    ''' Three groups of four integers, numbered 1 to 3 by their suffix; PClear zeroes all twelve.
    ''' </summary>
    Dim OldIntS1, OldIntI1, OldIntA1, OldIntL1 As Integer
    Dim OldIntS2, OldIntI2, OldIntA2, OldIntL2 As Integer
    Dim OldIntS3, OldIntI3, OldIntA3, OldIntL3 As Integer
    Dim OldIntGaji As Integer
    Dim OldstrFasilitas As String
    ''' <summary>
    ''' Seven strings and three rows of seven integers; PClear blanks the strings and zeroes all
    ''' twenty-one integers.
    ''' </summary>
    Dim OldStrAP1, OldStrAP2, OldStrAP3, OldStrAP4, OldStrAP5, OldStrAP6, OldStrAP7 As String
    Dim OldIntA11, OldIntA12, OldIntA13, OldIntA14, OldIntA15, OldIntA16, OldIntA17 As Integer
    Dim OldIntA21, OldIntA22, OldIntA23, OldIntA24, OldIntA25, OldIntA26, OldIntA27 As Integer
    Dim OldIntA31, OldIntA32, OldIntA33, OldIntA34, OldIntA35, OldIntA36, OldIntA37 As Integer
    ''' <summary>
    ''' PClear resets every field from here down to OldDecMTot: strings to empty, numbers to zero.
    ''' </summary>
    Dim OldIntMI1, OldIntMI2, OldIntMI3, OldIntMI4, OldIntMI5 As Integer
    Dim oldStrMI1, oldStrMI2, oldStrMI3, oldStrMI4, oldStrMI5 As String
    Dim OldMI1, OldMI2, OldMI3, OldMI4 As Integer
    Dim oldStrM1, oldStrM2, oldStrM3, oldStrM4 As String
    Dim OldDecMTot As Decimal

    ''' <summary>
    ''' Each call restores the same start state whatever was loaded before, so calling it twice has
    ''' the same effect as calling it once.
    ''' </summary>
    Public Sub PClear()
        RBtn1.Checked = True
        ' The pickers receive the full current time, not just the date used for the baselines
        ' below.
        DTPTgl.Value = Now
        DTP1.Value = Now
        DTP2.Value = Now
        Dtp3.Value = Now
        TBoxNik.Text = ""
        TBoxNama.Text = ""
        TBoxDep.Text = ""
        TBoxJab.Text = ""
        TBoxS1.Text = ""
        TBoxS2.Text = ""
        TBoxS3.Text = ""
        TBoxI1.Text = ""
        TBoxI2.Text = ""
        TBoxI3.Text = ""
        TBoxA1.Text = ""
        TBoxA2.Text = ""
        TBoxA3.Text = ""
        TBoxL1.Text = ""
        TBoxL2.Text = ""
        TBoxL3.Text = ""
        TBoxT1.Text = ""
        TBoxT2.Text = ""
        TBoxT3.Text = ""
        ' TBoxGaji is reset through Value, as a number, so it shows zero rather than an empty
        ' text.
        TBoxGaji.Value = 0
        TBoxFasilitas.Text = ""
        TBox11.Text = ""
        TBox12.Text = ""
        TBox13.Text = ""
        TBox14.Text = ""
        TBox21.Text = ""
        TBox22.Text = ""
        TBox23.Text = ""
        TBox24.Text = ""
        TBox31.Text = ""
        TBox32.Text = ""
        TBox33.Text = ""
        TBox34.Text = ""
        TBox41.Text = ""
        TBox42.Text = ""
        TBox43.Text = ""
        TBox44.Text = ""
        TBox51.Text = ""
        TBox52.Text = ""
        TBox53.Text = ""
        TBox54.Text = ""
        TBox61.Text = ""
        TBox62.Text = ""
        TBox63.Text = ""
        TBox64.Text = ""
        TBox71.Text = ""
        TBox72.Text = ""
        TBox73.Text = ""
        TBox74.Text = ""
        strpercobaan = ""
        OldStrNik = ""
        OldDtTgl = Now.Date
        OldDtTgl1 = Now.Date
        Strdep = ""
        StrBag = ""
        StrJab = ""
        ' Unlike the other string fields, this one starts at "1" rather than empty.
        Oldstrjenis = "1"
        OldIntS1 = 0
        OldIntI1 = 0
        OldIntA1 = 0
        OldIntL1 = 0
        OldIntS2 = 0
        OldIntI2 = 0
        OldIntA2 = 0
        OldIntL2 = 0
        OldIntS3 = 0
        OldIntI3 = 0
        OldIntA3 = 0
        OldIntL3 = 0
        OldIntGaji = 0
        OldstrFasilitas = ""
        OldStrAP1 = ""
        OldStrAP2 = ""
        OldStrAP3 = ""
        OldStrAP4 = ""
        OldStrAP5 = ""
        OldStrAP6 = ""
        OldStrAP7 = ""
        OldIntA11 = 0
        OldIntA12 = 0
        OldIntA13 = 0
        OldIntA14 = 0
        OldIntA15 = 0
        OldIntA16 = 0
        OldIntA17 = 0
        OldIntA21 = 0
        OldIntA22 = 0
        OldIntA23 = 0
        OldIntA24 = 0
        OldIntA25 = 0
        OldIntA26 = 0
        OldIntA27 = 0
        OldIntA31 = 0
        OldIntA32 = 0
        OldIntA33 = 0
        OldIntA34 = 0
        OldIntA35 = 0
        OldIntA36 = 0
        OldIntA37 = 0
        ' The seven MTboxT boxes are numeric and go to zero, while the MTBoxT11 to MTBoxT15 boxes
        ' below are cleared as text.
        MTboxT1.Value = 0
        MTboxT2.Value = 0
        MTboxT3.Value = 0
        MTboxT4.Value = 0
        MTboxT5.Value = 0
        MTboxT6.Value = 0
        MTboxT7.Value = 0
        MTBoxT11.Text = ""
        mTBoxT12.Text = ""
        mTBoxT13.Text = ""
        MTBoxT14.Text = ""
        MTBoxT15.Text = ""
        OldIntMI1 = 0
        OldIntMI2 = 0
        OldIntMI3 = 0
        OldIntMI4 = 0
        OldIntMI5 = 0
        oldStrMI1 = ""
        oldStrMI2 = ""
        oldStrMI3 = ""
        oldStrMI4 = ""
        oldStrMI5 = ""
        OldMI1 = 0
        OldMI2 = 0
        OldMI3 = 0
        OldMI4 = 0
        OldDecMTot = 0
        oldStrM1 = ""
        oldStrM2 = ""
        oldStrM3 = ""
        oldStrM4 = ""
        Mtbox1.Value = 0
        Mtbox2.Value = 0
        Mtbox3.Value = 0
        Mtbox4.Value = 0
        Mtbox5.Value = 0
        Mtbox6.Value = 0
        Mtbox11.Text = ""
        Mtbox12.Text = ""
        Mtbox13.Text = ""
        Mtbox14.Text = ""
        boobaru = True

        ' Tools are picked by position in the collection, so reordering the toolbar changes which
        ' tools are disabled; SharedProps disables each tool wherever it appears.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Removes error icons left from any earlier validation.
        ErrProv.Clear()
        ' Focus moves last, so typing starts in the TBoxNik field once the reset is done.
        TBoxNik.Focus()
    End Sub

End Class

' Data-entry form that fills three lookup tables (department, bagian and jabatan) at load time and
' routes toolbar clicks to clearing, saving, deleting, printing and closing. Load reads name/code
' pairs from two databases into DtDep, DtBagian and DtJab, then resets every Old-prefixed value to
' a blank, zero or today's date. Toolbar buttons are addressed by index: Tools(1) and Tools(2)
' start disabled, and Tools(3) is enabled only when intPreview or intPrint equals 1. PSaved serves
' both save and delete, told apart by its argument.
Imports MySql.Data.MySqlClient

Partial Public Class FrmMP
    Inherits System.Windows.Forms.Form

    Friend WithEvents mTBoxT13 As System.Windows.Forms.TextBox
    Friend WithEvents mTBoxT12 As System.Windows.Forms.TextBox
    Friend WithEvents MTBoxT11 As System.Windows.Forms.TextBox
    Friend WithEvents MTboxT6 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents MTboxT3 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents MTboxT2 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents MTboxT1 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox16 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Mtbox6 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Mtbox14 As System.Windows.Forms.TextBox
    Friend WithEvents Mtbox4 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Mtbox13 As System.Windows.Forms.TextBox
    Friend WithEvents Mtbox12 As System.Windows.Forms.TextBox
    Friend WithEvents Mtbox11 As System.Windows.Forms.TextBox
    Friend WithEvents Mtbox5 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Mtbox3 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Mtbox2 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Mtbox1 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label

    ''' <summary>
    ''' Runs F_frmrights(strgrp, "mp") again whenever the form regains focus, then forces Tools(2)
    ''' off; Tools(1) is not touched here, so it keeps whatever state it last had.
    ''' </summary>
    Private Sub FrmMP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        F_frmrights(strgrp, "mp")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each activation puts the cursor in TBoxNik.
    ''' </summary>
    Private Sub FrmMP_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.TBoxNik.Select()
    End Sub

    Private Sub FrmMP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        F_frmrights(strgrp, "mp")
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' The print button is enabled if either flag is 1; both must be something other than 1 to
        ' disable it.
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

        ' With As New, each name listed gets its own DataColumn instance, so every table receives
        ' two separate unnamed columns. Column 0 holds the name and column 1 the code.
        Dim myCol, myCol1, myCol2, myCol3, myCol4, myCol5 As New DataColumn
        DtDep.Columns.Add(myCol)
        DtDep.Columns.Add(myCol1)
        DtJab.Columns.Add(myCol2)
        DtJab.Columns.Add(myCol3)
        DtBagian.Columns.Add(myCol4)
        DtBagian.Columns.Add(myCol5)

        Dim StrCode, StrName As String
        Dim IsiTra As New ObteNiaTra
        Dim Dreader As MySqlDataReader
        ' Department and bagian are read from the StrdbMain database; jabatan is read later from
        ' StrdbPersonalia on a fresh connection.
        mycn = F_con(Strsvr, strusr, strpass, StrdbMain)
        boobaru = True
        Try
            mycn.Open()
            mySQL = "select name, code from master_department order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            Dreader = myCommand.ExecuteReader
            While Dreader.Read
                ' A NULL column becomes an empty string, so a department stored with a NULL code
                ' is added as the name with code "".
                StrCode = IIf(IsDBNull(Dreader.Item("code")), "", Dreader.Item("code"))
                StrName = IIf(IsDBNull(Dreader.Item("name")), "", Dreader.Item("name"))
                Dim rowDep As DataRow = DtDep.NewRow
                rowDep(0) = StrName
                rowDep(1) = StrCode
                DtDep.Rows.Add(rowDep)
            End While
            ' The first reader must be closed before the second command runs on the same
            ' connection.
            Dreader.Close()
            mySQL = "select name, code from master_bagian order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            Dreader = myCommand.ExecuteReader
            While Dreader.Read
                StrCode = IIf(IsDBNull(Dreader.Item("code")), "", Dreader.Item("code"))
                StrName = IIf(IsDBNull(Dreader.Item("name")), "", Dreader.Item("name"))
                Dim rowBag As DataRow = DtBagian.NewRow
                rowBag(0) = StrName
                rowBag(1) = StrCode
                DtBagian.Rows.Add(rowBag)
            End While
            Dreader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Closed outside the Try, so the connection is released whether or not the queries
        ' succeeded.
        mycn.Close()

        ' mycn is reassigned to a new connection built for the personalia database.
        mycn = F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim strcode2, strname2 As String
        Dim myReader As MySqlDataReader
        Try
            mycn.Open()
            mySQL = "select name, code from master_jabatan order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                ' Same NULL-to-empty rule as the department and bagian reads.
                strcode2 = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                strname2 = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                Dim rowJbt As DataRow = DtJab.NewRow
                rowJbt(0) = strname2
                rowJbt(1) = strcode2
                DtJab.Rows.Add(rowJbt)
            End While
            myReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()


        ' Clears any error markers, then resets the Old-prefixed values to defaults: strings to
        ' "", numbers to 0, both dates to today, and Oldstrjenis to "1".
        ErrProv.Clear()
        OldStrNik = ""
        OldDtTgl = Now.Date
        OldDtTgl1 = Now.Date
        Strdep = ""
        StrBag = ""
        StrJab = ""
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


        ' The AP values run from 1 to 7.
        OldStrAP1 = ""
        OldStrAP2 = ""
        OldStrAP3 = ""
        OldStrAP4 = ""
        OldStrAP5 = ""
        OldStrAP6 = ""
        OldStrAP7 = ""

        ' The A values form three groups of seven (A11–A17, A21–A27, A31–A37), all set to 0.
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

        ' MI values come as five numbers with five matching strings, plus a separate OldMI1–OldMI4
        ' set.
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
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Cases follow toolbar position: 0 clear, 1 save, 2 delete, 3 print, 4 close.
        Select Case e.Tool.Index
            Case 0
                Call PClear()
            Case 1
                ' An empty argument means save; "D" below selects delete through the same routine.
                Call PSaved("")
            Case 2
                Call PSaved("D")
            Case 3
                ' Opens a new print form as a child of this form's MDI parent and passes it the
                ' current intPrint value.
                Dim SF As New FrmMPPrint
                Dim fmain As FrmMain = CType(Me.MdiParent, FrmMain)
                SF.intfprint = intPrint
                SF.MdiParent = fmain
                SF.Show()
            Case 4
                Me.Close()
        End Select
    End Sub

End Class

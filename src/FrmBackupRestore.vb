Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient.MySqlConnection
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.IO


Public Class FrmBackupRestore
    ''' <summary>
    ''' Table names of the main database, filled once in FrmBackupRestore_Load and then read by
    ''' PTransfer, PTransferTable, PTransferData and BtnChktbl_Click. Tables created after the form
    ''' loads are not backed up until the form is opened again.
    ''' </summary>
    Private dttabel As New DataTable
    ''' <summary>
    ''' Stored-procedure names of the main database, filled in FrmBackupRestore_Load and read by
    ''' PTransfer and PTransferTable.
    ''' </summary>
    Private dtsp As New DataTable
    ''' <summary>
    ''' Table names of the StrdbPersonalia database, used when RBtnUD2 is checked in the backup tab.
    ''' </summary>
    Private dttabel1 As New DataTable
    ''' <summary>
    ''' Procedure names whose db is 'personalia', used by PTransferTable when RBtnUD2 is checked.
    ''' </summary>
    Private dtsp1 As New DataTable
    ''' <summary>
    ''' These streams are fields rather than locals so the catch blocks in EncryptOrDecryptFile can
    ''' reach and close them after a failure.
    ''' </summary>
    Dim fsInput As FileStream
    Dim fsOutput As FileStream
    ''' <summary>
    ''' Form-level helper used by Load and CMBackup_Click. The larger methods create their own local
    ''' NorneMex instead.
    ''' </summary>
    Dim NorneMex1 As New NorneMex

    ''' <summary>
    ''' Tells EncryptOrDecryptFile whether to build an encryptor or a decryptor. It also decides
    ''' whether the input is deleted on success or the output is deleted on failure.
    ''' </summary>
    Private Enum CryptoAction
        ActionEncrypt = 1
        ActionDecrypt = 2
    End Enum

    ''' <summary>
    ''' An empty strusr puts the form in restore-only mode, so focus goes to the restore file box.
    ''' Otherwise it goes to the backup folder box.
    ''' </summary>
    Private Sub FrmBackupRestore_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If strusr = "" Then
            TBoxLokasi1.Select()
        Else
            TBoxLokasi.Select()
        End If
    End Sub

    ''' <summary>
    ''' Loads the saved backup folder, builds the four one-column name lists, hides the tab that
    ''' does not apply, and then fills the lists from the server. The lists are filled only here, so
    ''' every later backup works from this snapshot.
    ''' </summary>
    Private Sub FrmBackupRestore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strf As String = NorneMex1.F_setting01("backup", "server", "", False)
        If strf <> "" Then TBoxLokasi.Text = strf
        Dim dtcolumn As DataColumn
        Dim dtcolumn1 As DataColumn
        Dim dtcolumn2 As DataColumn
        Dim dtcolumn3 As DataColumn
        ' The columns get only a Caption and no ColumnName, so every later read and write goes
        ' through Item(0) by position.
        dtcolumn = New DataColumn
        dtcolumn1 = New DataColumn
        dtcolumn2 = New DataColumn
        dtcolumn3 = New DataColumn
        dtcolumn.Caption = "tabel"
        dtcolumn1.Caption = "spname"
        dtcolumn2.Caption = "tabel"
        dtcolumn3.Caption = "spname"

        dttabel.Columns.Add(dtcolumn)
        dtsp.Columns.Add(dtcolumn1)
        dttabel1.Columns.Add(dtcolumn2)
        dtsp1.Columns.Add(dtcolumn3)

        ' With no logged-in user, tab 0 (the backup side) is hidden. With a user, tab 1 (the
        ' restore side) is hidden, so exactly one tab stays visible.
        If strusr = "" Then
            TabCtrl.Tabs.Item(0).Visible = False
        Else
            TabCtrl.Tabs.Item(1).Visible = False
        End If

        TTips.SetToolTip(TBoxLokasi, "Masukkan Lokasi tempat taruh hasil backup sementara atau tekan tombol BROWSE")

        ' Reading the name lists needs the stored login, so restore-only mode skips all four
        ' queries and leaves the lists empty.
        If strusr <> "" Then

            ' Each of the four queries below opens its own connection inside its own Try. A
            ' failure in one shows a message box and the next query still runs.
            Dim Connection As New MySql.Data.MySqlClient.MySqlConnection
            Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
            Dim myReader As MySql.Data.MySqlClient.MySqlDataReader
            Dim Sql As String
            Dim strtabel As String
            Dim found As Boolean
            Try
                Connection.Open()
                Sql = "show tables"
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                myReader = myCommand.ExecuteReader()
                ' The inner scan adds a name only when it is not already in the list, so each name
                ' appears at most once.
                Do While myReader.Read
                    strtabel = CStr(myReader.Item(0))
                    found = False
                    For Each dtrow As DataRow In dttabel.Rows
                        If dtrow.Item(0) = strtabel Then
                            found = True
                            Exit For
                        End If
                    Next
                    If found = False Then
                        Dim drow As DataRow = dttabel.NewRow
                        drow.Item(0) = strtabel
                        dttabel.Rows.Add(drow)
                    End If
                    ' Pumping messages here keeps the form repainting while a long list is read.
                    Application.DoEvents()
                Loop
                myReader.Close()

            Catch myerror As Exception
                MessageBox.Show("Error Code : " + myerror.Message)
            End Try
            Connection.Close()

            ' Procedure names come from the mysql schema's proc table, filtered by db and type.
            ' The database name is passed lowercased through the @db parameter.
            Connection = NorneMex1.F_con(Strsvr, strusr, strpass, "mysql")
            Try
                Connection.Open()
                Sql = "select `name` from `proc` where db=@db and `type`='PROCEDURE'"
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                myCommand.Parameters.AddWithValue("@db", StrdbMain.ToLower)
                myReader = myCommand.ExecuteReader()
                Do While myReader.Read
                    Dim strsp As String = CStr(myReader.Item(0))
                    found = False
                    For Each dtrow As DataRow In dtsp.Rows
                        If dtrow.Item(0) = strsp Then
                            found = True
                            Exit For
                        End If
                    Next
                    If found = False Then
                        Dim drow As DataRow = dtsp.NewRow
                        drow.Item(0) = strsp
                        dtsp.Rows.Add(drow)
                    End If
                    Application.DoEvents()
                Loop
                myReader.Close()
            Catch myerror As Exception
                MessageBox.Show("Error Code : " + myerror.Message)
            End Try
            Connection.Close()

            ' The same pattern repeated for the personalia database fills dttabel1 instead of
            ' dttabel.
            Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

            Try
                Connection.Open()
                Sql = "show tables"
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                myReader = myCommand.ExecuteReader()
                Do While myReader.Read
                    strtabel = CStr(myReader.Item(0))
                    found = False
                    For Each dtrow As DataRow In dttabel1.Rows
                        If dtrow.Item(0) = strtabel Then
                            found = True
                            Exit For
                        End If
                    Next
                    If found = False Then
                        Dim drow As DataRow = dttabel1.NewRow
                        drow.Item(0) = strtabel
                        dttabel1.Rows.Add(drow)
                    End If
                    Application.DoEvents()
                Loop
                myReader.Close()

            Catch myerror As Exception
                MessageBox.Show("Error Code : " + myerror.Message)
            End Try
            Connection.Close()

            Connection = NorneMex1.F_con(Strsvr, strusr, strpass, "mysql")
            Try
                Connection.Open()
                ' This query matches the literal db name 'personalia' rather than StrdbPersonalia.
                Sql = "select `name` from `proc` where db='personalia' and `type`='PROCEDURE'"
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                myReader = myCommand.ExecuteReader()
                Do While myReader.Read
                    Dim strsp As String = CStr(myReader.Item(0))
                    found = False
                    For Each dtrow As DataRow In dtsp1.Rows
                        If dtrow.Item(0) = strsp Then
                            found = True
                            Exit For
                        End If
                    Next
                    If found = False Then
                        Dim drow As DataRow = dtsp1.NewRow
                        drow.Item(0) = strsp
                        dtsp1.Rows.Add(drow)
                    End If
                    Application.DoEvents()
                Loop
                myReader.Close()
            Catch myerror As Exception
                MessageBox.Show("Error Code : " + myerror.Message)
            End Try
            Connection.Close()
        End If
    End Sub


    Private Sub Btnbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnbrowse.Click
        ' FBrwD is the folder dialog shared with Btnbrowse2_Click. The chosen path is copied into
        ' the box only when the user confirms.
        If FBrwD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TBoxLokasi.Text = FBrwD.SelectedPath
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the backup folder and then runs the full encrypted backup in PTransfer.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        ' The empty check comes first so Directory.Exists is never asked about an empty path.
        ' ErrProv marks the box and the method stops before any file is written.
        If TBoxLokasi.Text = "" Then
            ErrProv.SetError(TBoxLokasi, "Lokasi backup tidak boleh kosong")
            TBoxLokasi.Focus()
            Exit Sub
        ElseIf Not Directory.Exists(TBoxLokasi.Text) Then
            ErrProv.SetError(TBoxLokasi, "Lokasi backup tidak ketemu")
            TBoxLokasi.Focus()
            Exit Sub
        End If

        PTransfer()

    End Sub

    Private Sub CMBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMBackup.Click
        ' Saves the current folder under the same "backup" and "server" keys that Load reads back.
        ' The menu item then stays disabled until the text changes again.
        NorneMex1.F_setting01("backup", "server", TBoxLokasi.Text, True)
        CMBackup.Enabled = False
    End Sub

    ''' <summary>
    ''' The save-folder menu item is enabled only while there is folder text to save.
    ''' </summary>
    Private Sub TBoxLokasi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxLokasi.TextChanged
        If TBoxLokasi.Text <> "" Then
            CMBackup.Enabled = True
        Else
            CMBackup.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus along the restore fields in order: file, server, user ID, password, then
    ''' the Update button. This lets the restore form be filled from the keyboard alone.
    ''' </summary>
    Private Sub TBoxLokasi1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxLokasi1.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Enter
                TBoxServer.Focus()
            Case Else
        End Select
    End Sub

    Private Sub TBoxServer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxServer.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Enter
                TboxUserid.Focus()
            Case Else
        End Select
    End Sub
    Private Sub TboxUserid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxUserid.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Enter
                TBoxPass.Focus()
            Case Else
        End Select
    End Sub
    Private Sub TBoxPass_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPass.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Enter
                BtnUpdate.Focus()
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Restore flow: check the inputs, decrypt the chosen .encrypt file to a .txt beside it, and
    ''' replay it with PUpdate. The password box is not checked, so an empty password is passed
    ''' through as typed.
    ''' </summary>
    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        If TBoxLokasi1.Text.Trim = "" Then
            TBoxLokasi1.Focus()
            MessageBox.Show("File tidak ketemu")
            Exit Sub
        ElseIf TBoxServer.Text.Trim = "" Then
            TBoxServer.Focus()
            MessageBox.Show("Server tidak boleh kosong")
            Exit Sub
        ElseIf TboxUserid.Text.Trim = "" Then
            TboxUserid.Focus()
            MessageBox.Show("User ID tidak boleh kosong")
            Exit Sub
        End If


        Dim myByteKey As Byte()
        Dim myByteIV As Byte()

        Dim Connection As New MySql.Data.MySqlClient.MySqlConnection
        Dim NorneMex1 As New NorneMex
        Connection = NorneMex1.F_con(TBoxServer.Text.Trim, TboxUserid.Text.ToLower, TBoxPass.Text, "mysql")

        ' Replaces the last seven characters, the word encrypt, with txt. For example,
        ' Backup_x.encrypt becomes Backup_x.txt. The name is therefore expected to end in encrypt,
        ' which the Btnbrowse1 filter ensures.
        Dim strfile As String = Microsoft.VisualBasic.Left(TBoxLokasi1.Text, TBoxLokasi1.Text.Length - 7) & "txt"
        ' The key and IV are derived from the same string that Encrypfile uses, so the decryptor
        ' gets the exact key and IV the backup was encrypted with.
        myByteKey = CreateKey("YOUR_BACKUP_PASSWORD")
        myByteIV = CreateIV("YOUR_BACKUP_PASSWORD")
        '///////////////////////////////////////////////////////////////////////
        '// Call Method to Decrypt the File
        '///////////////////////////////////////////////////////////////////////
        EncryptOrDecryptFile(TBoxLokasi1.Text, strfile, myByteKey, myByteIV, CryptoAction.ActionDecrypt)
        ' EncryptOrDecryptFile deletes its output when decryption fails and has already shown a
        ' message, so a missing file here means the restore should simply stop.
        If Not System.IO.File.Exists(strfile) Then Exit Sub

        ' PUpdate deletes the decrypted text file when it finishes. Clearing the box means another
        ' restore needs a fresh file selection.
        PUpdate(strfile)
        TBoxLokasi1.Text = ""

    End Sub

    Private Sub Btnbrowse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnbrowse1.Click
        ' The name is reset so the dialog opens with no preselected file. The filter shows only
        ' .encrypt files, which matches the seven-character trim in BtnUpdate_Click.
        FBrwF.FileName = ""
        FBrwF.Title = "Pilih file yang akan di decrypt"
        FBrwF.InitialDirectory = "C:\"
        FBrwF.Filter = "File Encrypted (*.encrypt) | *.encrypt"
        If FBrwF.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TBoxLokasi1.Text = FBrwF.FileName
        End If
        TBoxLokasi1.Focus()
    End Sub
    ''' <summary>
    ''' Writes a full backup as a tagged text file: #1 CREATE TABLE, #2 table name, #3 column list,
    ''' #4 one row of pipe-separated values, #5 CREATE PROCEDURE, #6 CREATE TRIGGER, and ##
    ''' ready-made INSERTs for the mysql privilege tables. It then encrypts the file and moves it
    ''' into the chosen folder. PUpdate reads these tags back in this same order.
    ''' </summary>
    Sub PTransfer()
        Me.Cursor = Cursors.WaitCursor
        ' A trailing backslash is added so that the plain concatenation that builds the
        ' destination name later forms a valid path.
        If Microsoft.VisualBasic.Right(TBoxLokasi.Text.Trim, 1) <> "\" Then TBoxLokasi.Text = TBoxLokasi.Text & "\"


        ' The button is disabled because the many DoEvents calls below would otherwise let a
        ' second click start another PTransfer while this one is still writing.
        BtnOk.Enabled = False
        Dim Connection As New MySql.Data.MySqlClient.MySqlConnection

        Dim NorneMex1 As New NorneMex
        Dim strf0 As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\NorneMex\"

        ' The working file goes to the current directory and is named Backup_, then strgbra, then
        ' a two-digit day, a two-digit month and the year. Right("0" & 5, 2) gives 05, and
        ' Right("0" & 12, 2) turns 012 into 12.
        Dim strgbrall As String = System.Environment.CurrentDirectory.ToString & "\Backup_" & strgbra.Trim & Microsoft.VisualBasic.Right("0" & Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Now.Month, 2) & Now.Year & ".txt"

        If Not System.IO.File.Exists(strgbrall) Then
            Try
                System.IO.File.Delete(strgbrall)
            Catch myerror As Exception
                MessageBox.Show("Error Code : " + myerror.Message)
            End Try
        End If

        Dim strsql, strtable, strvalues, strdatafld, stringfromdb, strtanggal As String
        Dim strsp, strtrg, strbefaf, strstatement As String

        Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
        Dim myReader As MySql.Data.MySqlClient.MySqlDataReader

        Dim sw As System.IO.StreamWriter
        Dim DateTimePicker1 As DateTimePicker
        Dim OffullN As Integer
        'create table
        Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Try
            Connection.Open()
            ' A StreamWriter opened on a path overwrites any existing file there, so an older
            ' same-day backup text is replaced.
            sw = New System.IO.StreamWriter(strgbrall)

            ' The DateTimePicker serves only as a holder whose Value is split into parts when
            ' DateTime columns are formatted below.
            DateTimePicker1 = New DateTimePicker

            Dim Sql As String
            Dim field_val As String = ""
            Dim strtabel As String = ""
            ' All #1 lines come first so that on restore every table exists before any #4 row is
            ' inserted into it.
            For Each drtabel As DataRow In dttabel.Rows
                strtabel = CStr(drtabel.Item(0))

                ' Backticks let table names that contain spaces or match reserved words pass
                ' through SHOW CREATE TABLE.
                Sql = "SHOW CREATE TABLE `" & strtabel.Trim & "`"

                myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                myReader = myCommand.ExecuteReader()
                Do While myReader.Read
                    ' Column 1 of SHOW CREATE TABLE holds the statement. It spans several lines,
                    ' and only the first one carries #1. PUpdate glues the untagged lines back
                    ' onto it with line feeds.
                    field_val = CStr(IIf(IsDBNull(myReader.GetString(1)), "", myReader.GetString(1)))
                    sw.Write("#1 " & field_val & vbCrLf)
                Loop
                myReader.Close()
            Next

            sw.Write(vbCrLf)

            'ISI TABEL

            Dim i0 As Integer
            Dim i As Integer

            Dim strisitabel As String
            Dim inirec As Boolean
            strtabel = ""
            ' Second pass over the same tables dumps their rows as #4 lines.
            For Each drtabel As DataRow In dttabel.Rows
                strtabel = CStr(drtabel.Item(0))
                ' inirec makes #2 and #3 appear once per table, just before that table's first
                ' row.
                inirec = True
                'Build the SELECT SQL statement

                Sql = "SELECT * FROM `" & strtabel.Trim & "`"

                ' Create an instance of MySqlCommand
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)

                'Create an instance of MySQLDataReader that retrieves each row 
                myReader = myCommand.ExecuteReader()
                ' i0 = 0 marks that the column header has not been built yet. It is set to
                ' FieldCount on the first row, so a table with no rows produces no header and no
                ' lines.
                i0 = 0
                Do While myReader.Read
                    If i0 = 0 Then
                        i0 = myReader.FieldCount
                        strisitabel = ""
                        For i = 0 To i0 - 1
                            If strisitabel.Trim = "" Then
                                strisitabel = "`" & myReader.GetName(i) & "`"
                            Else
                                strisitabel = strisitabel & ",`" & myReader.GetName(i) & "`"
                            End If

                        Next
                    End If

                    field_val = ""

                    ' Values are joined with | rather than commas. Quoted strings can contain
                    ' commas, and JoinFields later turns only the unquoted separators into commas.
                    For i = 0 To i0 - 1
                        stringfromdb = ""
                        Try
                            ' The branch is chosen by the .NET type name the reader reports for
                            ' the column, not by the MySQL column type.
                            strtanggal = myReader.GetFieldType(i).Name
                            If strtanggal = "String" Then
                                ' A DBNull string becomes the bare word null. Any other string is
                                ' quoted and escaped by QuoteText.
                                stringfromdb = CStr(IIf(IsDBNull(myReader(i)), "null", myReader(i)))
                                If stringfromdb.Trim = "null" Then
                                Else
                                    stringfromdb = QuoteText(stringfromdb)
                                End If
                            ElseIf strtanggal = "TimeSpan" Then
                                ' TimeSpan columns are written quoted in their ToString form, with
                                ' null for DBNull.
                                stringfromdb = CStr(IIf(IsDBNull(myReader(i)), "null", "'" & myReader(i).ToString & "'"))
                            ElseIf strtanggal = "DateTime" Then
                                ' Assigning DBNull or any value the picker rejects throws, which
                                ' the catch below turns into null. The parts are written without
                                ' zero padding, so month 3 is written as 3 and not 03.
                                DateTimePicker1.Value = myReader(i)
                                stringfromdb = "'" & DateTimePicker1.Value.Year & "-" & DateTimePicker1.Value.Month & "-" & DateTimePicker1.Value.Day & " " & DateTimePicker1.Value.Hour & ":" & DateTimePicker1.Value.Minute & ":" & DateTimePicker1.Value.Second & "'"
                            Else
                                ' Numbers and other types are written unquoted through CStr, with
                                ' null for DBNull.
                                stringfromdb = CStr(IIf(IsDBNull(myReader(i)), "null", myReader(i)))
                            End If
                        Catch ex As Exception
                            ' Any conversion error writes null for this one value, so a single bad
                            ' cell does not abort the whole backup.
                            stringfromdb = "null"
                        End Try

                        If field_val = "" Then
                            field_val = stringfromdb
                        Else
                            field_val = field_val + "|" + stringfromdb
                        End If

                    Next

                    ' strisitabel is empty only when no row was read, so empty tables leave
                    ' nothing in the file.
                    If strisitabel.Trim <> "" Then
                        If inirec Then
                            sw.Write("#2 " & strtabel & vbCrLf)
                            sw.Write("#3 " & strisitabel & vbCrLf)
                            inirec = False
                        End If

                        sw.Write("#4 " & field_val & vbCrLf)

                    End If
                    Application.DoEvents()
                Loop

                myReader.Close()
                ' The blank line only makes the file easier to read. PUpdate drops blank lines
                ' when it loads the file.
                sw.Write(vbCrLf)
                Application.DoEvents()
            Next

            sw.Write(vbCrLf)
            'procedure

            For Each drsp As DataRow In dtsp.Rows
                ' Procedures are written after the data.
                strsp = CStr(drsp.Item(0))
                Sql = "SHOW CREATE PROCEDURE `" & strsp & "`"

                myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                myReader = myCommand.ExecuteReader()
                Do While myReader.Read
                    ' SHOW CREATE PROCEDURE returns the name in column 0, sql_mode in column 1 and
                    ' the statement in column 2. Like table DDL, the body spans several lines that
                    ' PUpdate rejoins.
                    field_val = CStr(IIf(IsDBNull(myReader.GetString(2)), "", myReader.GetString(2)))
                    sw.Write("#5 " & field_val & vbCrLf)
                Loop
                myReader.Close()
                Application.DoEvents()
            Next

            sw.Write(vbCrLf)

            'trigger
            Sql = "SHOW TRIGGERS"

            ' Triggers are written last. On restore they are created only after all #4 rows are
            ' inserted, so loading the data does not fire them.
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
            myReader = myCommand.ExecuteReader()
            Do While myReader.Read
                ' Despite the variable names, strbefaf holds the trigger name and strvalues holds
                ' the timing. A trigger t1 with timing BEFORE, event INSERT on table x becomes
                ' CREATE TRIGGER t1 BEFORE INSERT ON x FOR EACH ROW followed by its body.
                strbefaf = CStr(IIf(IsDBNull(myReader.Item("trigger")), "", myReader.Item("trigger")))
                strtrg = CStr(IIf(IsDBNull(myReader.Item("event")), "", myReader.Item("event")))
                strtable = CStr(IIf(IsDBNull(myReader.Item("table")), "", myReader.Item("table")))
                strstatement = CStr(IIf(IsDBNull(myReader.Item("statement")), "", myReader.Item("statement")))
                strvalues = CStr(IIf(IsDBNull(myReader.Item("timing")), "", myReader.Item("timing")))
                strsql = "CREATE TRIGGER " & strbefaf & " " & strvalues & " " & strtrg & " ON " & strtable & " FOR EACH ROW " & strstatement
                ' Trigger rows that report no table are skipped.
                If strtable.Trim <> "" Then
                    sw.Write("#6 " & strsql & vbCrLf)
                End If

                Application.DoEvents()
            Loop
            myReader.Close()
            Application.DoEvents()
            sw.Write(vbCrLf)
            Connection.Close()

            ' This inner Try has an empty catch. Any failure while reading the mysql schema is
            ' ignored, and the backup still closes, encrypts and moves whatever was written so
            ' far.
            Try

                Connection = NorneMex1.F_con(Strsvr, strusr, strpass, "mysql")
                Connection.Open()

                'tables priv
                Sql = "select * from `tables_priv` WHERE `Db`='nornemex'"
                ' Only tables_priv rows for the Db nornemex are kept. Each is written as a
                ' complete INSERT under the ## tag with comma separators, because PUpdate runs ##
                ' lines as they stand and never passes them through JoinFields.
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                myReader = myCommand.ExecuteReader()
                ' OffullN plays the same role as i0 above: zero until the first row fixes the
                ' column count.
                OffullN = 0

                strisitabel = ""
                Dim strdatafld1 As String
                Do While myReader.Read
                    If OffullN = 0 Then
                        OffullN = myReader.FieldCount
                        For i = 0 To OffullN - 1
                            If strisitabel.Trim = "" Then
                                strisitabel = "`" & myReader.GetName(i) & "`"
                            Else
                                strisitabel = strisitabel & ",`" & myReader.GetName(i) & "`"
                            End If
                        Next i
                    End If
                    strdatafld = ""
                    For i = 0 To OffullN - 1
                        strdatafld1 = ""
                        Try
                            strtanggal = myReader.GetFieldType(i).Name
                            If strtanggal = "String" Then
                                strdatafld1 = If(IsDBNull(myReader(i)), "null", QuoteText(CStr(myReader(i))))
                            ElseIf strtanggal = "DateTime" OrElse strtanggal = "TimeStamp" Then
                                DateTimePicker1.Value = myReader(i)
                                strdatafld1 = "'" & DateTimePicker1.Value.Year & "-" & DateTimePicker1.Value.Month & "-" & DateTimePicker1.Value.Day & " " & DateTimePicker1.Value.Hour & ":" & DateTimePicker1.Value.Minute & ":" & DateTimePicker1.Value.Second & "'"
                            Else
                                strdatafld1 = CStr(IIf(IsDBNull(myReader(i)), "null", myReader(i)))
                            End If
                        Catch ex As Exception
                            strdatafld1 = "null"

                        End Try

                        If strdatafld = "" Then
                            strdatafld = strdatafld1
                        Else
                            strdatafld = strdatafld & "," & strdatafld1
                        End If
                    Next i
                    If strisitabel.Trim <> "" Then
                        strSql = "INSERT INTO `tables_priv` (" & strisitabel & ") VALUES(" & strdatafld & ")"
                        sw.Write("## " & strSql & vbCrLf)
                    End If


                    Application.DoEvents()
                Loop
                myReader.Close()

                ' Rows of mysql.user are exported the same way, except for the exclusions below.
                Sql = "select * from `user`"
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                myReader = myCommand.ExecuteReader()
                Dim GetRoot As Boolean = False

                OffullN = 0

                strisitabel = ""

                Do While myReader.Read
                    If OffullN = 0 Then
                        OffullN = myReader.FieldCount
                        For i = 0 To OffullN - 1
                            ' The same three columns are left out here and again in the value
                            ' loop, so the column list and the VALUES list keep equal counts.
                            If myReader.GetName(i).ToString.Trim <> "ssl_cipher" And myReader.GetName(i).ToString.Trim <> "x509_issuer" And myReader.GetName(i).ToString.Trim <> "x509_subject" Then
                                If strisitabel.Trim = "" Then
                                    strisitabel = "`" & myReader.GetName(i).ToString.Trim & "`"
                                Else
                                    strisitabel = strisitabel & ",`" & myReader.GetName(i).ToString.Trim & "`"
                                End If
                            End If
                        Next i
                    End If
                    strdatafld = ""

                    GetRoot = False

                    For i = 0 To OffullN - 1
                        strdatafld1 = ""
                        If myReader.GetName(i).ToString.Trim <> "ssl_cipher" And myReader.GetName(i).ToString.Trim <> "x509_issuer" And myReader.GetName(i).ToString.Trim <> "x509_subject" Then
                            Try
                                Select Case myReader.GetFieldType(i).Name.ToString.ToLower.Trim
                                    Case "string"
                                        strdatafld1 = If(IsDBNull(myReader(i)), "null", QuoteText(CStr(myReader(i))))
                                    Case Else
                                        strdatafld1 = CStr(IIf(IsDBNull(myReader(i)), "null", myReader(i)))
                                End Select
                                ' Index 1 is the second column of mysql.user, the User column.
                                ' When it reads root, Exit For stops building the row and GetRoot
                                ' keeps it from being written, so a restore never inserts a root
                                ' row.
                                If i = 1 Then
                                    If strdatafld1.Trim.ToLower = "root" Then
                                        GetRoot = True
                                        Exit For
                                    End If
                                End If
                            Catch ex As Exception
                                strdatafld1 = "null"
                            End Try

                            If strdatafld = "" Then
                                strdatafld = strdatafld1
                            Else
                                strdatafld = strdatafld & "," & strdatafld1
                            End If
                        End If
                    Next i
                    ' An INSERT is written only when a column header exists and the row is not the
                    ' root account.
                    If strisitabel.Trim <> "" And Not GetRoot Then
                        strSql = "INSERT INTO `user` (" & strisitabel & ") VALUES(" & strdatafld & ")"
                        sw.Write("## " & strSql & vbCrLf)
                    End If

                    Application.DoEvents()
                Loop
                myReader.Close()
            Catch ex As Exception

            End Try
            Connection.Close()


            ' The writer must be closed before encrypting, so all buffered text reaches the file
            ' that Encrypfile reads.
            sw.Close()

            Dim strgbrall1, strgbrall2 As String
            strgbrall1 = System.Environment.CurrentDirectory.ToString & "\Backup_" & strgbra.Trim & Microsoft.VisualBasic.Right("0" & Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Now.Month, 2) & Now.Year & ".encrypt"

            ' On success Encrypfile deletes the .txt, leaving only the .encrypt in the current
            ' directory.
            Encrypfile(strgbrall, strgbrall1)
            strgbrall = TBoxLokasi.Text & "Backup_" & strgbra.Trim & Microsoft.VisualBasic.Right("0" & Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Now.Month, 2) & Now.Year & ".encrypt"
            strgbrall2 = System.Environment.CurrentDirectory.ToString & "\Backup_" & strgbra.Trim & Microsoft.VisualBasic.Right("0" & Now.Day, 2) & Microsoft.VisualBasic.Right("0" & Now.Month, 2) & Now.Year & ".encrypt"
            ' The full paths are compared ignoring case. When the chosen folder is the current
            ' directory, source and destination are the same file. Without this check, the Delete
            ' below would remove the new backup before Copy could read it.
            If String.Compare(Path.GetFullPath(strgbrall), Path.GetFullPath(strgbrall2), True) <> 0 Then
                If System.IO.File.Exists(strgbrall) Then
                    System.IO.File.Delete(strgbrall)
                End If
                ' Copy overwrites, and the working copy is deleted afterwards, so the .encrypt
                ' ends up only in the chosen folder.
                System.IO.File.Copy(strgbrall2, strgbrall, True)

                If System.IO.File.Exists(strgbrall2) Then
                    System.IO.File.Delete(strgbrall2)
                End If
            End If
            MessageBox.Show("Backup Berhasil " & strgbrall)

        Catch myerror As Exception
            If sw IsNot Nothing Then sw.Close()
            Connection.Close()
            MessageBox.Show("Error Code : " + myerror.Message)
        End Try

        BtnOk.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Restores a decrypted backup in three phases. First it loads the file into one entry per tag.
    ''' Then it replays #1 to #6 into the nornemex database in file order. Last it runs the ##
    ''' statements against the mysql schema. Each failed statement adds one to intgagal instead of
    ''' stopping the restore.
    ''' </summary>
    Sub PUpdate(ByVal strflname As String)
        Dim strflname1 As String
        Dim dttextfile As New DataTable
        Dim dtcolumn As DataColumn
        dtcolumn = New DataColumn
        dtcolumn.Caption = "isi"
        dttextfile.Columns.Add(dtcolumn)
        Dim Connection As New MySql.Data.MySqlClient.MySqlConnection
        Dim NorneMex1 As New NorneMex

        Dim newCommand As MySql.Data.MySqlClient.MySqlCommand

        Dim sr As System.IO.StreamReader = Nothing
        Dim bline As String
        Dim intgagal As Integer = 0

        Try
            ' Each line that starts with # begins a new entry. Any other non-blank line is
            ' appended to the last entry with a line feed, which rebuilds multi-line CREATE
            ' statements. If the first non-blank line has no #, Rows(-1) throws and the catch
            ' below runs.
            sr = New System.IO.StreamReader(strflname)
            Do While sr.Peek <> -1
                bline = sr.ReadLine()
                If Microsoft.VisualBasic.Left(bline, 1) = "#" Then
                    Dim drow As DataRow = dttextfile.NewRow
                    drow.Item(0) = bline
                    dttextfile.Rows.Add(drow)
                ElseIf bline.Trim <> "" Then
                    With dttextfile.Rows(dttextfile.Rows.Count - 1)
                        .Item(0) = .Item(0) & vbLf & bline
                    End With
                End If

            Loop
            sr.Dispose()
        Catch ex As Exception
            If sr IsNot Nothing Then sr.Dispose()
            ' On a read failure the decrypted text is deleted so no plaintext backup stays on
            ' disk.
            If System.IO.File.Exists(strflname) Then System.IO.File.Delete(strflname)
            MessageBox.Show("Error Code : " + ex.Message)
            Exit Sub
        End Try

        Connection = NorneMex1.F_con(TBoxServer.Text, TboxUserid.Text.ToLower, TBoxPass.Text, "mysql")

        Try
            Connection.Open()
            ' Errors here are swallowed, for example when nornemex already exists, so a restore
            ' over an existing database continues.
            newCommand = New MySql.Data.MySqlClient.MySqlCommand("CREATE DATABASE `nornemex`  CHARACTER SET 'latin1' COLLATE 'latin1_swedish_ci'", Connection)
            newCommand.ExecuteNonQuery()

        Catch myerror As Exception
        End Try
        Connection.Close()

        ' The same connection object is pointed at nornemex. Allow User Variables lets @name
        ' variables inside procedure and trigger bodies pass to the server instead of being
        ' treated as command parameters.
        Connection.ConnectionString = "server=" & TBoxServer.Text & ";user id=" & TboxUserid.Text.ToLower & ";pwd=" & TBoxPass.Text & ";database=nornemex;Allow User Variables=true"
        Try
            Connection.Open()

            Dim stringsql, strtable, strvalues As String
            strtable = ""
            strvalues = ""
            stringsql = ""
            ' Entries run in file order: tables, then each table's rows, then procedures, then
            ' triggers.
            For i As Integer = 0 To dttextfile.Rows.Count - 1 Step 1
                strflname1 = CStr(dttextfile.Rows(i).Item(0))
                If Microsoft.VisualBasic.Left(strflname1, 1) = "#" Then
                    ' The second character selects the tag. For ## entries it is #, which matches
                    ' no branch, so those wait for the second pass below.
                    Dim strpar As String = Mid(strflname1, 2, 1)
                    If strpar = "1" Then
                        ' Right with Length - 3 strips the three-character prefix, for example #1
                        ' and its space.
                        strflname1 = Microsoft.VisualBasic.Right(strflname1, strflname1.Length - 3)
                        Try
                            newCommand = New MySql.Data.MySqlClient.MySqlCommand(strflname1, Connection)
                            newCommand.ExecuteNonQuery()
                        Catch ex As Exception
                            intgagal += 1
                        End Try
                    ElseIf strpar = "2" Then
                        ' #2 starts a new table and clears the column and value state, so each #4
                        ' uses the most recent #2 and #3.
                        strtable = Microsoft.VisualBasic.Right(strflname1, strflname1.Length - 3).Trim
                        strvalues = ""
                        stringsql = ""
                    ElseIf strpar = "3" Then
                        strvalues = Microsoft.VisualBasic.Right(strflname1, strflname1.Length - 3).Trim
                    ElseIf strpar = "4" Then
                        ' For example, #4 1|'a|b'|null under table t with columns `id`,`s`,`n`
                        ' becomes INSERT INTO `t`(`id`,`s`,`n`) VALUES(1,'a|b',null). The pipe
                        ' inside the quotes survives.
                        stringsql = Microsoft.VisualBasic.Right(strflname1, strflname1.Length - 3)
                        strflname1 = ""
                        stringsql = JoinFields(stringsql)
                        strflname1 = "INSERT INTO `" & strtable & "`(" & strvalues & ") VALUES(" & stringsql & ")"

                        If strflname1.Trim <> "" Then

                            Try
                                newCommand = New MySql.Data.MySqlClient.MySqlCommand(strflname1, Connection)
                                newCommand.ExecuteNonQuery()
                            Catch ex As Exception
                                intgagal += 1
                            End Try
                        End If
                    ElseIf strpar = "5" Then
                        strflname1 = Microsoft.VisualBasic.Right(strflname1, strflname1.Length - 3)

                        If strflname1.Trim <> "" Then
                            Try
                                newCommand = New MySql.Data.MySqlClient.MySqlCommand(strflname1, Connection)
                                newCommand.ExecuteNonQuery()
                            Catch ex As Exception
                                intgagal += 1
                            End Try
                        End If
                    ElseIf strpar = "6" Then
                        strflname1 = Microsoft.VisualBasic.Right(strflname1, strflname1.Length - 3)

                        If strflname1.Trim <> "" Then
                            Try
                                newCommand = New MySql.Data.MySqlClient.MySqlCommand(strflname1, Connection)
                                newCommand.ExecuteNonQuery()
                            Catch ex As Exception
                                intgagal += 1
                            End Try
                        End If
                    End If
                Else
                    strtable = ""
                    strvalues = ""
                    stringsql = ""
                End If
                Application.DoEvents()
            Next i
        Catch myerror As Exception
            ' A failure outside the per-statement Trys, such as failing to open the connection,
            ' counts once and ends this phase. The ## phase still runs.
            intgagal += 1
            MessageBox.Show("Error Code : " + myerror.Message)
        End Try
        Connection.Close()

        ' The ## statements run last, against the mysql schema. They target the privilege tables
        ' by name.
        Connection = NorneMex1.F_con(TBoxServer.Text, TboxUserid.Text.ToLower, TBoxPass.Text, "mysql")
        Try
            Connection.Open()

            For i As Integer = 0 To dttextfile.Rows.Count - 1 Step 1
                strflname1 = CStr(dttextfile.Rows(i).Item(0))
                ' Only entries starting with ## are used here; the #1 to #6 entries were already
                ' handled above.
                If Microsoft.VisualBasic.Left(strflname1, 2) = "##" Then
                    strflname1 = Microsoft.VisualBasic.Right(strflname1, strflname1.Length - 3)
                    If strflname1.Trim <> "" Then
                        Try
                            newCommand = New MySql.Data.MySqlClient.MySqlCommand(strflname1, Connection)
                            newCommand.ExecuteNonQuery()
                        Catch ex As Exception
                            intgagal += 1
                        End Try
                        Application.DoEvents()
                    End If
                End If


            Next
        Catch myerror As Exception
            intgagal += 1
            MessageBox.Show("Error Code : " + myerror.Message)
        End Try
        Connection.Close()

        ' The decrypted text is deleted whatever the outcome, so only the encrypted backup
        ' remains.
        If System.IO.File.Exists(strflname) Then
            System.IO.File.Delete(strflname)
        End If

        ' A nonzero count reports how many statements failed. Zero reports full success.
        If intgagal > 0 Then
            MessageBox.Show("Restore selesai dengan " & intgagal & " kesalahan")
        Else
            MessageBox.Show("Restore Berhasil ")
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Encrypts strffrom into strfto with the key and IV that BtnUpdate_Click also derives.
    ''' EncryptOrDecryptFile deletes strffrom when this succeeds.
    ''' </summary>
    Sub Encrypfile(ByVal strffrom As String, ByVal strfto As String)
        Dim myByteKey As Byte()
        Dim myByteIV As Byte()
        myByteKey = CreateKey("YOUR_BACKUP_PASSWORD")
        myByteIV = CreateIV("YOUR_BACKUP_PASSWORD")
        EncryptOrDecryptFile(strffrom, strfto, myByteKey, myByteIV, CryptoAction.ActionEncrypt)
    End Sub
    ''' <summary>
    ''' EscapeString backslash-escapes quotes and backslashes. CR and LF are then replaced by the
    ''' two-character escapes \r and \n, which MySQL reads back as line breaks inside a quoted
    ''' literal. This keeps every value on one physical line. PUpdate would otherwise drop blank
    ''' lines in a value, or start a new entry at a value line beginning with #.
    ''' </summary>
    Private Shared Function QuoteText(ByVal value As String) As String
        Return "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(value).Replace(vbCr, "\r").Replace(vbLf, "\n") & "'"
    End Function
    ''' <summary>
    ''' Turns the | separators of a #4 line into commas while leaving any | inside quoted strings
    ''' alone. Inside quotes a backslash copies itself and the next character unchanged, so an
    ''' escaped quote does not toggle the quote state. For example, 'it\'s|x'|5|null becomes
    ''' 'it\'s|x',5,null.
    ''' </summary>
    Private Shared Function JoinFields(ByVal value As String) As String
        Dim sb As New System.Text.StringBuilder(value.Length)
        Dim inQuote As Boolean = False
        Dim i As Integer = 0
        Do While i < value.Length
            Dim c As Char = value.Chars(i)
            ' The i + 1 bound keeps a trailing backslash from reading past the end; it then falls
            ' through and is copied alone.
            If inQuote AndAlso c = "\"c AndAlso i + 1 < value.Length Then
                sb.Append(c).Append(value.Chars(i + 1))
                i += 2
                Continue Do
            End If
            ' Every unescaped single quote flips inQuote. Two quotes in a row flip it twice and
            ' leave the state as it was.
            If c = "'"c Then
                inQuote = Not inQuote
            ElseIf c = "|"c AndAlso Not inQuote Then
                c = ","c
            End If
            sb.Append(c)
            i += 1
        Loop
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Converts each character with Asc, hashes the bytes with SHA-512, and keeps the first 32
    ''' bytes as a 256-bit key. The same string always yields the same key, so encryption and
    ''' decryption must be given identical text.
    ''' </summary>
    Private Function CreateKey(ByVal strPassword As String) As Byte()
        'Convert Password string to an array of characters
        Dim chrData() As Char = strPassword.ToCharArray
        'Create a byte array to hold each char'
        Dim inputByteArray((chrData.GetUpperBound(0))) As Byte
        Dim intCounter As Integer
        For intCounter = 0 To chrData.GetUpperBound(0) Step 1
            'Put the ASCII code of the char into the array
            inputByteArray(intCounter) = Asc(chrData(intCounter))
        Next
        'At this stage the inputByteArray array of bytes contains the user's Password. Now we have to create a Hash based on this Password. The Hash will be used as the Key
        'SHA512 returns 64 bytes. The Key only needs to be 32 bytes. So we copy the first 32 bytes of the Hash to a new array called Key Bytes. The Key Bytes array is 32 bytes long.
        Dim SHA512 As New System.Security.Cryptography.SHA512Managed
        '' Now generate an SHA512 hash for the Password. 
        Dim HashOf32BytePassword() As Byte = SHA512.ComputeHash(inputByteArray)
        ''The hash is generated. Now I create an array of 32 bytes (256 bits).
        Dim keyByteArray(31) As Byte
        ''The first 32 bytes of the hash are copied to the keyByteArray array. These first 32 bytes will be used as the Key.
        For indexHash As Integer = 0 To 31
            keyByteArray(indexHash) = HashOf32BytePassword(indexHash)
        Next
        ''Now just return the key byte array.
        Return keyByteArray
    End Function

    ''' <summary>
    ''' Uses the same hash input as CreateKey but takes bytes 32 to 47, so the IV never overlaps the
    ''' key. Its 16 bytes match the 128-bit block size RijndaelManaged uses by default.
    ''' </summary>
    Private Function CreateIV(ByVal strPassword As String) As Byte()
        'Convert Password string to an array of characters
        Dim chrData() As Char = strPassword.ToCharArray
        ''Create a byte array to hold each char'
        Dim inputByteArray((chrData.GetUpperBound(0))) As Byte
        Dim intCounter As Integer
        For intCounter = 0 To chrData.GetUpperBound(0) Step 1
            ''Put the ASCII code of the char into the array
            inputByteArray(intCounter) = Asc(chrData(intCounter))
        Next
        ''At this stage the inputByteArray array of bytes contains the user's Password. Now we have to create a Hash based on this Password. The Hash will be used as the IV.
        'SHA512 returns 64 bytes. The IV only needs to be 16 bytes (128 bits). So we copy the SECOND 16 bytes of the Hash to a new array called IV Bytes. The IV Bytes array is 16 bytes long.
        Dim SHA512 As New System.Security.Cryptography.SHA512Managed
        ''Now generate an SHA512 hash for the Password. 
        Dim HashOf64BytePassword() As Byte = SHA512.ComputeHash(inputByteArray)
        'The hash is generated. Now we create an array of 16 bytes (128 bits).
        Dim IVByteArray(15) As Byte
        'Notice that in the ForNextLoop, the index (indexHashOf64BytePassword) starts at 32. So we copy the SECOND 16 bytes (bytes 32 to 47). For the Key, the bytes at positions (index = 0 to 31) were copied. Now for the 'IV, the bytes at positions (index = 32 to 47) are copied.
        For indexHashOf64BytePassword As Integer = 32 To 47 Step 1
            IVByteArray((indexHashOf64BytePassword - 32)) = HashOf64BytePassword(indexHashOf64BytePassword)
        Next
        'Now just return the IV byte array.
        Return IVByteArray
    End Function

    ''' <summary>
    ''' Streams the input file through a CryptoStream in 4096-byte chunks into the output file. On a
    ''' successful encrypt the plaintext input is deleted. On a failure the catch closes both
    ''' streams, deletes the output and reports the problem.
    ''' </summary>
    Private Sub EncryptOrDecryptFile(ByVal strInputFile As String, ByVal strOutputFile As String, ByVal bytKey() As Byte, ByVal bytIV() As Byte, ByVal Direction As CryptoAction)
        Try
            fsInput = New FileStream(strInputFile, FileMode.Open, FileAccess.Read)
            ' OpenOrCreate followed by SetLength(0) empties an existing output file, so no bytes
            ' from a longer older file remain after the new data.
            fsOutput = New FileStream(strOutputFile, FileMode.OpenOrCreate, FileAccess.Write)
            fsOutput.SetLength(0)

            Dim bytBuffer(4096) As Byte
            Dim objCryptoStream As CryptoStream
            Dim objRijndaelManaged As RijndaelManaged
            Dim intBytesInCurrentBlock As Integer
            Dim lngBytesProcessed As Long = 0
            Dim lngFileLength As Long = fsInput.Length
            objRijndaelManaged = New RijndaelManaged

            '/////////////////////////////////////////////////////////////////////////////////////////////////
            '// Create the CryptoStream for the requested direction
            '/////////////////////////////////////////////////////////////////////////////////////////////////
            objCryptoStream = New CryptoStream(fsOutput, objRijndaelManaged.CreateEncryptor(bytKey, bytIV), CryptoStreamMode.Write)
            ' Direction chooses the transform. Both variants write into fsOutput, so decryption is
            ' also done on the write side.
            Select Case Direction
                Case CryptoAction.ActionEncrypt
                    objCryptoStream = New CryptoStream(fsOutput, objRijndaelManaged.CreateEncryptor(bytKey, bytIV), CryptoStreamMode.Write)
                Case CryptoAction.ActionDecrypt
                    objCryptoStream = New CryptoStream(fsOutput, objRijndaelManaged.CreateDecryptor(bytKey, bytIV), CryptoStreamMode.Write)
            End Select
            '/////////////////////////////////////////////////////////////////////////////////////////////////
            '// This loop is used to read the input file and write it to the output file through the CryptoStream.
            '/////////////////////////////////////////////////////////////////////////////////////////////////
            Do Until lngBytesProcessed >= lngFileLength
                ' Read can return fewer than 4096 bytes. Only the count actually read is written,
                ' and the loop ends once the running total reaches the input length.
                intBytesInCurrentBlock = fsInput.Read(bytBuffer, 0, 4096)
                objCryptoStream.Write(bytBuffer, 0, intBytesInCurrentBlock)
                lngBytesProcessed = lngBytesProcessed + CLng(intBytesInCurrentBlock)
            Loop

            '/////////////////////////////////////////////////////////////////////////////////////////////////
            '// Close the streams.
            '/////////////////////////////////////////////////////////////////////////////////////////////////
            objCryptoStream.Close()
            ' Closing the crypto stream writes or checks the final padded block. With a wrong key,
            ' decryption usually throws at that point and lands in the general catch below.
            fsInput.Close()
            fsOutput.Close()

            '//////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
            '// The file has been successfully written to disk.
            '// After successful encryption the original unencrypted file is deleted.
            '///////////////////////////////////////////////////////////////////////////////////////////////////////////////////////

            If Direction = CryptoAction.ActionEncrypt Then
                ' After encryption only the .encrypt file should remain, so the plaintext source
                ' is removed.
                Dim objFileInfo As New IO.FileInfo(strInputFile)
                objFileInfo.Delete()
            End If
            If Direction = CryptoAction.ActionDecrypt Then
            End If
            Dim strLine As String
            strLine = vbCrLf
        Catch ex As Exception When Err.Number = 53
            MsgBox("Folder atau file tidak ketemu", MsgBoxStyle.Exclamation, "Salah Folder atau Nama File")
        Catch ex As Exception
            ' For a failed decrypt, the partial output is deleted and a wrong-password message is
            ' shown, which BtnUpdate_Click relies on through its File.Exists check. For a failed
            ' encrypt, the output file is deleted instead.
            fsInput.Close()
            fsOutput.Close()
            If Direction = CryptoAction.ActionDecrypt Then
                If File.Exists(strOutputFile) Then File.Delete(strOutputFile)
                MsgBox("Password tidak cocokpassword.", MsgBoxStyle.Exclamation, "Salah Password")
            Else
                Dim objFileInfo As New IO.FileInfo(strOutputFile)
                objFileInfo.Delete()
                MsgBox("File gagal di Encryp", MsgBoxStyle.Exclamation, "File Terkunci")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the folder for the plain SQL exports of the second backup tab.
    ''' </summary>
    Private Sub Btnbrowse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnbrowse2.Click
        If FBrwD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TBoxLokasi2.Text = FBrwD.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Dispatches to one of four export or cleanup actions. Deleting triggers (RBtnB4) writes no
    ''' file, so the folder checks are skipped for it.
    ''' </summary>
    Private Sub BtnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackup.Click
        If TBoxLokasi2.Text = "" And Not RBtnB4.Checked Then
            ErrProv.SetError(TBoxLokasi2, "Lokasi backup tidak boleh kosong")
            TBoxLokasi2.Focus()
            Exit Sub
        ElseIf Not Directory.Exists(TBoxLokasi2.Text) And Not RBtnB4.Checked Then
            ErrProv.SetError(TBoxLokasi2, "Lokasi backup tidak ketemu")
            TBoxLokasi2.Focus()
            Exit Sub
        End If

        ' Each option is tested on its own, and every checked one runs; as radio buttons in one
        ' group, only one is normally checked.
        If RBtnB1.Checked = True Then
            PTransferTable()
        End If

        If RBtnB2.Checked = True Then
            PTransferTriggers()
        End If

        If RBtnB3.Checked = True Then
            PTransferData()
        End If
        If RBtnB4.Checked = True Then
            PTransferTriggersDel()
        End If

    End Sub
    ''' <summary>
    ''' Writes an unencrypted SQL script with no tags. It drops and recreates the selected database,
    ''' then creates its tables and procedures. Each statement ends in ; so the file can be run as a
    ''' plain script.
    ''' </summary>
    Sub PTransferTable()
        Me.Cursor = Cursors.WaitCursor
        If Microsoft.VisualBasic.Right(TBoxLokasi2.Text.Trim, 1) <> "\" Then TBoxLokasi2.Text = TBoxLokasi2.Text & "\"

        BtnBackup.Enabled = False

        Dim Connection As MySql.Data.MySqlClient.MySqlConnection
        Dim NorneMex1 As New NorneMex
        Dim strf0 As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\NorneMex\"


        Dim strgbrall As String = ""
        ' The name is the folder, the database name and _table.sql, for example
        ' StrdbMain_table.sql in the chosen folder.
        If RBtnUD1.Checked = True Then
            strgbrall = TBoxLokasi2.Text & StrdbMain & "_table.sql"
        End If

        If RBtnUD2.Checked = True Then
            strgbrall = TBoxLokasi2.Text & StrdbPersonalia & "_table.sql"
        End If

        If Not System.IO.File.Exists(strgbrall) Then
            Try
                System.IO.File.Delete(strgbrall)
            Catch myerror As Exception
                MessageBox.Show("Error Code : " + myerror.Message)
            End Try
        End If

        Dim strsp As String
        Dim blnGagal As Boolean = False

        'connection
        Connection = New MySql.Data.MySqlClient.MySqlConnection

        Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
        Dim myReader As MySql.Data.MySqlClient.MySqlDataReader


        Dim sw As System.IO.StreamWriter
        Dim DateTimePicker1 As DateTimePicker


        If RBtnUD1.Checked = True Then
            Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        End If

        If RBtnUD2.Checked = True Then
            Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        End If

        sw = New System.IO.StreamWriter(strgbrall)

        Try
            Connection.Open()
            DateTimePicker1 = New DateTimePicker

            Dim I As Integer = 0

            Dim Sql As String
            Dim field_val As String = ""
            Dim strtabel As String = ""

            If RBtnUD1.Checked = True Then
                ' Running the script drops the whole database first, so everything in it is
                ' replaced by what follows.
                sw.Write("DROP DATABASE IF EXISTS `" & StrdbMain.Trim & "`;" & vbCrLf & " commit;" & vbCrLf)
                sw.Write("CREATE DATABASE `" & StrdbMain.Trim & "`;" & vbCrLf)
                sw.Write(vbCrLf)
                sw.Write("USE `" & StrdbMain.Trim & "`;" & vbCrLf)
            End If
            If RBtnUD2.Checked = True Then
                sw.Write("DROP DATABASE IF EXISTS `" & StrdbPersonalia.Trim & "`;" & vbCrLf & " commit;" & vbCrLf)
                sw.Write("CREATE DATABASE `" & StrdbPersonalia.Trim & "`;" & vbCrLf)
                sw.Write(vbCrLf)
                sw.Write("USE `" & StrdbPersonalia.Trim & "`;" & vbCrLf)
            End If
            sw.Write(vbCrLf)
            If RBtnUD1.Checked = True Then
                For Each drtabel As DataRow In dttabel.Rows
                    strtabel = CStr(drtabel.Item(0))
                    Sql = "SHOW CREATE TABLE `" & strtabel.Trim & "`"

                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                    myReader = myCommand.ExecuteReader()
                    Do While myReader.Read
                        field_val = CStr(IIf(IsDBNull(myReader.GetString(1)), "", myReader.GetString(1)))
                        sw.Write(field_val & ";" & vbCrLf)
                        sw.Write(vbCrLf)
                    Loop
                    myReader.Close()
                Next
            End If

            If RBtnUD2.Checked = True Then
                Dim mulai As Boolean
                ' For the personalia database a commit line follows each table that actually
                ' returned a CREATE statement, as tracked by mulai.
                For Each drtabel As DataRow In dttabel1.Rows
                    strtabel = CStr(drtabel.Item(0))
                    mulai = False
                    Sql = "SHOW CREATE TABLE `" & strtabel.Trim & "`"

                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                    myReader = myCommand.ExecuteReader()
                    Do While myReader.Read
                        mulai = True
                        field_val = CStr(IIf(IsDBNull(myReader.GetString(1)), "", myReader.GetString(1)))
                        sw.Write(field_val & ";" & vbCrLf)
                        sw.Write(vbCrLf)
                    Loop
                    myReader.Close()
                    If mulai = True Then
                        sw.Write("commit;" & vbCrLf)
                        sw.Write(vbCrLf)
                    End If
                    Application.DoEvents()
                Next
            End If

            sw.Write(vbCrLf)

            If RBtnUD1.Checked = True Then
                For Each drsp As DataRow In dtsp.Rows
                    strsp = CStr(drsp.Item(0))
                    Sql = "SHOW CREATE PROCEDURE `" & strsp & "`"

                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                    myReader = myCommand.ExecuteReader()
                    Do While myReader.Read
                        ' Column 2 is again the CREATE PROCEDURE text. A ; is appended after the
                        ' whole body.
                        field_val = CStr(IIf(IsDBNull(myReader.GetString(2)), "", myReader.GetString(2)))
                        sw.Write(field_val & ";" & vbCrLf)
                        sw.Write(vbCrLf)
                        Application.DoEvents()
                    Loop
                    myReader.Close()
                Next
            End If

            If RBtnUD2.Checked = True Then
                For Each drsp As DataRow In dtsp1.Rows
                    strsp = CStr(drsp.Item(0))
                    Sql = "SHOW CREATE PROCEDURE `" & strsp & "`"

                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                    myReader = myCommand.ExecuteReader()
                    Do While myReader.Read
                        field_val = CStr(IIf(IsDBNull(myReader.GetString(2)), "", myReader.GetString(2)))
                        sw.Write(field_val & ";" & vbCrLf)
                        sw.Write(vbCrLf)
                        Application.DoEvents()
                    Loop
                    myReader.Close()
                Next
            End If

            sw.Write(vbCrLf)

        Catch myerror As Exception
            blnGagal = True
            MessageBox.Show("error code " & myerror.Message)
        End Try
        ' Closing outside the Try also runs after an error. The file is still closed next, so a
        ' partial script is kept.
        Connection.Close()

        sw.Close()

        ' The success message appears only when no exception was caught.
        If Not blnGagal Then MessageBox.Show("Backup Tabel Berhasil " & strgbrall)
        BtnBackup.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes a USE line and one CREATE TRIGGER statement per trigger of the selected database into
    ''' a plain .sql file.
    ''' </summary>
    Sub PTransferTriggers()
        Me.Cursor = Cursors.WaitCursor
        If Microsoft.VisualBasic.Right(TBoxLokasi2.Text.Trim, 1) <> "\" Then TBoxLokasi2.Text = TBoxLokasi2.Text & "\"

        BtnBackup.Enabled = False

        Dim Connection As MySql.Data.MySqlClient.MySqlConnection
        Dim NorneMex1 As New NorneMex
        Dim strf0 As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\NorneMex\"


        Dim strgbrall As String = ""
        If RBtnUD1.Checked = True Then
            strgbrall = TBoxLokasi2.Text & StrdbMain & "_triggers.sql"
        End If

        If RBtnUD2.Checked = True Then
            strgbrall = TBoxLokasi2.Text & StrdbPersonalia & "_triggers.sql"
        End If

        If Not System.IO.File.Exists(strgbrall) Then
            Try
                System.IO.File.Delete(strgbrall)
            Catch myerror As Exception
                MessageBox.Show("Error Code : " + myerror.Message)
            End Try
        End If

        Dim strsql, strtabel0 As String
        Dim blnGagal As Boolean = False

        'connection
        Connection = New MySql.Data.MySqlClient.MySqlConnection
        Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
        Dim myReader As MySql.Data.MySqlClient.MySqlDataReader


        Dim sw As System.IO.StreamWriter
        Dim DateTimePicker1 As DateTimePicker


        If RBtnUD1.Checked = True Then
            Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        End If

        If RBtnUD2.Checked = True Then
            Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        End If

        sw = New System.IO.StreamWriter(strgbrall)

        Try
            Connection.Open()
            DateTimePicker1 = New DateTimePicker

            Dim I As Integer = 0

            Dim Sql As String
            Dim field_val As String = ""
            Dim strtabel As String = ""

            ' USE makes the script target the right database even when it is run from another one.
            If RBtnUD1.Checked = True Then
                sw.Write("USE `" & StrdbMain.Trim & "`;" & vbCrLf)
                sw.Write(vbCrLf)
            End If

            If RBtnUD2.Checked = True Then
                sw.Write("USE `" & StrdbPersonalia.Trim & "`;" & vbCrLf)
                sw.Write(vbCrLf)
            End If


            'trigger

            Dim strtrg, strbefaf, strstatement, strvalues As String

            Sql = "SHOW TRIGGERS"

            myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
            myReader = myCommand.ExecuteReader()
            Do While myReader.Read
                ' As in PTransfer, strbefaf is the trigger name and strvalues the timing.
                strbefaf = CStr(IIf(IsDBNull(myReader.Item("trigger")), "", myReader.Item("trigger")))
                strtrg = CStr(IIf(IsDBNull(myReader.Item("event")), "", myReader.Item("event")))
                strtabel0 = CStr(IIf(IsDBNull(myReader.Item("table")), "", myReader.Item("table")))
                strstatement = CStr(IIf(IsDBNull(myReader.Item("statement")), "", myReader.Item("statement")))
                strvalues = CStr(IIf(IsDBNull(myReader.Item("timing")), "", myReader.Item("timing")))
                ' For example, trigger t1 with timing AFTER, event UPDATE on table x gives CREATE
                ' TRIGGER t1 AFTER UPDATE ON x FOR EACH ROW followed by the body, then ;.
                strsql = "CREATE TRIGGER " & strbefaf & " " & strvalues & " " & strtrg & " ON " & strtabel0 & " FOR EACH ROW " & strstatement
                If strtabel0.Trim <> "" Then
                    sw.Write(strsql & ";" & vbCrLf)
                    sw.Write(vbCrLf)
                End If

                Application.DoEvents()
            Loop
            myReader.Close()

        Catch myerror As Exception
            blnGagal = True
            MessageBox.Show("Error Code : " + myerror.Message)
        End Try
        Connection.Close()

        sw.Close()

        If Not blnGagal Then MessageBox.Show("Backup Triggers Berhasil " & strgbrall)
        BtnBackup.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Exports every row of the selected database's tables as multi-row INSERT statements of at
    ''' most 100 rows each, with a commit after each batch.
    ''' </summary>
    Sub PTransferData()
        Me.Cursor = Cursors.WaitCursor
        If Microsoft.VisualBasic.Right(TBoxLokasi2.Text.Trim, 1) <> "\" Then TBoxLokasi2.Text = TBoxLokasi2.Text & "\"

        BtnBackup.Enabled = False

        Dim Connection As MySql.Data.MySqlClient.MySqlConnection
        Dim NorneMex1 As New NorneMex
        Dim strf0 As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\NorneMex\"


        Dim strgbrall As String = ""
        If RBtnUD1.Checked = True Then
            strgbrall = TBoxLokasi2.Text & StrdbMain & "_data.sql"
        End If

        If RBtnUD2.Checked = True Then
            strgbrall = TBoxLokasi2.Text & StrdbPersonalia & "_data.sql"
        End If
        Dim blnGagal As Boolean = False

        If Not System.IO.File.Exists(strgbrall) Then
            Try
                System.IO.File.Delete(strgbrall)
            Catch myerror As Exception
                MessageBox.Show("Error Code : " + myerror.Message)
            End Try
        End If

        'connection
        Connection = New MySql.Data.MySqlClient.MySqlConnection

        Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
        Dim myReader As MySql.Data.MySqlClient.MySqlDataReader


        Dim sw As System.IO.StreamWriter
        Dim DateTimePicker1 As DateTimePicker


        If RBtnUD1.Checked = True Then
            Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        End If

        If RBtnUD2.Checked = True Then
            Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        End If

        sw = New System.IO.StreamWriter(strgbrall)

        Try
            Connection.Open()
            DateTimePicker1 = New DateTimePicker

            Dim I0, I As Integer
            I0 = 0
            I = 0
            Dim Sql As String
            Dim field_val As String = ""
            Dim strtabel As String = ""
            Dim strdatafld, stringfromdb, strtanggal As String
            If RBtnUD2.Checked = True Then
                sw.Write("USE `" & StrdbPersonalia.Trim & "`;" & vbCrLf)
            Else
                sw.Write("USE `" & StrdbMain.Trim & "`;" & vbCrLf)
            End If
            sw.Write(vbCrLf)
            field_val = ""

            'ISI TABEL

            Dim inirec As Boolean
            inirec = True
            ' dtdata points at the main or the personalia table list, depending on RBtnUD2.
            Dim dtdata As DataTable = dttabel
            If RBtnUD2.Checked = True Then dtdata = dttabel1
            For Each drtabel As DataRow In dtdata.Rows
                strtabel = CStr(drtabel.Item(0))
                inirec = True
                'Build the SELECT SQL statement

                Sql = "SELECT * FROM `" & strtabel.Trim & "`"

                ' Create an instance of MySqlCommand
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)

                'Create an instance of MySQLDataReader that retrieves each row 
                myReader = myCommand.ExecuteReader()
                I0 = 0
                I = 0
                strdatafld = ""
                field_val = ""
                ' Each row is written on the next iteration, one step behind the read, so the last
                ' row is written after the loop with a closing ; instead of a comma.
                Do While myReader.Read
                    'write the previous row before reading the next one
                    If field_val.Trim <> "" Then
                        If inirec Or I >= 100 Then
                            I = 0
                            sw.Write("INSERT INTO `" & strtabel.Trim & "` (" & field_val & ") VALUES " & vbCrLf)
                            inirec = False
                        End If
                        If strdatafld.Trim <> "" Then
                            I = I + 1
                            ' The 100th row of a batch ends the statement with ; and commit. The
                            ' next row then sees I >= 100 and opens a new INSERT.
                            If I >= 100 Then
                                sw.Write(" (" & strdatafld & " );" & vbCrLf & " commit;" & vbCrLf)
                                sw.Write(vbCrLf)
                            Else
                                sw.Write(" (" & strdatafld & " )," & vbCrLf)
                            End If
                        End If
                    End If

                    ' The column list is built once per table, from the first row's field names.
                    If I0 = 0 Then
                        I0 = myReader.FieldCount
                        field_val = ""
                        For iCol As Integer = 0 To I0 - 1
                            If field_val.Trim = "" Then
                                field_val = "`" & myReader.GetName(iCol) & "`"
                            Else
                                field_val = field_val & ",`" & myReader.GetName(iCol) & "`"
                            End If

                        Next
                    End If

                    ' The value formatting matches PTransfer, but the values are joined with
                    ' commas, since this file is run directly.
                    strdatafld = ""
                    For iCol As Integer = 0 To I0 - 1
                        stringfromdb = ""
                        Try
                            strtanggal = myReader.GetFieldType(iCol).Name
                            If strtanggal = "String" Then
                                stringfromdb = CStr(IIf(IsDBNull(myReader(iCol)), "null", myReader(iCol)))
                                If stringfromdb.Trim = "null" Then
                                Else
                                    stringfromdb = QuoteText(stringfromdb)
                                End If
                            ElseIf strtanggal = "TimeSpan" Then
                                stringfromdb = CStr(IIf(IsDBNull(myReader(iCol)), "null", "'" & myReader(iCol).ToString & "'"))
                            ElseIf strtanggal = "DateTime" Then
                                DateTimePicker1.Value = myReader(iCol)
                                stringfromdb = "'" & DateTimePicker1.Value.Year & "-" & DateTimePicker1.Value.Month & "-" & DateTimePicker1.Value.Day & " " & DateTimePicker1.Value.Hour & ":" & DateTimePicker1.Value.Minute & ":" & DateTimePicker1.Value.Second & "'"
                            Else
                                stringfromdb = CStr(IIf(IsDBNull(myReader(iCol)), "null", myReader(iCol)))
                            End If

                        Catch ex As Exception
                            stringfromdb = "null"
                        End Try
                        If strdatafld = "" Then
                            strdatafld = stringfromdb
                        Else
                            strdatafld = strdatafld + "," + stringfromdb
                        End If
                    Next

                    Application.DoEvents()
                Loop
                myReader.Close()
                If field_val.Trim <> "" And strdatafld.Trim <> "" Then
                    If inirec Or I >= 100 Then
                        I = 0
                        sw.Write("INSERT INTO `" & strtabel.Trim & "` (" & field_val & ") VALUES " & vbCrLf)
                        inirec = False
                    End If
                    I = I + 1
                    ' The pending last row always closes the statement with ; and commit.
                    sw.Write(" (" & strdatafld & " );" & vbCrLf & " commit;" & vbCrLf)
                    sw.Write(vbCrLf)
                End If

                Application.DoEvents()
            Next
        Catch myerror As Exception
            blnGagal = True
            MessageBox.Show("Error Code : " + myerror.Message)
        End Try
        Connection.Close()


        sw.Close()

        If Not blnGagal Then MessageBox.Show("Backup Berhasil " & strgbrall)
        BtnBackup.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    Sub PTransferTriggersDel()
        ' Answering No ends the method before anything changes. Only Yes goes on to drop triggers.
        If MessageBox.Show("Anda yakin, Triggers akan dihapus ??????????" & vbCrLf & "Jika dihapus akan menyebakan program tidak bekerja/salah update", "Hapus Triggers", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        BtnBackup.Enabled = False
        Dim blnGagal As Boolean = False

        Dim Connection As New MySql.Data.MySqlClient.MySqlConnection
        Dim NorneMex1 As New NorneMex

        If RBtnUD1.Checked = True Then
            Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        End If

        If RBtnUD2.Checked = True Then
            Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        End If
        Try
            Connection.Open()

            Dim DateTimePicker1 As New DateTimePicker
            Dim strtrg, strbefaf, strstatement, strvalues, Sql, strtabel0 As String
            Dim newCommand As MySql.Data.MySqlClient.MySqlCommand
            Dim myReader As MySql.Data.MySqlClient.MySqlDataReader
            Dim strsql0 As String = ""
            Sql = "SHOW TRIGGERS"

            newCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
            myReader = newCommand.ExecuteReader()
            Do While myReader.Read
                strbefaf = CStr(IIf(IsDBNull(myReader.Item("trigger")), "", myReader.Item("trigger")))
                strtrg = CStr(IIf(IsDBNull(myReader.Item("event")), "", myReader.Item("event")))
                strtabel0 = CStr(IIf(IsDBNull(myReader.Item("table")), "", myReader.Item("table")))
                strstatement = CStr(IIf(IsDBNull(myReader.Item("statement")), "", myReader.Item("statement")))
                strvalues = CStr(IIf(IsDBNull(myReader.Item("timing")), "", myReader.Item("timing")))
                If strtabel0.Trim <> "" Then
                    ' The drops are collected into one batch. Two triggers a and b give DROP
                    ' TRIGGER a; DROP TRIGGER b; and then commit; is added below.
                    strsql0 = strsql0 & "DROP TRIGGER " & strbefaf & "; "
                End If
            Loop
            myReader.Close()
            If strsql0.Trim <> "" Then
                ' All collected drops run in a single command. A database with no triggers sends
                ' nothing.
                newCommand = New MySql.Data.MySqlClient.MySqlCommand(strsql0 & "commit;", Connection)
                newCommand.ExecuteNonQuery()
            End If
        Catch myerror As Exception
            blnGagal = True
            MessageBox.Show("Error Code : " + myerror.Message)
        End Try
        Connection.Close()

        If Not blnGagal Then MessageBox.Show("Hapus Triggers Berhasil ")
        BtnBackup.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The delete mode needs no folder, so the folder label, box and browse button are hidden and
    ''' the button reads Hapus.
    ''' </summary>
    Private Sub RBtnB4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnB4.CheckedChanged
        Label12.Visible = False
        TBoxLokasi2.Visible = False
        Btnbrowse2.Visible = False
        BtnBackup.Text = "Hapus"
    End Sub

    ''' <summary>
    ''' The backup modes show the folder controls again and restore the Backup caption.
    ''' </summary>
    Private Sub RBtnB3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnB3.CheckedChanged
        Label12.Visible = True
        TBoxLokasi2.Visible = True
        Btnbrowse2.Visible = True
        BtnBackup.Text = "Backup"
    End Sub

    Private Sub RBtnB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnB2.CheckedChanged
        Label12.Visible = True
        TBoxLokasi2.Visible = True
        Btnbrowse2.Visible = True
        BtnBackup.Text = "Backup"
    End Sub

    Private Sub RBtnB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnB1.CheckedChanged
        Label12.Visible = True
        TBoxLokasi2.Visible = True
        Btnbrowse2.Visible = True
        BtnBackup.Text = "Backup"
    End Sub

    ''' <summary>
    ''' Lists the row count of every table in dttabel in the text box, one table per line.
    ''' </summary>
    Private Sub BtnChktbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChktbl.Click
        Me.Cursor = Cursors.WaitCursor
        Dim Connection As New MySql.Data.MySqlClient.MySqlConnection
        Dim NorneMex1 As New NorneMex

        RTBoxChk.Clear()
        Connection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim strtabel, Sql As String
        Try
            Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
            Dim myReader As MySql.Data.MySqlClient.MySqlDataReader
            Connection.Open()

            For Each drtabel As DataRow In dttabel.Rows
                strtabel = CStr(drtabel.Item(0))
                Sql = "SELECT count(*) as total FROM `" & strtabel.Trim & "` "
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(Sql, Connection)
                myReader = myCommand.ExecuteReader()
                Do While myReader.Read

                    ' count(*) returns a single row, so the loop exits after it. A DBNull total is
                    ' shown as 0.
                    RTBoxChk.AppendText(strtabel.Trim & "  =  " & IIf(IsDBNull(myReader!total), 0, myReader!total) & vbCrLf)
                    Exit Do

                Loop
                myReader.Close()
            Next
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        Connection.Close()
        Me.Cursor = Cursors.Default
    End Sub
End Class

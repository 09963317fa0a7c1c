' Stand-in for a GSM modem with its SIM (no such device here): chosen by the port name
' SimModem.PortName, which no serial device has. It answers the AT commands the top-up screens
' (FrmInvTSev, FrmKeluarTSev) send as their code waits for: "OK" to the set-up commands, the
' SIM toolkit's menus (AT+STGI reads the screen, AT+STGR answers it, "+STIN: n" tells the next
' one: 6 a choice, 3 an input, 1 a text), ">" before an input or an SMS text, and after the PIN
' the operator's SMS (+CMT) with the result and its reference.

Namespace ACOMPORTLib

    Friend Class SimModem
        Public Const PortName As String = "SIMMODEM"

        ' What came back, in the order it came: one read takes what one arrival brought.
        Private ReadOnly m_arrivals As New Queue(Of String)
        ' After ">" the next line is text (an input for the SIM, or an SMS), not a command.
        Private m_prompt As String = ""
        ' The SIM's screen: "main", then the screens of its menus (see Answer).
        Private m_screen As String = "main"
        Private m_count As Integer
        Private m_products As New List(Of String)
        Private m_nomor As String = ""
        Private m_ref As Integer

        ' Takes one line from the port: a command, or the text after a ">".
        Public Sub Receive(ByVal line As String)
            Dim text As String = line.TrimEnd(ControlChars.Cr, ControlChars.Lf, Chr(26))
            If m_prompt = "SMS" Then
                m_prompt = ""
                m_ref += 1
                Arrive("+CMGS: " & m_ref & vbCrLf & vbCrLf & "OK")
            ElseIf m_prompt = "SIM" Then
                m_prompt = ""
                Answer("", text)
            ElseIf text.Trim = "" Then
                ' An empty line is not a command: the modem says nothing.
            Else
                Command(text.Trim)
            End If
        End Sub

        Public Function Read() As String
            If m_arrivals.Count = 0 Then Return ""
            Return m_arrivals.Dequeue()
        End Function

        Private Sub Arrive(ByVal text As String)
            m_arrivals.Enqueue(vbCrLf & text & vbCrLf)
        End Sub

        Private Sub Command(ByVal cmd As String)
            Dim upper As String = cmd.ToUpperInvariant
            If upper.StartsWith("AT+CMGS=") Then
                m_prompt = "SMS"
                Arrive("> ")
            ElseIf upper.StartsWith("AT+STGI=") Then
                ' Reading the main menu starts a new session; the transfer item's first screen
                ' is the number (Indosat's menu) or the amounts (Axis's), as the screen reads it.
                If upper = "AT+STGI=0" Then m_screen = "main"
                If m_screen = "transfer" Then m_screen = If(upper = "AT+STGI=3", "in.nomor", "ax.pilih")
                Arrive("OK")
            ElseIf upper = "AT+STGR=3,1" Then
                If m_screen.EndsWith(".pilih") OrElse m_screen.EndsWith(".tambah") OrElse m_screen.EndsWith(".konfirmasi") OrElse m_screen = "main" Then
                    Arrive("ERROR")
                Else
                    m_prompt = "SIM"
                    Arrive("> ")
                End If
            ElseIf upper.StartsWith("AT+STGR=") Then
                Answer(upper.Substring(8), "")
            ElseIf upper = "ATZ" OrElse upper.StartsWith("AT+CMGF") OrElse upper.StartsWith("AT+STSF") OrElse upper.StartsWith("AT+CSMP") _
                OrElse upper.StartsWith("AT+CNMI") OrElse upper.StartsWith("AT+CMGD") Then
                Arrive("OK")
            Else
                Arrive("ERROR")
            End If
        End Sub

        ' The SIM takes a choice (AT+STGR=<screen>,1,<item> or =1) or an input, and shows its next
        ' screen. Indosat's transfer (main item 2): number, then the six counts of 5 to 100, then
        ' other products (value and count) until item 2 or both SMS packs (8000 and 30000), a text,
        ' the PIN, and the SMS. Axis's (main item 2): an amount item (5 asks the amount), the
        ' number, the PIN, a text, and the SMS. The balance (main item 3): item 1, the PIN, and
        ' the SMS.
        Private Sub Answer(ByVal choice As String, ByVal input As String)
            Select Case m_screen & "|" & choice
                Case "main|0,1,2"
                    m_screen = "transfer"
                    m_products.Clear()
                    Arrive("OK")
                Case "main|0,1,3"
                    Show("saldo.pilih", 6)
                Case "saldo.pilih|6,1,1"
                    Show("saldo.pin", 3)
                Case "saldo.pin|"
                    Arrive("OK")
                    Sms("AXIS", "Saldo Anda Jumlah Rp 0")
                    m_screen = "main"
                Case "in.nomor|"
                    m_nomor = input
                    Show("in.pilih", 6)
                Case "in.pilih|6,1,1"
                    m_count = 0
                    Show("in.nominal", 3)
                Case "in.nominal|"
                    m_count += 1
                    If m_count < 6 Then Show("in.nominal", 3) Else Show("in.tambah", 6)
                Case "in.tambah|6,1,1"
                    Show("in.produk", 3)
                Case "in.tambah|6,1,2"
                    Show("in.konfirmasi", 1)
                Case "in.produk|"
                    m_products.Add(input)
                    Show("in.jumlah", 3)
                Case "in.jumlah|"
                    If m_products.Contains("8000") AndAlso m_products.Contains("30000") Then Show("in.konfirmasi", 1) Else Show("in.tambah", 6)
                Case "in.konfirmasi|1"
                    Show("in.pin", 3)
                Case "in.pin|"
                    Arrive("OK")
                    Sms("M-Troni", "SUKSES Trx ke " & m_nomor & " Ref " & NewRef())
                    m_screen = "main"
                Case "ax.pilih|6,1,1", "ax.pilih|6,1,2", "ax.pilih|6,1,3", "ax.pilih|6,1,4", _
                     "ax.nomor|6,1,1", "ax.nomor|6,1,2", "ax.nomor|6,1,3", "ax.nomor|6,1,4"
                    Show("ax.nomor", 3)
                Case "ax.pilih|6,1,5", "ax.nomor|6,1,5"
                    Show("ax.nominal", 3)
                Case "ax.nominal|"
                    Show("ax.nomor", 3)
                Case "ax.nomor|"
                    m_nomor = input
                    Show("ax.pin", 3)
                Case "ax.pin|"
                    Show("ax.konfirmasi", 1)
                Case "ax.konfirmasi|1"
                    ' The session ends (+STIN: 99); the operator's SMS comes after.
                    Arrive("OK" & vbCrLf & vbCrLf & "+STIN: 99")
                    Sms("AXIS", "Kamu telah berhasil transfer ke " & m_nomor & ". Ref. " & NewRef())
                    m_screen = "main"
                Case Else
                    Arrive("ERROR")
            End Select
        End Sub

        Private Sub Show(ByVal screen As String, ByVal intstin As Integer)
            m_screen = screen
            Arrive("OK" & vbCrLf & vbCrLf & "+STIN: " & intstin)
        End Sub

        ' An SMS as the modem hands it on (text mode, AT+CNMI=2,2): the sender, no name, the time
        ' stamp, then the text on its own line.
        Private Sub Sms(ByVal sender As String, ByVal text As String)
            Arrive("+CMT: """ & sender & """,,""" & Now.ToString("yy/MM/dd,HH:mm:ss") & "+28""" & vbCrLf & text)
        End Sub

        ' The operator's reference: the time and a running number, 20 characters.
        Private Function NewRef() As String
            m_ref += 1
            Return Now.ToString("yyyyMMddHHmmss") & m_ref.ToString("000000")
        End Function
    End Class

End Namespace

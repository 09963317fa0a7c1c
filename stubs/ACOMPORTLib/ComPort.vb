' Stand-in for the ACOMPORTLib COM serial-port/modem component (no COM here): ComPort over System.IO.Ports.SerialPort,
' or over the modem stand-in SimModem when the port is named SimModem.PortName.
Imports System.IO.Ports

Namespace ACOMPORTLib

    Public Class ComPort
        Private ReadOnly m_port As New SerialPort
        Private m_lastError As Integer
        Private m_lastMessage As String = ""
        Private m_modem As SimModem

        Public Const ERROR_OPEN As Integer = 1
        Public Const ERROR_NOT_OPEN As Integer = 2
        Public Const ERROR_IO As Integer = 3

        ' The port name, e.g. "COM3" or "/dev/ttyUSB0".
        Public Property Device() As String
            Get
                Return m_port.PortName
            End Get
            Set(ByVal value As String)
                m_port.PortName = value
            End Set
        End Property

        Public Property BaudRate() As Integer
            Get
                Return m_port.BaudRate
            End Get
            Set(ByVal value As Integer)
                m_port.BaudRate = value
            End Set
        End Property

        Public ReadOnly Property IsOpened() As Boolean
            Get
                Return m_port.IsOpen OrElse m_modem IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property LastError() As Integer
            Get
                Return m_lastError
            End Get
        End Property

        Public Sub Open()
            Try
                If m_port.PortName = SimModem.PortName Then m_modem = New SimModem Else m_port.Open()
                SetError(0, "")
            Catch ex As Exception
                SetError(ERROR_OPEN, ex.Message)
            End Try
        End Sub

        Public Sub Close()
            If m_port.IsOpen Then m_port.Close()
            m_modem = Nothing
            SetError(0, "")
        End Sub

        ' Sends the text followed by a carriage return, as a modem command line ends.
        Public Sub WriteString(ByVal text As String)
            If Not IsOpened Then SetError(ERROR_NOT_OPEN, "Port is not open") : Return
            Try
                If m_modem IsNot Nothing Then m_modem.Receive(text & vbCr) Else m_port.Write(text & vbCr)
                SetError(0, "")
            Catch ex As Exception
                SetError(ERROR_IO, ex.Message)
            End Try
        End Sub

        ' Returns what the port has received so far without waiting; "" when nothing came.
        Public Function ReadString() As String
            If Not IsOpened Then SetError(ERROR_NOT_OPEN, "Port is not open") : Return ""
            Try
                Dim received As String = ""
                ' Mono's ReadExisting waits when nothing has come, so it is asked only when bytes are there.
                If m_modem IsNot Nothing Then
                    received = m_modem.Read()
                ElseIf m_port.BytesToRead > 0 Then
                    received = m_port.ReadExisting()
                End If
                SetError(0, "")
                Return received
            Catch ex As Exception
                SetError(ERROR_IO, ex.Message)
                Return ""
            End Try
        End Function

        Public Function GetErrorDescription(ByVal errorCode As Integer) As String
            If errorCode = 0 Then Return "Success"
            If errorCode = m_lastError Then Return m_lastMessage
            Select Case errorCode
                Case ERROR_OPEN : Return "The port could not be opened"
                Case ERROR_NOT_OPEN : Return "Port is not open"
                Case Else : Return "Read or write failed"
            End Select
        End Function

        Private Sub SetError(ByVal code As Integer, ByVal message As String)
            m_lastError = code
            m_lastMessage = message
        End Sub
    End Class

End Namespace

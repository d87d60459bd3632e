' Sends command frames over a serial port and waits for an expected reply, matching incoming bytes
' one by one against a template. SendFrame writes the frame, starts a 3-second timer and pumps the
' message loop while passing each received byte to ByteRx. ByteRx advances Estado as bytes match
' and copies them into FrameRx. The exchange ends either when Estado reaches the template length,
' which raises FrameRecebido, or when Timer_Tick disables the timer, which raises
' ErroDeComunicacao and makes SendFrame report failure. The port must be named and opened with
' AbrirPorta before SendFrame is called, or the write fails into its error handler.
Imports System.IO.Ports.SerialPort
Imports System.IO.Ports


''' <summary> Componente base utilizado no gerenciamento das comunicações com os Terminais, utilizando o protocolo desenvolvido pela IXRANO, baseado no padrão de comunicação USB. Pode ser utilizado para interfcear equipamentos com fins de programação ou captura de variáveis </summary>
Public Class ProtocoloSerial

#Region "Comandos do Sistema "

    ''' <summary>
    ''' Command codes. Each one has a matching ...Length constant below that gives its parameter size
    ''' in bytes.
    ''' </summary>
    Const ProductIDLong = 0
    Const RangeRefresh = 61
    Const StopBitDelay = 63
    Const ChannelNumber = 64
    Const ServerClientMode = 65
    Const BaudRateLow = 66
    Const BaudRateHigh = 67
    Const Control0 = 69
    Const FrequencyOffset = 70
    Const CMDDataRxDisable = 75
    Const TransmitRetries = 76
    Const BroadCastAttempts = 77
    Const APIControl = 86
    Const InterfaceTimeout = 88
    Const SyncChannel = 90
    Const RFPacketSize = 91
    Const CTSOn = 92
    Const CTSOff = 93
    Const MaxPower = 99
    Const ModemMode = 110
    Const Parity = 111
    Const DestinationID = 112
    Const SystemID = 118
    Const LongRangeMode = 125
    Const Rs485de = 127
    Const MacId = 128
    Const OriginalMaxPower = 142
    Const Rs485ModemMode = 143
    Const ProductIdShort = 144
    Const ProtocolStatus = 192
    Const ReceiveAPI = 193
    Const EnhancedAPIControl = 198
    Const AutoCalibrate = 204
    Const DesKey = 208


    ' COMANDOS DO SISTEMA - TAMANHO DOS PARÂMETROS

    Const ProductIDLongLength = 40
    Const RangeRefreshLength = 1
    Const StopBitDelayLength = 1
    Const ChannelNumberLength = 1
    Const ServerClientModeLength = 1
    Const BaudRateLowLength = 1
    Const BaudRateHighLength = 1
    Const Control0Length = 1
    Const FrequencyOffsetLength = 1
    Const CMDDataRxDisableLength = 1
    Const TransmitRetriesLength = 1
    Const BroadCastAttemptsLength = 1
    Const APIControlLength = 1
    Const InterfaceTimeoutLength = 1
    Const SyncChannelLength = 1
    Const RFPacketSizeLength = 1
    Const CTSOnLength = 1
    Const CTSOffLength = 1
    Const MaxPowerLength = 1
    Const ModemModeLength = 1
    Const ParityLength = 1
    Const DestinationIDLength = 6
    Const SystemIDLength = 1
    Const LongRangeModeLength = 1
    Const Rs485deLength = 1
    Const MacIdLength = 6
    Const OriginalMaxPowerLength = 1
    Const Rs485ModemModeLength = 1
    Const ProductIdShortLength = 15
    Const ProtocolStatusLength = 1
    Const ReceiveAPILength = 1
    Const EnhancedAPIControlLength = 1
    Const AutoCalibrateLength = 1
    Const DesKeyLength = 7


#End Region

#Region "Atributos"
    'Velocidades de comunicação
    Dim BaudRates(9) As String
    ''' <summary>
    ''' Filled in the Load handler at the same indexes as BaudRates. Because the array is String,
    ''' each hex value is stored as its decimal text, so &amp;HFE becomes "254".
    ''' </summary>
    Dim BaudL(9) As String

    'Buffers
    Dim bufferTX(255) As Byte
    Dim bufferRX(255) As Byte

    'Buffer Default
    Dim defaultBuffer(255) As Byte

#End Region

#Region "Eventos dos componentes"
    ''' <summary>
    ''' Raised on success with the FrameRx array. SendFrame allocates a new FrameRx on each call, so
    ''' a later exchange does not overwrite an array a handler kept.
    ''' </summary>
    Public Event FrameRecebido(ByVal Frame() As Byte)
    Public Event ErroDeComunicacao()
#End Region

#Region "Funções"

    Public Property PortaSerial()
        Get
            Return SerialPort.PortName
        End Get

        Set(ByVal value)
            ' On failure, for example renaming a port that is already open, the error text is
            ' shown and PortName keeps its old value.
            On Error GoTo PortaSerial_ERROR
            SerialPort.PortName = value
            Exit Property

PortaSerial_ERROR:
            MsgBox(Err.Description)

        End Set
    End Property

    ''' <summary>
    ''' Passes straight through to the component and has no error handler, so an invalid speed
    ''' throws to the caller.
    ''' </summary>
    Public Property BaudRate()
        Get
            Return SerialPort.BaudRate
        End Get
        Set(ByVal value)
            SerialPort.BaudRate = value
        End Set
    End Property

    Public Function AbrirPorta() As Boolean

        ' Any failure, including opening a port that is already open, shows the error text and
        ' returns False instead of throwing.
        On Error GoTo AbrirPorta_ERROR
        SerialPort.Open()
        Return True
AbrirPorta_ERROR:
        MsgBox(Err.Description)
        Return False

    End Function

    Public Sub FecharPorta()

        ' The IsOpen check makes a call on a closed port do nothing.
        If SerialPort.IsOpen Then
            SerialPort.Close()

        End If
    End Sub

    ''' <summary>
    ''' The result is True only when every byte of FrameReceive arrived in order within the timeout.
    ''' Transmit errors and a missing reply both return False after showing a message box.
    ''' </summary>
    Public Function SendFrame(ByVal FrameSend() As Byte, ByVal FrameReceive() As Byte) As Boolean
        On Error GoTo SendFrame_ERROR
        ' ReDim allocates a fresh array sized to the expected reply. For an empty template it
        ' yields an empty array.
        ReDim FrameRx(0 To FrameReceive.Length - 1)

        Dim sucesso As Boolean = True

        ' Stored in a field because ByteRx, which reads it, is called per byte without parameters
        ' for the template.
        _FrameReceive = FrameReceive
        SerialPort.Write(FrameSend, 0, FrameSend.Length)
        ' When no reply is expected, the function exits without waiting and without assigning a
        ' result, so it returns False.
        If _FrameReceive.Length >= 1 Then

            Estado = 0
            Timer.Interval = 3000
            Timer.Enabled = True

            ' Application.DoEvents lets Timer.Tick run on this thread. Without it the timer could
            ' never disable itself, and the loop would spin forever when no reply comes.
            Do Until Estado >= _FrameReceive.Length Or (Not Timer.Enabled)
                Application.DoEvents()
                If Not SerialPort.BytesToRead = 0 Then
                    _ByteRx = SerialPort.ReadByte
                    ByteRx(_ByteRx)
                End If

            Loop

            ' The first received byte is set to the bitwise complement of the first sent byte, so
            ' it can never equal it. For example, &H41 sent gives &HBE.
            If Not Timer.Enabled Then ' TIMER TRAVOU 
                'Verifica se o Frmae foi montado corretamente
                FrameRx(0) = Not FrameSend(0)

                MsgBox("Erro de comunicação serial. Sem resposta.", MsgBoxStyle.Critical, "Erro de comunicação")
                sucesso = False
            Else
                RaiseEvent FrameRecebido(FrameRx)
            End If
            Timer.Enabled = False


            SendFrame = sucesso

            ' Resets the match position so the next exchange starts matching at the template's
            ' first byte.
            Estado = 0
        End If
        Exit Function ' Sai depois do envio complt 

SendFrame_ERROR:
        MsgBox(Err.Description)
        Return False
    End Function

    ''' <summary>
    ''' Each byte must equal the expected byte at position Estado. A mismatch restarts matching at
    ''' position 0, where the same byte is checked again as a new start, so leading noise is skipped.
    ''' </summary>
    Public Sub ByteRx(ByVal _Byte As Byte)
        ' When E2pRead is set, only the first three bytes are compared. Later bytes are stored
        ' unchecked, so a variable payload can follow a fixed header.
        If (E2pRead And Estado < 3) Or Not E2pRead Then

            If _Byte = _FrameReceive(Estado) Then
                FrameRx(Estado) = _Byte
                Estado += 1

            Else
                ' Example: with template 02 03 04 and input 07 02 03 04, the 07 fails and leaves
                ' Estado at 0. The next three bytes then match and bring Estado to 3.
                Estado = 0
                If _Byte = _FrameReceive(0) Then FrameRx(0) = _Byte : Estado = 1


            End If

        Else

            FrameRx(Estado) = _Byte
            Estado += 1
        End If

    End Sub

#End Region

#Region "Atributos"

    ''' <summary>
    ''' Expected reply bytes, compared byte by byte in ByteRx.
    ''' </summary>
    Private _FrameReceive() As Byte ' Recebe o Frame a ser monitorado 
    Private FrameRx() As Byte 'Array nos quais serão armazenados os Bytes Recebidos 
    ''' <summary>
    ''' Index of the next template byte to match, which also equals the count of bytes already
    ''' matched.
    ''' </summary>
    Private Estado As Integer
    Private _ByteRx As Byte
    Private E2pRead As Boolean
#End Region

#Region "Rotinas da Serial"


    ''' <summary>
    ''' Disabling the timer is what ends SendFrame's wait loop. ErroDeComunicacao fires before
    ''' SendFrame shows its own timeout message.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Timer.Enabled = False
        Estado = 0
        RaiseEvent ErroDeComunicacao()

    End Sub


#End Region

#Region "Leitura e Escrita de Memória"


#End Region

#Region "Rotinas Utéis"
    Private Sub ProtocoloSerial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' VETORES DO BAUDRATE

        BaudRates(0) = 115200
        BaudRates(1) = 57600
        BaudRates(2) = 38400
        BaudRates(3) = 28800
        BaudRates(4) = 19200
        BaudRates(5) = 14400
        BaudRates(6) = 9600
        BaudRates(7) = 4800
        BaudRates(8) = 2400
        BaudRates(9) = 1200

        'VETORES DE CODIFICAÇÃO DE BAUDRATE

        BaudL(0) = &HFE
        BaudL(1) = &HFC
        BaudL(2) = &HFA
        BaudL(3) = &HF8
        BaudL(4) = &HF4
        BaudL(5) = &HF0
        BaudL(6) = &HE8
        BaudL(7) = &HD0
        BaudL(8) = &HA0
        BaudL(9) = &H40

        ' Holds 256 two-digit hex tokens, each followed by one space, so every entry takes exactly
        ' three characters.
        Dim b As String = "41 45 52 4F 43 4F 4D 4D 20 49 4E 43 2E 0D 43 6F 70 79 72 69 67 68 74 20 32 30 30 36 0D 56 20 38 2E 37 2D 31 0D 41 90 FF FF FF FF FF FF FF FF FF 20 D9 0E 00 00 FF A0 0A F4 05 E3 03 18 48 02 FF 00 02 FC 00 02 14 01 0E 90 FF FF FF 10 04 09 40 02 03 00 D0 07 00 43 07 02 04 01 46 D2 AC 23 08 60 0F 00 60 A0 00 56 90 08 2F 6C F3 00 00 FF FF FF FF FF FF FF FF 01 FF FF FF FF E3 04 FF E3 FF 00 50 67 47 59 07 FF FF FF FF FF 10 FF FF 0F FF 34 34 39 30 41 43 31 30 30 30 54 54 4C 30 33 FF 01 02 03 04 05 06 07 08 09 0A 0B 0C 0E 0F 50 60 70 80 A0 C0 E0 F0 FF FF 00 05 FF FF FF FF FF FF FF FF FF FF FF FF F8 FF FF FF FF FF FF FF FF FF 0D 1D 2D 3D 4D 5D 6D 00 FF FF FF FF FF FF FF FF 12 18 20 07 FF FF FF FF FF FF FF FF FF FF FF FF F9 F9 FB FD FE FE FF 00 00 00 01 02 02 02 03 03 "

        For i As Integer = 0 To 255
            ' Each pass takes the first three characters, trims the space and parses "&H" plus the
            ' token, so a token such as "FF " yields 255. A string shorter than 768 characters
            ' makes Substring throw.
            defaultBuffer(i) = CByte("&H" & b.Substring(0, 3).Trim())
            b = b.Remove(0, 3)
        Next

    End Sub

    ''' <summary>
    ''' Returns True when both arrays have the same length and equal elements at every index, so two
    ''' empty arrays compare equal. It stops at the first difference, and elements are compared
    ''' late-bound.
    ''' </summary>
    Public Function Comparacao(ByRef Vetor1 As Array, ByRef Vetor2 As Array) As Boolean
        Dim Resultado As Boolean = True
        If Not Vetor1.Length = Vetor2.Length Then
            Resultado = False
        Else
            For i As Integer = 0 To Vetor1.Length - 1
                If Vetor1(i) <> Vetor2(i) Then Resultado = False : Exit For

            Next
        End If

        Return Resultado
    End Function

#End Region

    ''' <summary>
    ''' Line errors reported by the port trigger no action here; a garbled reply shows up only as a
    ''' mismatch or timeout in SendFrame.
    ''' </summary>
    Private Sub SerialPort_ErrorReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles SerialPort.ErrorReceived

    End Sub
End Class

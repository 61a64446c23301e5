Imports System.IO.Ports

''' <summary>
''' Modbus RTU and discovery commands over one SerialPort. Every request method shares the same
''' request and reply buffers, so calls must not overlap.
''' </summary>
Public Class clsCOMHandler
    Protected m_objCOMPort As SerialPort

    ''' <summary>
    ''' Eight-byte frame: address, function, two bytes of register, two bytes of value or count,
    ''' then two CRC bytes.
    ''' </summary>
    Private m_btRequest() As Byte = New Byte(7) {}
    ''' <summary>
    ''' Frame for a two-register write: address, 16, register hi/lo, count hi/lo, byte count, four
    ''' data bytes, CRC lo/hi = 13 bytes.
    ''' </summary>
    Private m_btFloatRequest() As Byte = New Byte(12) {}
    ''' <summary>
    ''' Shared reply buffer. The largest reply read into it here is 9 bytes.
    ''' </summary>
    Private m_btResponse() As Byte = New Byte(199) {}
    Private m_btMultiData() As Byte
    Private m_oConverter As DataUnionCLike

    Private m_bDebugLog As Boolean

    Private m_oDebugForm As Object


    '' Constructor
    Sub New(ByVal sCOMName As String, ByVal iBaudRate As Integer, ByVal oParity As Parity, ByVal bDebugLog As Boolean, ByVal iReadTimeout As Integer, Optional ByVal oDebugForm As Object = Nothing)
        ' Always 8 data bits and one stop bit. Only the port name, speed and parity vary.
        m_objCOMPort = New SerialPort(Trim(sCOMName), iBaudRate, oParity, 8, StopBits.One)
        m_objCOMPort.ReadTimeout = iReadTimeout
        ' 0 disables parity replacement, so a byte with a parity error is not swapped for a
        ' substitute character. Mono does not implement the setter and never replaces bytes.
        Try
            m_objCOMPort.ParityReplace = 0
        Catch ex As NotImplementedException
        End Try


        m_bDebugLog = bDebugLog
        m_oDebugForm = oDebugForm
    End Sub

    ''' <summary>
    ''' After this the port reference is Nothing, so any later call except ClosePort throws.
    ''' </summary>
    Sub Dispose()
        On Error Resume Next
        ClosePort()
        m_objCOMPort = Nothing

    End Sub

    Sub SetTimeout(ByVal iNewTimeout As Integer)
        m_objCOMPort.ReadTimeout = iNewTimeout
    End Sub

    Sub SetBaudRate(ByVal iNewBaud As Integer)
        m_objCOMPort.BaudRate = iNewBaud
    End Sub


#Region "Port Operations"

    ''' <summary>
    ''' Returns 0 once all iExpectedBytes have arrived and -1 only on TimeoutException. Any other
    ''' exception reaches the caller's own handler. ReadTimeout sets how long each wait lasts.
    ''' </summary>
    Private Function BlockingRead(ByVal iExpectedBytes As Short, ByVal btDestArray() As Byte) As Short
        Try
            ' Cleared first so bytes from an earlier reply cannot be taken as data for this one.
            System.Array.Clear(btDestArray, 0, btDestArray.Length)

            ' Read returns what has arrived so far, so it is called until the whole reply is in.
            Dim iLetti As Integer = 0
            Do While iLetti < iExpectedBytes
                iLetti += m_objCOMPort.Read(btDestArray, iLetti, iExpectedBytes - iLetti)
            Loop

            Return 0
        Catch e As TimeoutException
            Return -1
        End Try
    End Function


    ''' <summary>
    ''' Drops leftover bytes so the next read starts at the new reply frame. Errors, for example on
    ''' a closed port, are ignored.
    ''' </summary>
    Private Sub EmptyPort()
        ' Svuota buffer porta seriale
        Try
            m_objCOMPort.DiscardInBuffer()
            m_objCOMPort.DiscardOutBuffer()
        Catch ex As Exception
        End Try
    End Sub

    Sub OpenPort()
        Try
            ' An open failure is swallowed. It only shows later as a failing Write or Read.
            If Not m_objCOMPort.IsOpen Then m_objCOMPort.Open()
            EmptyPort()
        Catch ex As Exception
        End Try
    End Sub

    Sub ClosePort()
        Try

            ' Needed because Dispose sets the port to Nothing, so a second Dispose or ClosePort
            ' just returns.
            If m_objCOMPort Is Nothing Then Return

            If (m_objCOMPort.IsOpen) = True Then
                EmptyPort()
                m_objCOMPort.Close()
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' btDirection 0 marks sent bytes (-&gt;), anything else received bytes (&lt;-).
    ''' </summary>
    Private Function ByteToStr(ByVal btArray() As Byte, ByVal iLen As Integer, ByVal btDirection As Byte) As String
        Dim sTemp As String

        sTemp = "[" & Now & "]"
        If btDirection = 0 Then
            sTemp = sTemp & " -> "
        Else
            sTemp = sTemp & " <- "
        End If

        For N = 0 To iLen - 1
            ' Hex does not pad: bytes 1, 3, 10 print as "1 3 A".
            sTemp = sTemp & Hex(btArray(N))
            If N < iLen - 1 Then sTemp = sTemp & " "
        Next

        ByteToStr = sTemp & vbNewLine
    End Function

#End Region

#Region "Black Magic"

    ''' <summary>
    ''' Sends an eight-byte discovery or addressing frame: FF, command, three address bytes,
    ''' parameter, CRC. Returns 0 on success and -1 on timeout, bad CRC or write error. A type not
    ''' listed below leaves command byte 0.
    ''' </summary>
    Function EseguiComandoBM(ByRef iRisposta As Short, ByVal sMac As String, ByVal iTipo As tagTipoComandoBM, ByVal iParam As Short) As Short

        System.Array.Clear(m_btRequest, 0, m_btRequest.Length)   ' Pulizia buffer richiesta

        m_btRequest(0) = &HFF    ' Number of byte from SERIAL_NUMBER to end

        ' Desired operation?
        Select Case iTipo
            Case tagTipoComandoBM.BLACK_MAGIC_DISCOVERY
                m_btRequest(1) = &H43
            Case tagTipoComandoBM.BLACK_MAGIC_SET_ADDRESS
                m_btRequest(1) = &H42
            Case tagTipoComandoBM.BLACK_MAGIC_GET_ADDRESS
                m_btRequest(1) = &H44
        End Select

        ' Address
        Dim sMacBytes() As String
        Dim idxMacBytes As Integer

        ' sMac must hold at least three space-separated tokens. This runs outside the Try, so
        ' fewer tokens throw to the caller.
        sMacBytes = Split(sMac, " ")

        For idxMacBytes = 0 To 3 - 1
            ' A token that parses as a number is read as decimal, any other as hex: "10 1A 05"
            ' gives 10, 26, 5.
            If IsNumeric(sMacBytes(idxMacBytes)) Then
                m_btRequest(2 + idxMacBytes) = CByte(sMacBytes(idxMacBytes))
            Else
                m_btRequest(2 + idxMacBytes) = Convert.ToByte(Convert.ToInt32(sMacBytes(idxMacBytes), 16))
            End If
        Next

        ' iParam must be 0..255 or the byte assignment overflows.
        m_btRequest(5) = iParam


        ' Calculation of CRC16
        Dim iCalcCRC16 As Integer = CRC16(m_btRequest, m_btRequest.Length)

        ' CRC goes low byte first, as Check_CRC16 expects on the reply.
        m_btRequest(m_btRequest.Length - 2) = iCalcCRC16 Mod 256    ' LSB CRC16
        m_btRequest(m_btRequest.Length - 1) = iCalcCRC16 \ 256      ' MSB CRC16

        EmptyPort()
        Try

            ' With logging on, the form passed to the constructor must expose TxtLogUpdate(String,
            ' Integer).
            If m_bDebugLog Then m_oDebugForm.TxtLogUpdate(ByteToStr(m_btRequest, 8, 0), 0)

            m_objCOMPort.Write(m_btRequest, 0, 8)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Sync wait if write
            If iTipo <> tagTipoComandoBM.BLACK_MAGIC_DISCOVERY Then System.Threading.Thread.Sleep(100)
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            If BlockingRead(8, m_btResponse) = 0 Then

                ' Check CRC?
                If iTipo <> tagTipoComandoBM.BLACK_MAGIC_DISCOVERY Then
                    ' The discovery reply is accepted without a CRC check.
                    If Not Check_CRC16(m_btResponse, 8) Then Return -1
                End If


                If m_bDebugLog Then m_oDebugForm.TxtLogUpdate(ByteToStr(m_btResponse, 8, 1), 1)

                System.Threading.Thread.Sleep(50)

                ' iRisposta is set only for GET_ADDRESS. Otherwise it keeps the caller's value.
                If iTipo = tagTipoComandoBM.BLACK_MAGIC_GET_ADDRESS Then iRisposta = m_btResponse(5)
                EmptyPort() 'Libera il buffer

                Return 0

            Else
                'Errore in risposta : timeout
                Return -1
            End If


        Catch ex As Exception
            'Errore in scrittura
            MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0102"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
            Return -1
        End Try

    End Function

#End Region

#Region "Comunicazione MODBUS"


    ''' <summary>
    ''' Reads one value. It returns 0 with oReturnedValue set, or -1 on open failure, timeout, bad
    ''' CRC or exception.
    ''' </summary>
    Function EseguiRichiesta(ByRef oReturnedValue As Object, ByVal iSerialeStrumento As Short, ByVal iNumRegistro As Integer, ByVal oTipoRegistro As tagTipoRegistroModbus) As Short
        'Imposta buffer
        System.Array.Clear(m_btRequest, 0, m_btRequest.Length)   ' Pulizia buffer richiesta

        Try

            ' Unlike EseguiScrittura, an open failure here returns -1 without raising.
            If Not m_objCOMPort.IsOpen Then
                m_objCOMPort.Open()
            End If
        Catch ex As Exception
            'Errore in scrittura
            Return -1
        End Try


        'identifica il numero seriale dello strumento
        m_btRequest(0) = iSerialeStrumento

        'identifica il tipo di registro in esame
        Select Case oTipoRegistro

            Case tagTipoRegistroModbus.COIL
                m_btRequest(1) = 1
            Case tagTipoRegistroModbus.DISCRETE_INPUT
                m_btRequest(1) = 2

                'I due registri successivi condividono il codice di richiesta della comunicazione Modbus 0x03 (leggi holding register)
            Case tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER, _
                tagTipoRegistroModbus.DOUBLE_HOLDING_REGISTER_12, tagTipoRegistroModbus.DOUBLE_HOLDING_REGISTER_21
                m_btRequest(1) = 3

            Case tagTipoRegistroModbus.SIGNED_INPUT_REGISTER, tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER, _
                tagTipoRegistroModbus.SIGNED_DOUBLE_INPUT_REGISTER
                m_btRequest(1) = 4
        End Select

        ' Register number big-endian. It must be 0..65535, and iSerialeStrumento 0..255, or the
        ' byte assignments overflow.
        m_btRequest(2) = iNumRegistro \ 256              ' MSB Register
        m_btRequest(3) = iNumRegistro Mod 256            ' LSB Register
        m_btRequest(4) = 0                               ' Number of Data msb = 0

        Select Case oTipoRegistro
            Case tagTipoRegistroModbus.DOUBLE_HOLDING_REGISTER_12, tagTipoRegistroModbus.DOUBLE_HOLDING_REGISTER_21, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER, tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER, tagTipoRegistroModbus.SIGNED_DOUBLE_INPUT_REGISTER
                ' 32-bit types span two consecutive registers.
                m_btRequest(5) = 2                           ' Number of Data = 2
            Case tagTipoRegistroModbus.DISCRETE_INPUT, tagTipoRegistroModbus.COIL, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER, tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER
                m_btRequest(5) = 1                           ' Number of Data = 1
        End Select

        ' Calcolo CRC16
        Dim iCalcCRC16 As Integer = CRC16(m_btRequest, m_btRequest.Length)

        ' CRC16 covers bytes 0..5 here, leaving the last two for the CRC itself.
        m_btRequest(m_btRequest.Length - 2) = iCalcCRC16 Mod 256    ' LSB CRC16
        m_btRequest(m_btRequest.Length - 1) = iCalcCRC16 \ 256      ' MSB CRC16

        'Svuota buffer (se necessario)
        EmptyPort()


        Try

            m_objCOMPort.Write(m_btRequest, 0, 8)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Aspettiamo 100 ms prima di interrogare la uC in lettura sulla seriale
            'per non avere File Handle invalidi
            System.Threading.Thread.Sleep(100)
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ' A coil or discrete input reply carries one data byte, a register reply two per
            ' register.
            Dim iLunghezzaRisposta As Integer = If(m_btRequest(1) <= 2, 6, 5 + m_btRequest(5) * 2)
            If BlockingRead(iLunghezzaRisposta, m_btResponse) = 0 Then

                '' Read Data Response
                If Not Check_CRC16(m_btResponse, iLunghezzaRisposta) Then Return -1

                Select Case oTipoRegistro
                    Case tagTipoRegistroModbus.SIGNED_DOUBLE_INPUT_REGISTER
                        ' Four data bytes big-endian: 00 01 00 00 gives 65536.
                        oReturnedValue = (m_btResponse(3) * 256 ^ 3 + m_btResponse(4) * 256 ^ 2 + m_btResponse(5) * 256 + m_btResponse(6))
                        ' Two's complement: FF FF FF FE (4294967294) becomes -2.
                        If oReturnedValue > 2147483647 Then oReturnedValue = oReturnedValue - 4294967296
                    Case tagTipoRegistroModbus.DOUBLE_HOLDING_REGISTER_12
                        oReturnedValue = (m_btResponse(3) * 256 ^ 3 + m_btResponse(4) * 256 ^ 2 + m_btResponse(5) * 256 + m_btResponse(6))
                    Case tagTipoRegistroModbus.DOUBLE_HOLDING_REGISTER_21
                        ' Word order swapped: the second register is the high word. 00 01 00 02
                        ' gives 131073.
                        oReturnedValue = (m_btResponse(5) * 256 ^ 3 + m_btResponse(6) * 256 ^ 2 + m_btResponse(3) * 256 + m_btResponse(4))
                    Case tagTipoRegistroModbus.FLOAT_INPUT_REGISTER, tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER
                        ' Byte order handed to the converter: reply bytes 4, 3, 6, 5 go to
                        ' ByteValue3, 2, 1, 0.
                        oReturnedValue = FloatFromBytes(m_btResponse(4), m_btResponse(3), m_btResponse(6), m_btResponse(5))
                    Case tagTipoRegistroModbus.SIGNED_INPUT_REGISTER, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER
                        oReturnedValue = (m_btResponse(3) * 256.0 + m_btResponse(4))
                        ' FF FE (65534) becomes -2.
                        If oReturnedValue > 32767 Then oReturnedValue = oReturnedValue - 65536
                    Case tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER
                        oReturnedValue = (m_btResponse(3) * 256.0 + m_btResponse(4))
                    Case tagTipoRegistroModbus.DISCRETE_INPUT
                        ' Returns the raw first data byte.
                        oReturnedValue = m_btResponse(3)
                    Case tagTipoRegistroModbus.COIL
                        oReturnedValue = m_btResponse(3)
                End Select

                Return 0
            Else
                oReturnedValue = Nothing

                Return -1
            End If

        Catch ex As Exception
            'Errore in scrittura
            Return -1
        End Try

    End Function


    ''' <summary>
    ''' Reads iNumQuantità consecutive 16-bit registers with function 3 or 4. Returns -2 for any
    ''' other register type, before anything is sent.
    ''' </summary>
    Function EseguiRichiestaMultipla(ByRef oReturnedValue As Object, ByVal iSerialeStrumento As Short, ByVal iNumRegistroIniziale As Integer, ByVal iNumQuantità As Integer, ByVal oTipoRegistro As tagTipoRegistroModbus) As Short
        'Imposta buffer
        m_btMultiData = New Byte(7) {}

        Try
            If Not m_objCOMPort.IsOpen Then
                m_objCOMPort.Open()
            End If
        Catch ex As Exception
            'Errore in scrittura
            Return -1
        End Try

        'identifica il numero seriale dello strumento
        m_btMultiData(0) = iSerialeStrumento

        'identifica il tipo di registro in esame
        Select Case oTipoRegistro
            Case tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER
                'I due codici richiesta sono intercambiabili
                m_btMultiData(1) = 4
            Case tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER
                'I due codici richiesta sono intercambiabili
                m_btMultiData(1) = 3
            Case Else
                Return -2
        End Select


        m_btMultiData(2) = iNumRegistroIniziale \ 256              ' MSB Register
        m_btMultiData(3) = iNumRegistroIniziale Mod 256            ' LSB Register
        ' The reply is 5 + 2 × count bytes: 10 registers give 25.
        m_btMultiData(4) = iNumQuantità \ 256                      ' MSB quantità registri da leggere
        m_btMultiData(5) = iNumQuantità Mod 256                    ' LSB quantità registri da leggere

        ' Calcolo CRC16
        Dim iCalcCRC16 As Integer = CRC16(m_btMultiData, m_btMultiData.Length)

        m_btMultiData(m_btMultiData.Length - 2) = iCalcCRC16 Mod 256    ' LSB CRC16
        m_btMultiData(m_btMultiData.Length - 1) = iCalcCRC16 \ 256      ' MSB CRC16

        'Svuota buffer (se necessario)
        EmptyPort()


        Try

            m_objCOMPort.Write(m_btMultiData, 0, 8)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Aspettiamo 100 ms prima di interrogare la uC in lettura sulla seriale
            'per non avere File Handle invalidi
            System.Threading.Thread.Sleep(100)
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            'Prepara buffer
            ReDim m_btMultiData(5 + iNumQuantità * 2)

            ' The buffer was resized to one byte more than is read. The CRC check uses the read
            ' length only.
            If BlockingRead(5 + iNumQuantità * 2, m_btMultiData) = 0 Then

                '' Read Data Response
                If Not Check_CRC16(m_btMultiData, 5 + iNumQuantità * 2) Then
                    oReturnedValue = Nothing
                    Return -1
                End If


                ReDim oReturnedValue(iNumQuantità)

                For N = 0 To iNumQuantità - 1

                    'Identifica il tipo di registro in esame
                    Select Case oTipoRegistro
                        Case tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER
                            ' Register N sits at data offset 3 + 2N, big-endian.
                            oReturnedValue(N) = (m_btMultiData(3 + N * 2) * 256.0 + m_btMultiData(4 + N * 2))
                        Case tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER
                            oReturnedValue(N) = (m_btMultiData(3 + N * 2) * 256.0 + m_btMultiData(4 + N * 2))
                            If oReturnedValue(N) > 32767 Then oReturnedValue(N) = oReturnedValue(N) - 65536
                    End Select
                Next

                Return 0

            Else
                oReturnedValue = Nothing
                Return -1
            End If

        Catch ex As Exception
            'Errore in scrittura
            Return -1
        End Try
    End Function


    ''' <summary>
    ''' Writes one value and returns 0 on success. It returns -2 on timeout or bad CRC, -3 on
    ''' receive exception, and -1 on a reply that does not repeat the request or on write error
    ''' after a message box. An open failure is not caught.
    ''' </summary>
    Function EseguiScrittura(ByVal iSerialeStrumento As Short, ByVal iNumRegistro As Integer, ByVal oValue As Object, ByVal oTipoRegistro As tagTipoRegistroModbus, Optional ByVal bisInstrumentReset As Boolean = False) As Short

        Dim iSizeOfCommand As Integer

        Try
            ' Booleans become 1/0 so the coil test and the \ and Mod arithmetic below work.
            If oValue.GetType().Name = "Boolean" Then
                If CBool(oValue) = True Then oValue = 1
                If CBool(oValue) = False Then oValue = 0
            End If
        Catch ex As Exception

        End Try

        System.Array.Clear(m_btRequest, 0, m_btRequest.Length)           ' Pulizia buffer richiesta
        System.Array.Clear(m_btFloatRequest, 0, m_btFloatRequest.Length) ' Pulizia buffer richiesta

        If Not m_objCOMPort.IsOpen Then
            m_objCOMPort.Open()
        End If

        iSizeOfCommand = 0

        m_btRequest(0) = iSerialeStrumento
        m_btFloatRequest(0) = iSerialeStrumento

        ' Qual e' il tipo di registro?
        Select Case oTipoRegistro
            Case tagTipoRegistroModbus.COIL
                ' Function 5 takes FF00 for ON. Any other value is sent as its two bytes, so 0
                ' gives 0000.
                m_btRequest(1) = 5            ' Il coil viene letto senza coil (0xff00 ON, 0x0000 OFF)
                If oTipoRegistro = tagTipoRegistroModbus.COIL AndAlso oValue = 1 Then
                    m_btRequest(4) = 255
                    m_btRequest(5) = 0

                Else
                    m_btRequest(4) = oValue \ 256                 ' MSB value
                    m_btRequest(5) = oValue Mod 256               ' LSB value
                End If
            Case tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER
                m_btRequest(1) = 6
                m_btRequest(4) = oValue \ 256                 ' MSB value
                m_btRequest(5) = oValue Mod 256               ' LSB value
            Case tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER
                m_btRequest(1) = 6
                ' Zeroes the whole converter first so no byte of an earlier conversion remains.
                m_oConverter.LongValue = 0
                m_oConverter.IntegerValue = oValue
                m_btRequest(4) = m_oConverter.ByteValue2      ' MSB value
                m_btRequest(5) = m_oConverter.ByteValue3      ' LSB value
            Case tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER
                ' Function 16 writes two registers (count 2, byte count 4) for one 32-bit float.
                m_btFloatRequest(1) = 16

                m_btFloatRequest(4) = 0       ' Always 0

                m_btFloatRequest(5) = 2       ' Always 2 (16 bit * 2 = 32 bit)
                m_btFloatRequest(6) = 4       ' Always 4

                m_oConverter.SingleValue = EmaCDbl(oValue)
                ' Same byte placement as the float read in EseguiRichiesta, so a value written
                ' reads back with the same bytes.
                m_btFloatRequest(7) = m_oConverter.ByteValue2   ' MSB byte2 value
                m_btFloatRequest(8) = m_oConverter.ByteValue3   ' LSB byte3 value

                m_btFloatRequest(9) = m_oConverter.ByteValue0   ' MSB byte0 value
                m_btFloatRequest(10) = m_oConverter.ByteValue1  ' LSB byte1 value
        End Select

        m_btRequest(2) = iNumRegistro \ 256              ' MSB Register
        m_btRequest(3) = iNumRegistro Mod 256            ' LSB Register
        m_btFloatRequest(2) = iNumRegistro \ 256         ' MSB Register
        m_btFloatRequest(3) = iNumRegistro Mod 256       ' LSB Register

        'Calcolo CRC16
        Dim iCalcCRC16 As Integer

        ' Both frames get a CRC. Only the one matching the register type is sent.
        iCalcCRC16 = CRC16(m_btRequest, m_btRequest.Length)

        m_btRequest(m_btRequest.Length - 2) = iCalcCRC16 Mod 256    ' LSB CRC16
        m_btRequest(m_btRequest.Length - 1) = iCalcCRC16 \ 256      ' MSB CRC16

        iCalcCRC16 = CRC16(m_btFloatRequest, m_btFloatRequest.Length)

        m_btFloatRequest(m_btFloatRequest.Length - 2) = iCalcCRC16 Mod 256       ' LSB CRC16
        m_btFloatRequest(m_btFloatRequest.Length - 1) = iCalcCRC16 \ 256      ' MSB CRC16

        'Svuota buffer (se necessario)
        EmptyPort()

        Try

            ' The float frame is 13 bytes, every other write 8. Every reply is 8 bytes: the
            ' function 16 reply holds address, function, register and count, then the CRC.
            If oTipoRegistro = tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER Then
                m_objCOMPort.Write(m_btFloatRequest, 0, 13)
            Else
                m_objCOMPort.Write(m_btRequest, 0, 8)
            End If
            iSizeOfCommand = 8

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Aspettiamo 100 ms prima di interrogare la uC in lettura sulla seriale
            'per non avere File Handle invalidi
            System.Threading.Thread.Sleep(100)
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            If Not bisInstrumentReset Then

                ' With bisInstrumentReset the reply is never read, so 0 only means the write went
                ' out.
                System.Array.Clear(m_btResponse, 0, m_btResponse.Length)  'Pulisce Buffer

                Try
                    If BlockingRead(iSizeOfCommand, m_btResponse) = 0 Then

                        'Controllo sul CRC16 (se ha senso - Vedi manuale REV.1 del Luglio 2004 pag 10)
                        If Not Check_CRC16(m_btResponse, iSizeOfCommand) Then Return -2

                        ' The reply must repeat the request's first six bytes; the CRC is left out.
                        Return CompareArrays(m_btResponse, If(oTipoRegistro = tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER, m_btFloatRequest, m_btRequest), iSizeOfCommand - 2)
                    Else
                        Return -2
                    End If
                Catch ex As Exception
                    'Errore in ricezione
                    Return -3
                End Try
            Else
                'Caso di SOLA RICEZIONE
                Return 0
            End If

        Catch ex As Exception
            'Errore in scrittura
            MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0024"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
            Return -1
        End Try

    End Function

#End Region

#Region "ModBus Extension Functions"

    ' The most significant byte of the Data field contains the CRC high byte
    ' and the least significant byte contains the CRC low byte.
    Private Function CRC16(ByRef btFrame() As Byte, ByVal iFrameLength As Short) As Integer
        Dim iBit As Integer
        Dim lCRC As Long
        Dim iCount As Integer

        ' Modbus CRC-16: start FFFF, reflected polynomial A001, bit by bit.
        lCRC = &HFFFFL

        ' Stops at length minus 3, so the last two bytes of the buffer, where the CRC goes, are
        ' excluded.
        For iCount = 0 To iFrameLength - 3
            lCRC = lCRC Xor btFrame(iCount)
            lCRC = lCRC And &HFFFFL

            iBit = 0

            Do Until iBit = 8
                iBit = iBit + 1
                If (lCRC And 1) <> 0 Then
                    lCRC = lCRC \ 2
                    lCRC = lCRC Xor &HA001L
                Else
                    lCRC = lCRC \ 2
                End If
            Loop
        Next

        ' The result is 0..65535. Callers send Mod 256 first, then \ 256.
        CRC16 = CInt(lCRC)
    End Function

    Function Check_CRC16(ByRef btDataToCheck() As Byte, ByVal iAnswerLength As Short) As Boolean
        Dim iCalcCRC16 As Integer

        iCalcCRC16 = CRC16(btDataToCheck, iAnswerLength)

        ' iAnswerLength is the full frame length including its two CRC bytes.
        If btDataToCheck(iAnswerLength - 2) = iCalcCRC16 Mod 256 AndAlso btDataToCheck(iAnswerLength - 1) = iCalcCRC16 \ 256 Then
            Check_CRC16 = True
        Else
            Check_CRC16 = False
        End If
    End Function

    Private Function FloatFromLong(ByVal lValue As Long) As Single
        ' Initial value to Zero
        m_oConverter.SingleValue = 0
        m_oConverter.LongValue = lValue
        FloatFromLong = m_oConverter.SingleValue
    End Function

    ''' <summary>
    ''' Fills the shared converter, so each call overwrites the previous float.
    ''' </summary>
    Private Function FloatFromBytes(ByVal btByte3 As Byte, ByVal btByte2 As Byte, ByVal btByte1 As Byte, ByVal btByte0 As Byte) As Single
        ' Initial value to Zero
        m_oConverter.SingleValue = 0
        m_oConverter.ByteValue3 = btByte3
        m_oConverter.ByteValue2 = btByte2
        m_oConverter.ByteValue1 = btByte1
        m_oConverter.ByteValue0 = btByte0
        FloatFromBytes = m_oConverter.SingleValue
    End Function

#End Region

End Class

Imports System.IO.Ports
Imports System.Threading

''' <summary>
''' Keeps the monitored instruments and polls their channels while supervision runs. Serial
''' instruments are grouped by COM port and share one worker per port. Each Ethernet instrument gets
''' its own thread.
''' </summary>
Public Class clsDataLog

    ''' <summary>
    ''' Numerazione assegnata alla prossima aggiunta
    ''' </summary>
    Private m_iLastIndex As UInt16 = 1
    ''' <summary>
    ''' Dizionario di istanze di DataLog
    ''' </summary>
    ''' <remarks>
    ''' key = identificativo progressivo, è qualunque numero che non sia presente.
    ''' Valore = Solita stringa univoca che individua la risorsa
    ''' </remarks>
    Dim m_dictDataLogELEMENTS As New Dictionary(Of UInt16, clsDataLogElement)
    ''' <summary>
    ''' Collection globale delle porte seriali
    ''' </summary>
    Dim m_lstCOM As New List(Of clsSerialData)

    ''' <summary>
    ''' Thread che gestiscono la comunicazione TCP
    ''' </summary>
    Dim m_TCPThreads(0) As Thread

    ''' <summary>
    ''' Used by FloatFromLong: the bits are written as LongValue and read back as SingleValue. Each
    ''' polling thread has its own.
    ''' </summary>
    <ThreadStatic()> Shared m_oConverter As DataUnionCLike

    ''' <summary>
    ''' Flag per arrestare le comunicazioni modbus
    ''' </summary>
    Dim m_bKeepRunningThreads As Boolean = False

    Public ReadOnly Property isAcquisitionRunning As Boolean
        Get
            Return m_bKeepRunningThreads
        End Get
    End Property
    ''' <summary>
    ''' Ricerca dell'indirizzo rtu su una determinata porta seriale (casomai si progettassero più interfacce seriali)
    ''' </summary>
    ''' <param name="sCOM">Nome della interfaccia seriale, IGNORATO nel caso ethernet</param>
    ''' <param name="iRTUAddr">Indirizzo RTU dello strumento</param>
    ''' <returns>TRUE se trovato</returns>
    Public Function SearchByRTUAddr(ByVal sCOM As String, ByVal iRTUAddr As Short) As Boolean

        For Each oInstrumentValue As KeyValuePair(Of UInt16, clsDataLogElement) In m_dictDataLogELEMENTS
            ' Ethernet entries are skipped. A match needs a serial instrument with the same RTU
            ' address on the same port name.
            If Not oInstrumentValue.Value.isEthernetInstrument AndAlso oInstrumentValue.Value.RTUAddr = iRTUAddr AndAlso oInstrumentValue.Value.COMPort = sCOM Then Return True
        Next
        Return False


    End Function
    Public Function SearchByIP(ByVal sIPAddr As String) As Boolean
        For Each oInstrumentValue As KeyValuePair(Of UInt16, clsDataLogElement) In m_dictDataLogELEMENTS
            If oInstrumentValue.Value.isEthernetInstrument AndAlso oInstrumentValue.Value.IPAddress = sIPAddr Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Aggiunge uno strumento alle istanze supervisionate dal datalogger
    ''' </summary>
    ''' <param name="oHWCode">Codice hardware</param>
    ''' <param name="bIsEthernetInstrument">True se ethernet, False se seriale</param>
    ''' <param name="sIPAddress">Indirizzo IP, IGNORATO nel caso seriale</param>
    ''' <param name="iRTUAddr">Indirizzo modbus RTU dello strumento</param>
    ''' <param name="sCOMPort">Porta COM, IGNORATA nel caso ethernet</param>
    ''' <param name="iBaud">Baudrate, IGNORATO nel caso ethernet</param>
    ''' <param name="oParity">Tipo di parità, IGNORATO nel caso ethernet</param>
    Public Sub AddInstrument(ByVal oHWCode As tagHWCODE_EpikInstrument, ByVal bIsEthernetInstrument As Boolean, ByVal sIPAddress As String, ByVal iRTUAddr As Byte, ByVal sCOMPort As String, ByVal iBaud As Integer, ByVal oParity As Parity)
        ' Keys start at 1 and only grow, so a key is never reused after a removal. The increment
        ' past 65535 throws OverflowException after the element has already been added.
        m_dictDataLogELEMENTS.Add(m_iLastIndex, New clsDataLogElement(oHWCode, bIsEthernetInstrument, sIPAddress, iRTUAddr, sCOMPort, iBaud, oParity))
        m_iLastIndex += 1US
    End Sub
    Public Sub AddInstrument(ByVal oInstrument As clsDataLogElement)
        m_dictDataLogELEMENTS.Add(m_iLastIndex, oInstrument)
        m_iLastIndex += 1US
    End Sub
    ''' <summary>
    ''' Rimuoce uno strumento dalle istanze supervisionate dal datalogger
    ''' </summary>
    ''' <param name="oHWCode">Codice hardware</param>
    ''' <param name="iRTUAddr">Indirizzo RTU</param>
    ''' <param name="sCOMPort">Porta COM</param>
    ''' <param name="iBaud">Baudrate</param>
    ''' <param name="oParity">Tipo di parità</param>
    Public Sub RemoveInstrument(ByVal oHWCode As tagHWCODE_EpikInstrument, ByVal iRTUAddr As Byte, ByVal sCOMPort As String, ByVal iBaud As Integer, ByVal oParity As Parity)
        ' Stays 0 when nothing matches. No key is ever 0, so the Remove below then does nothing.
        ' Only the first match is removed.
        Dim iKey As Integer
        For Each oInstrumentValue As KeyValuePair(Of UInt16, clsDataLogElement) In m_dictDataLogELEMENTS
            If oInstrumentValue.Value.RTUAddr = iRTUAddr AndAlso Not oInstrumentValue.Value.isEthernetInstrument AndAlso oInstrumentValue.Value.COMPort = sCOMPort AndAlso oInstrumentValue.Value.BaudRate = iBaud AndAlso oInstrumentValue.Value.Parity = oParity Then
                iKey = oInstrumentValue.Key
                Exit For
            End If
        Next
        m_dictDataLogELEMENTS.Remove(iKey)
    End Sub
    Public Sub RemoveInstrument(ByVal oHWCode As tagHWCODE_EpikInstrument, ByVal sIPAddress As String)
        ' Stays 0 when no Ethernet instrument has this IP, which makes the Remove a no-op.
        Dim iKey As Integer
        For Each oInstrumentValue As KeyValuePair(Of UInt16, clsDataLogElement) In m_dictDataLogELEMENTS
            If oInstrumentValue.Value.isEthernetInstrument AndAlso oInstrumentValue.Value.IPAddress = sIPAddress Then
                iKey = oInstrumentValue.Key
                Exit For
            End If
        Next
        m_dictDataLogELEMENTS.Remove(iKey)
    End Sub
    ''' <summary>
    ''' Ottiene il numero di strumenti supervisionati
    ''' </summary>
    ''' <returns>Conta delle voci del dizionario</returns>
    Public Function Count() As Short
        Return m_dictDataLogELEMENTS.Count
    End Function
    ''' <summary>
    ''' Ottiene il dizionario di strumenti (utilizzato con tutti gli UserControls che devono visualizzare dati di un subset degli strumenti / canali presenti
    ''' </summary>
    ''' <returns>Dizionario privato dell'oggetto DataLog</returns>
    Public Function GetDict() As Dictionary(Of UInt16, clsDataLogElement)
        ' Returns the live dictionary, not a copy. Changes made by callers affect what supervision
        ' polls.
        Return m_dictDataLogELEMENTS
    End Function
    ''' <summary>
    ''' The list is new, but its items are the same element objects held in the dictionary.
    ''' </summary>
    Public Function Elements() As List(Of clsDataLogElement)
        Dim lstInstruments As New List(Of clsDataLogElement)
        For Each KeyDataLogElement As KeyValuePair(Of UInt16, clsDataLogElement) In m_dictDataLogELEMENTS
            lstInstruments.Add(KeyDataLogElement.Value)
        Next
        Return lstInstruments
    End Function
    ''' <summary>
    ''' Avvio della supervisione del data log
    ''' </summary>
    Public Sub StartSupervision()

        ' Must be set before any worker starts, otherwise each polling loop would exit on its
        ' first check.
        m_bKeepRunningThreads = True
        m_lstCOM = New List(Of clsSerialData)
        m_TCPThreads = New Thread(0) {}

        For Each KeyDataLogElement As KeyValuePair(Of UInt16, clsDataLogElement) In m_dictDataLogELEMENTS

            If KeyDataLogElement.Value.isEthernetInstrument Then

                ' The first thread takes the empty slot; each further one gets a new slot.
                If m_TCPThreads(m_TCPThreads.Count - 1) IsNot Nothing Then ReDim Preserve m_TCPThreads(m_TCPThreads.Count)
                m_TCPThreads(m_TCPThreads.Count - 1) = New Thread(AddressOf Me.DoTCPCommunication)
                m_TCPThreads(m_TCPThreads.Count - 1).IsBackground = True
                ' The element is passed as the thread argument. A background thread does not keep
                ' the process alive on exit.
                m_TCPThreads(m_TCPThreads.Count - 1).Start(KeyDataLogElement.Value)

            Else

                Dim bFound As Boolean = False

                ' Instruments on the same port share one clsSerialData that holds their elements.
                ' They are polled one after another by a single worker.
                For Each objCOM As clsSerialData In m_lstCOM

                    If objCOM.PortName = KeyDataLogElement.Value.COMPort Then
                        bFound = True
                        objCOM.AddToMonitor(KeyDataLogElement.Value)
                        Exit For
                    End If

                Next

                If Not bFound Then

                    Dim objCOM As clsSerialData

                    objCOM = New clsSerialData(KeyDataLogElement.Value.COMPort)
                    objCOM.AddToMonitor(KeyDataLogElement.Value)
                    m_lstCOM.Add(objCOM)
                End If

            End If

        Next

        For Each objCOM As clsSerialData In m_lstCOM
            ' One thread-pool work item per port, started only after every serial instrument has
            ' been assigned to its port.
            ThreadPool.QueueUserWorkItem(AddressOf Me.DoRTUCommunication, objCOM)
        Next

    End Sub
    ''' <summary>
    ''' Arresto della supervisione del data log
    ''' </summary>
    Public Sub StopSupervision()
        ' Workers read the flag only at the top of each pass. They finish the current pass before
        ' closing the port or disconnecting.
        m_bKeepRunningThreads = False
    End Sub


    Private Sub DoRTUCommunication(objCOM As clsSerialData)

        Dim dValue As Double = 0
        ' A restart gives the ports new objects, so a worker of an earlier start ends at its next pass.
        ' It holds the elements themselves, so an instrument removed after a stop ends its last pass.
        Do While m_bKeepRunningThreads AndAlso m_lstCOM.Contains(objCOM)
            For Each objDataItem As clsDataLogElement In objCOM.GetAssociatedElements()
                ' Reapplied for each instrument, because instruments on one port may use different
                ' baud rates or parity.
                objCOM.SetSerialReady(objDataItem.BaudRate, objDataItem.Parity)

                For Each objChannel As clsModbusChannel In objDataItem.Strumento.ChannelsList
                    ' Only channels flagged Aggiunto are read.
                    If objChannel.Aggiunto Then
                        ' A return of 0 means success. On failure only Status changes, and Valore
                        ' keeps the last good reading.
                        If objCOM.EseguiRichiesta(dValue, objDataItem.RTUAddr, objChannel.NumRegistro, objChannel.Tipo) = 0 Then
                            objChannel.Valore = dValue
                            objChannel.Status = "OK"
                        Else
                            objChannel.Status = "KO"
                        End If
                    End If
                Next
            Next
        Loop
        objCOM.CloseComm()

    End Sub

    Private Sub DoTCPCommunication(objDataItem As clsDataLogElement)

        Dim oMasterTCP As ModbusTCPLib.Master
        Dim vResult As Object
        Dim dValue As Double = 0
        ' 502 is the standard Modbus TCP port.
        oMasterTCP = New ModbusTCPLib.Master(objDataItem.IPAddress, 502, True)

        ' A restart gives new threads, so a thread of an earlier start ends at its next pass.
        Do While m_bKeepRunningThreads AndAlso m_TCPThreads.Contains(Thread.CurrentThread)
            For Each objChannel As clsModbusChannel In objDataItem.Strumento.ChannelsList
                If objChannel.Aggiunto Then
                    ' Reset so that a read returning nothing shows up as Nothing, not as the
                    ' previous channel's data.
                    vResult = Nothing
                    dValue = 0
                    Select Case objChannel.Tipo
                        Case tagTipoRegistroModbus.COIL
                            oMasterTCP.ReadCoils(1, 1, CUShort(objChannel.NumRegistro), 1, vResult)
                        Case tagTipoRegistroModbus.DISCRETE_INPUT
                            oMasterTCP.ReadDiscreteInputs(1, 1, CUShort(objChannel.NumRegistro), 1, vResult)
                        Case tagTipoRegistroModbus.FLOAT_INPUT_REGISTER
                            ' 32-bit types read two registers (four bytes). The 16-bit types below
                            ' read one.
                            oMasterTCP.ReadInputRegister(1, 1, CUShort(objChannel.NumRegistro), 2, vResult)
                        Case tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER
                            oMasterTCP.ReadHoldingRegister(1, 1, CUShort(objChannel.NumRegistro), 1, vResult)
                        Case tagTipoRegistroModbus.SIGNED_INPUT_REGISTER, tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER
                            oMasterTCP.ReadInputRegister(1, 1, CUShort(objChannel.NumRegistro), 1, vResult)
                        Case tagTipoRegistroModbus.DOUBLE_HOLDING_REGISTER_12, tagTipoRegistroModbus.DOUBLE_HOLDING_REGISTER_21, tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER
                            oMasterTCP.ReadHoldingRegister(1, 1, CUShort(objChannel.NumRegistro), 2, vResult)
                    End Select

                    ' No data: reconnect before the next channel and mark this one KO. Valore
                    ' keeps its previous value.
                    If vResult Is Nothing Then

                        oMasterTCP.Disconnect()
                        oMasterTCP.Connect(objDataItem.IPAddress, 502, True)
                        objChannel.Status = "KO"

                    Else

                        Select Case objChannel.Tipo
                            Case tagTipoRegistroModbus.DOUBLE_HOLDING_REGISTER_12
                                ' Bytes in high-to-low order. Example: {0,1,0,2} gives 65536 + 2 =
                                ' 65538.
                                dValue = vResult(0) * 16777216.0 + vResult(1) * 65536.0 + vResult(2) * 256.0 + vResult(3)
                                Exit Select
                            Case tagTipoRegistroModbus.DOUBLE_HOLDING_REGISTER_21
                                ' The second register holds the high word. Example: {0,2,0,1}
                                ' gives 1×65536 + 2 = 65538.
                                dValue = vResult(2) * 16777216.0 + vResult(3) * 65536.0 + vResult(0) * 256.0 + vResult(1)
                                Exit Select
                            Case tagTipoRegistroModbus.FLOAT_INPUT_REGISTER, tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER
                                ' Same word order as DOUBLE_HOLDING_REGISTER_21; the 32-bit
                                ' pattern is then read as a single. Magnitudes below 0.01 are
                                ' stored as 0.
                                dValue = FloatFromLong(CType(vResult(2) * 16777216.0 + vResult(3) * 65536.0 + vResult(0) * 256.0 + vResult(1), Long))
                                If Math.Abs(dValue) < 0.01 Then dValue = 0
                                Exit Select
                            Case tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER
                                ' High byte first. Example: {1,44} gives 256 + 44 = 300.
                                dValue = vResult(0) * 256.0 + vResult(1)
                                Exit Select
                            Case tagTipoRegistroModbus.SIGNED_INPUT_REGISTER, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER
                                dValue = vResult(0) * 256.0 + vResult(1)
                                ' Two's complement. Example: {255,254} gives 65534, stored as -2.
                                If dValue > 32767 Then dValue -= 65536
                                Exit Select
                            Case tagTipoRegistroModbus.COIL, tagTipoRegistroModbus.DISCRETE_INPUT
                                dValue = CType(vResult(0), Double)
                                Exit Select
                        End Select

                        objChannel.Valore = dValue
                        objChannel.Status = "OK"

                    End If
                End If
            Next
            ' A pause per pass, as a serial request has, so the instrument is not flooded.
            Thread.Sleep(100)
        Loop

        oMasterTCP.Disconnect()

    End Sub

    Private Function FloatFromLong(ByVal lValue As Long) As Single
        m_oConverter.SingleValue = 0
        m_oConverter.LongValue = lValue

        Return m_oConverter.SingleValue
    End Function

End Class

' Reads and writes an instrument's general Modbus configuration, over the serial port object or
' over Modbus TCP, choosing the path from isEthernetInstrument. The read button runs
' EseguiLetturaGenerale, which fetches speed/parity, address, state, error count, filter steps,
' board temperature and the analog settings one by one through EseguiRichiestaUniversale and fills
' the form controls. The write button sends those controls back through EseguiScritturaUniversale
' in a fixed order. Both paths open the serial port before their requests and close it in Finally,
' while the TCP read path reconnects on every call. The init-state colour set by a read decides
' which message a later write shows, and the filter value is shown as steps times 25 and written
' back divided by 25.
Partial Public Class frmConfigStrumento

    ''' <summary>
    ''' Asks for confirmation, then writes speed/parity (serial only), address, analog-limit coil,
    ''' IIR filter steps, CJC coil and analog input type in that order, each only where its control
    ''' is enabled or the model qualifies. A failed write shows its message and leaves through Exit
    ''' Sub, which still runs Finally but skips the block after End Try, so the program keeps using
    ''' its old address and speed.
    ''' </summary>
    Private Sub cmdConfigScrivi_Click(sender As System.Object, e As System.EventArgs) Handles cmdConfigScrivi.Click
        Dim iCJCValue As Byte
        Dim nPasso As Int32
        Dim iValue As Byte
        Dim iBaudParita As Int16


        ' Any answer other than OK, including closing the box, ends the handler before any port is
        ' opened.
        If (MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0027"), MsgBoxStyle.OkCancel, My.Resources.ResourceManager.GetString(g_sLanguage & "0028")) <> MsgBoxResult.Ok) Then
            Exit Sub
        End If

        ' Over serial the port stays open across all the writes below.
        If isEthernetInstrument = False Then
            m_objCOMPort.OpenPort()
        Else
            ' Over TCP the address field is forced to 1, so register 2 is written with 1 and
            ' InstrumentNumber becomes 1 after the writes; EseguiRichiestaUniversale also uses
            ' unit 1 for its TCP reads.
            txtConfigModbusAddress.Text = "1"
        End If

        ' The port opened above is closed in Finally, also after a failed step or a text that
        ' does not convert.
        Try
            tmrBlinkScriviGeneral.Enabled = False

            'SCRITTURA REGISTRO DI CONFIGURAZIONE STRUMENTO
            If (Not isEthernetInstrument) Then
                ' Speed and parity go to register 1 as one code built from both combos;
                ' EseguiLetturaGenerale splits that register back into the two combo indexes.
                iBaudParita = CalcolaCodiceBaudParità(cmbConfigBaudRate, cmbConfigParita)
                If EseguiScritturaUniversale(1, iBaudParita, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) <> 0 Then
                    MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0029"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                    Exit Sub
                End If
            End If

            'SCRITTURA MODBUS ADDRESS STRUMENTO
            If (EseguiScritturaUniversale(2, CInt(txtConfigModbusAddress.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) <> 0) Then
                ' Reached when the address write returns non-zero; an address text that is not
                ' numeric already fails inside CInt with an exception, which leaves the handler
                ' through Finally without any message.
                MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0030"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                Exit Sub
            End If

            'SCRITTURA COIL PER FUNZIONAMENTO ANALOGICA FONDOSCALA/PERCENTUALE------------------------------------------
            iValue = 0
            ' Coil 4 is sent as 0 or 1 from the check box, and only while the box is enabled;
            ' EseguiLetturaGenerale reads the same coil number back.
            If (chkAnalogLimit.Enabled = True) Then
                If (chkAnalogLimit.Checked = True) Then
                    iValue = 1
                End If
                If (EseguiScritturaUniversale(4, iValue, tagTipoRegistroModbus.COIL) <> 0) Then
                    MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0031"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                    Exit Sub
                End If
            End If
            '-------------------------------------------------------------------------------------------------------------

            'SCRITTURA REGISTRO DI FILTRAGGIO DEL SEGNALE------------------------------------------------------------------
            If (txtCostTempoFiltroIIR.Enabled = True) Then
                'scrittura registro di filtraggio del segnale
                nPasso = CInt(txtCostTempoFiltroIIR.Text) \ 25
                ' The typed filter time becomes steps of 25 by integer division, clamped to
                ' 2..120, which is 50 to 3000 when shown after a read. Example: 110 gives 110 \ 25
                ' = 4 steps, read back as 100; 10 gives 0, raised to 2, read back as 50.
                If (nPasso < 2) Then nPasso = 2
                If (nPasso > 120) Then nPasso = 120
                If ((InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_A) OrElse
                    (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_V) OrElse
                    (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4R_SLIM) OrElse
                    (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM) OrElse
                    (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM) OrElse
                    (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V) OrElse
                    (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I) OrElse
                    (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V_ETH) OrElse
                    (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I_ETH) OrElse
                    (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R) OrElse
                    (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH) OrElse
                    (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T) OrElse
                    (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH)) Then
                    ' Written for the same types EseguiLetturaGenerale reads the filter from.
                    If (EseguiScritturaUniversale(m_btIIRAddress, nPasso, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) <> 0) Then
                        MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0082"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                        Exit Sub
                    End If
                End If
            End If
            '-------------------------------------------------------------------------------------------------------------


            'SCRITTURA CJC ABILITABILE/NON ABILITABILE-------------------------------------------------------------------------
            If chkCJC.Enabled Then
                iCJCValue = 0
                If chkCJC.Checked Then
                    iCJCValue = 1
                End If
                ' Unlike the other steps, a failed CJC write only shows its message; the handler
                ' goes on to the analog input type and can still end with the success message.
                If (EseguiScritturaUniversale(5, iCJCValue, tagTipoRegistroModbus.COIL) <> 0) Then
                    MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0082"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                End If
            End If
            '-------------------------------------------------------------------------------------------------------------

            'SCRITTURA TIPO DI INGRESSO ANALOGICO (0-20mA 4-20mA 0-10V...)
            If (cmbAnalogInputType.Enabled) Then
                ' The combo's SelectedIndex is written as the register value, and the read sets
                ' SelectedIndex from the same register, so the item order of cmbAnalogInputType is
                ' what the value means to the device.
                If EseguiScritturaUniversale(m_btAnInputTypeAddress, cmbAnalogInputType.SelectedIndex, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) <> 0 Then
                    MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0032"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                    Exit Sub
                End If
            End If

            ' Green means the last read found discrete input 1 non-zero; EseguiLetturaGenerale
            ' sets this colour only on serial instruments.
            If pctInitState.BackColor = Color.Green Then
                MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0033") & vbCrLf & vbCrLf & My.Resources.ResourceManager.GetString(g_sLanguage & "0034") & vbCrLf & My.Resources.ResourceManager.GetString(g_sLanguage & "0035") & vbCrLf & vbCrLf & My.Resources.ResourceManager.GetString(g_sLanguage & "0036") & vbCrLf & My.Resources.ResourceManager.GetString(g_sLanguage & "0037") & vbCrLf & My.Resources.ResourceManager.GetString(g_sLanguage & "0038"), MsgBoxStyle.Exclamation, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
            Else
                MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0081"), MsgBoxStyle.Exclamation, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
            End If

            Call Reset(True)

        Finally
            If isEthernetInstrument = False Then
                m_objCOMPort.ClosePort()
            End If
        End Try

        ' The new address, speed and parity are adopted only after all writes. Every write above
        ' therefore still reaches the device using its old settings. Speed and parity are
        ' serial-line settings.
        InstrumentNumber = CInt(txtConfigModbusAddress.Text)
        If Not isEthernetInstrument Then
            ' InstrumentBaud is parsed from the combo text, so each speed item must be a plain
            ' number; the parity text goes through StringToIOParity.
            InstrumentBaud = CInt(cmbConfigBaudRate.Text)
            m_objCOMPort.SetBaudRate(InstrumentBaud)
            InstrumentParity = StringToIOParity(cmbConfigParita.Text)
        End If
        ' Shown only when no write ended the handler, since each failure except the CJC one leaves
        ' by Exit Sub before this point.
        MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0098"), MsgBoxStyle.Information, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
    End Sub


    ''' <summary>
    ''' Stops the write button's blinking and restores its normal colour before reading, and holds
    ''' m_bInterfaceLock True for the duration of the read.
    ''' </summary>
    Private Sub cmdConfigLeggi_Click(sender As System.Object, e As System.EventArgs) Handles cmdConfigLeggi.Click
        m_bInterfaceLock = True
        tmrBlinkScriviGeneral.Enabled = False
        cmdConfigScrivi.BackColor = SystemColors.ButtonFace
        cmdConfigScrivi.UseVisualStyleBackColor = True
        Call EseguiLetturaGenerale()
        m_bInterfaceLock = False
    End Sub


    ''' <summary>
    ''' Reads one value of the given kind into oReturnedValue and returns 0 on success. Over TCP it
    ''' drops and reopens the connection to port 502 of InstrumentIP on every call, reads one
    ''' register (two for the double and float kinds) and rebuilds the value from the returned
    ''' bytes; -1 means no data came back. Serial reads are handed to m_objCOMPort.EseguiRichiesta
    ''' with InstrumentNumber.
    ''' </summary>
    Private Function EseguiRichiestaUniversale(ByRef oReturnedValue As Object, iNumRegistro As Int32, oTipoRegistro As tagTipoRegistroModbus) As Int16
        Dim oReadData As Object
        oReadData = Nothing

        If isEthernetInstrument Then
            'For test through COM - ModBus TCP gateway
            InstrumentNumber = 1

            m_objModbusTCPMaster.Disconnect()
            m_objModbusTCPMaster.Connect(InstrumentIP, 502, True)
            Select Case oTipoRegistro
                Case tagTipoRegistroModbus.COIL
                    m_objModbusTCPMaster.ReadCoils(1, CByte(InstrumentNumber), CUShort(iNumRegistro), 1, oReadData)
                Case tagTipoRegistroModbus.DISCRETE_INPUT
                    m_objModbusTCPMaster.ReadDiscreteInputs(1, CByte(InstrumentNumber), CUShort(iNumRegistro), 1, oReadData)
                Case tagTipoRegistroModbus.SIGNED_INPUT_REGISTER, tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER
                    m_objModbusTCPMaster.ReadInputRegister(1, CByte(InstrumentNumber), CUShort(iNumRegistro), 1, oReadData)
                Case tagTipoRegistroModbus.FLOAT_INPUT_REGISTER
                    ' Float and double kinds read two registers, giving the four bytes combined
                    ' below.
                    m_objModbusTCPMaster.ReadInputRegister(1, CByte(InstrumentNumber), CUShort(iNumRegistro), 2, oReadData)
                Case tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER
                    m_objModbusTCPMaster.ReadHoldingRegister(1, CByte(InstrumentNumber), CUShort(iNumRegistro), 1, oReadData)
                Case tagTipoRegistroModbus.DOUBLE_HOLDING_REGISTER_12, tagTipoRegistroModbus.DOUBLE_HOLDING_REGISTER_21
                    m_objModbusTCPMaster.ReadHoldingRegister(1, CByte(InstrumentNumber), CUShort(iNumRegistro), 2, oReadData)
            End Select

            ' A request without reply leaves oReadData Nothing, and oReturnedValue keeps whatever
            ' the caller passed in.
            If oReadData Is Nothing Then
                Return -1
            End If

            Select Case oTipoRegistro
                Case tagTipoRegistroModbus.DOUBLE_HOLDING_REGISTER_12
                    ' Four bytes, most significant first: bytes 00 01 00 02 give 65536 + 2 =
                    ' 65538.
                    oReturnedValue = (oReadData(0) * 16777216.0) + (oReadData(1) * 65536.0) + (oReadData(2) * 256.0) + oReadData(3)
                Case tagTipoRegistroModbus.DOUBLE_HOLDING_REGISTER_21
                    ' Same bytes with the two 16-bit words swapped: 00 01 00 02 give 2 * 65536 + 1
                    ' = 131073.
                    oReturnedValue = (oReadData(2) * 16777216.0) + (oReadData(3) * 65536.0) + (oReadData(0) * 256.0) + oReadData(1)
                Case tagTipoRegistroModbus.FLOAT_INPUT_REGISTER
                    ' The float uses the swapped word order; results under 0.01 in magnitude are
                    ' reported as 0.
                    oReturnedValue = FloatFromLong((oReadData(2) * 16777216.0) + (oReadData(3) * 65536.0) + (oReadData(0) * 256.0) + oReadData(1))
                    If (Math.Abs(oReturnedValue) < 0.01) Then oReturnedValue = 0
                Case tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER
                    oReturnedValue = (oReadData(0) * 256.0) + oReadData(1)
                Case tagTipoRegistroModbus.SIGNED_INPUT_REGISTER, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER
                    oReturnedValue = (oReadData(0) * 256.0) + oReadData(1)
                    ' Two's complement of one register: bytes FF FE give 65534, above 32767, so
                    ' 65534 - 65536 = -2.
                    If (oReturnedValue > 32767) Then oReturnedValue = oReturnedValue - &H10000
                Case tagTipoRegistroModbus.COIL, tagTipoRegistroModbus.DISCRETE_INPUT
                    oReturnedValue = oReadData(0)
            End Select

            Return 0
        End If

        Return m_objCOMPort.EseguiRichiesta(oReturnedValue, InstrumentNumber, iNumRegistro, oTipoRegistro)
    End Function

    ''' <summary>
    ''' Builds a text for a Modbus exception code: 1 to 5 and 0x0A are standard Modbus exception
    ''' codes, 0xFD to 0xFF carry the not-connected, lost-connection and timeout states named in the
    ''' texts, and 6 to 9 add nothing to the prefix.
    ''' </summary>
    Private Sub OnExceptModbusTCP_SCAN(id As UInt16, unit As Byte, [function] As Byte, exception As Byte)
        Dim szMessage As String
        szMessage = "Modbus says error: "
        Select Case exception
            Case &H1
                szMessage += "Illegal function!"
            Case &H2
                szMessage += "Illegal data address!"
            Case &H3
                szMessage += "Illegal data value!"
            Case &H4
                szMessage += "Slave device failure!"
            Case &H5
                szMessage += "Acknowledge!"
            Case &HA
                szMessage += "Gateway path unavailable!"
            Case &HFF
                szMessage += "Slave timed out!"
            Case &HFE
                szMessage += "Connection is lost!"
            Case &HFD
                szMessage += "Not connected!"
            Case &H6, &H9, &H8, &H7 '0110b, 0111b, 1000b, 1001b
        End Select
    End Sub

    ''' <summary>
    ''' Reads the configuration registers one at a time and fills the form controls. A failed read
    ''' shows a message and stops through Exit Sub, leaving the later controls at their earlier
    ''' values; Finally closes the serial port on each exit from the Try.
    ''' </summary>
    Private Sub EseguiLetturaGenerale()
        Dim iLastBaudParitaCode As Int16
        Dim iLastConfigAddress As Int16
        Dim iLastCJCCheckedState As Int16
        Dim iAnalogInputType As Int16
        Dim iLastIIRSteps As Int16
        Dim iLastAnLimitCheckedState As Int16
        ' Holds the whole unsigned register: on the digital models it also carries the inputs.
        Dim iComErrorsCount As Integer
        Dim dtemperatureread As Double

        iLastBaudParitaCode = 0
        dtemperatureread = 0

        Try

            If Not isEthernetInstrument Then
                m_objCOMPort.OpenPort()
            End If

            'LETTURA REGISTRO DI CONFIGURAZIONE BAUDRATE-PARITA-----------------------------------
            If (EseguiRichiestaUniversale(iLastBaudParitaCode, 1, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) <> 0) Then
                MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0039"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                Exit Sub
            End If
            ' Register 1 holds the speed index plus one in its low four bits and the parity index
            ' above them. Example: 35 gives 35 Mod 16 - 1 = 2 and 35 \ 16 = 2. A low nibble of 0
            ' yields -1, which clears the speed selection.
            cmbConfigBaudRate.SelectedIndex = (iLastBaudParitaCode Mod 16) - 1
            cmbConfigParita.SelectedIndex = iLastBaudParitaCode \ 16
            '-------------------------------------------------------------------------------------

            'LETTURA REGISTRO DI INDIRIZZO-------------------------------------------------------
            If (EseguiRichiestaUniversale(iLastConfigAddress, 2, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) <> 0) Then
                MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0039"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                Exit Sub
            Else
                ' The address text is set before iLastConfigAddress is reused below to hold
                ' discrete input 1 on serial instruments.
                txtConfigModbusAddress.Text = CStr(iLastConfigAddress)
                If (Not isEthernetInstrument) Then
                    'LETTURA DISCRETE INPUT DI FUNZIONAMENTO-----------------------------------------
                    If EseguiRichiestaUniversale(iLastConfigAddress, 1, tagTipoRegistroModbus.DISCRETE_INPUT) <> 0 Then
                        MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0039"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                        Exit Sub
                    Else
                        ' Zero turns the indicator red and any other value green;
                        ' cmdConfigScrivi_Click picks its closing message from this colour.
                        If (iLastConfigAddress = 0) Then
                            pctInitState.BackColor = Color.Red
                        Else
                            pctInitState.BackColor = Color.Green
                        End If
                    End If
                End If

                If chkCJC.Enabled Then
                    'LETTURA COIL PER ABILITAZIONE-NON ABILITAZIONE CJC--------------------------------
                    If EseguiRichiestaUniversale(iLastCJCCheckedState, 5, tagTipoRegistroModbus.COIL) = 0 Then
                        ' The box is updated only when the coil read succeeds; a failed read keeps
                        ' its state and shows no message.
                        chkCJC.Checked = True
                        If iLastCJCCheckedState = 0 Then
                            chkCJC.Checked = False
                        End If
                    End If
                End If

                'LETTURA REGISTRO ERRORI-----------------------Tempo Errori ModBus-----------------------------------
                If (EseguiRichiestaUniversale(iComErrorsCount, 4, tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER) <> 0) Then
                    MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0039"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                    Exit Sub
                Else
                    ' The count comes from input register 4, a different Modbus table from coil 4
                    ' read further down.
                    txtComErrorCount.Text = CStr(iComErrorsCount)
                End If

                'LETTURA REGISTRO DI FILTRAGGIO DEL SEGNALE--------------------------------------------
                If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_A OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_V OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4R_SLIM OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V_ETH OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I_ETH OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH Then
                    If (EseguiRichiestaUniversale(iLastIIRSteps, m_btIIRAddress, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) <> 0) Then
                        MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0039"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                        Exit Sub
                    Else
                        ' Shown as steps times 25; the write handler divides by 25 again, so
                        ' remainders below 25 are lost on a round trip.
                        txtCostTempoFiltroIIR.Text = CStr(iLastIIRSteps * 25)
                    End If
                End If

                'LETTURA TEMPERATURA SCHEDA---------------------------------------------------------------------
                If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T OrElse
                   InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH Then
                    ' Only the temperature models read the board temperature, as a two-register
                    ' float; it is shown with up to three decimals, and readings under 0.01 arrive
                    ' as 0.
                    If (EseguiRichiestaUniversale(dtemperatureread, m_btBoardTempAddress, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER) <> 0) Then
                        MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0039"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                        Exit Sub
                    Else
                        txtTemperatura.Text = Format(dtemperatureread, "0.###")
                    End If
                End If

                'LETTURA COIL PER FUNZIONAMENTO ANALOGICA FONDOSCALA/PERCENTUALE--------------------------
                If (EseguiRichiestaUniversale(iLastAnLimitCheckedState, 4, tagTipoRegistroModbus.COIL) = 0) Then
                    ' Any non-zero coil value checks the box.
                    chkAnalogLimit.Checked = (iLastAnLimitCheckedState <> 0)

                    ' The input type is read only for the listed models and only after the coil
                    ' read succeeded; a failed coil read shows the message in the Else branch and
                    ' skips it, without ending the read.
                    If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4R_SLIM OrElse
                       InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM OrElse
                       InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM OrElse
                       InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R OrElse
                       InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T OrElse
                       InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH OrElse
                       InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH Then
                        If (EseguiRichiestaUniversale(iAnalogInputType, m_btAnInputTypeAddress, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) <> 0) Then
                            MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0039"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                            Exit Sub
                        Else
                            ' The register value is used directly as the combo index, matching how
                            ' the write sends SelectedIndex.
                            cmbAnalogInputType.SelectedIndex = iAnalogInputType
                        End If
                    End If
                Else
                    MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0039"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                End If
                '-----------------------------------------------------------------------------------------
            End If

        Catch ex As Exception
            ' Any exception raised in the block shows this general message instead of propagating;
            ' Finally still closes the serial port.
            MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0040"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
        Finally
            If Not isEthernetInstrument Then
                m_objCOMPort.ClosePort()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes one coil or holding register. Returns 0 on success.
    ''' </summary>
    Private Function EseguiScritturaUniversale(iNumRegistro As Byte, iValue As Int32, oTipoRegistro As tagTipoRegistroModbus, Optional isReset As Boolean = False) As Int16
        Dim bValue As Boolean
        Dim bBuffer() As Byte

        m_oConverter.IntegerValue = iValue
        bValue = False

        ' A coil is switched on only by exactly 1; 0 or any other value writes it off over TCP.
        If iValue = 1 Then bValue = True
        m_oConverter.IntegerValue = iValue
        ' The register payload is two bytes taken from the converter after loading iValue; only
        ' the TCP register write uses it.
        bBuffer = New Byte() {m_oConverter.ByteValue2, m_oConverter.ByteValue3}

        If (isEthernetInstrument) Then
            'For test through COM - ModBus TCP gateway
            ' A write that gets no reply returns -1. Writes use unit id 0, while reads use unit id 1.
            Dim btRisultato As Byte() = Nothing
            Select Case oTipoRegistro
                Case tagTipoRegistroModbus.COIL
                    m_objModbusTCPMaster.WriteSingleCoils(0, 0, iNumRegistro, bValue, btRisultato)
                Case tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER
                    m_objModbusTCPMaster.WriteSingleRegister(0, 0, iNumRegistro, bBuffer, btRisultato)
            End Select
            ' Register kinds other than coils and holding registers leave btRisultato Nothing and
            ' so also return -1 over TCP.
            If btRisultato Is Nothing Then Return -1
            Return 0
        End If

        ' The port is opened here for each serial write, even when the caller has already opened
        ' it, as cmdConfigScrivi_Click does.
        If Not isEthernetInstrument Then
            m_objCOMPort.OpenPort()
        End If

        Select Case oTipoRegistro
            Case tagTipoRegistroModbus.COIL, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER
                ' isReset reaches only this serial write; the TCP path above does not use it.
                Return m_objCOMPort.EseguiScrittura(InstrumentNumber, iNumRegistro, iValue, oTipoRegistro, isReset)
            Case Else
                '   SCRITTURA PER TEST & CO
                If (Not isEthernetInstrument) Then
                    ' Over serial, other register types are not sent. The port is
                    ' closed and 0 is returned, so the next holding-register write reopens the
                    ' port through the OpenPort above.
                    m_objCOMPort.ClosePort()
                End If
                Return 0
        End Select
    End Function

End Class

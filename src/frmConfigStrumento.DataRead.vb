' Polls the connected instrument over Modbus and copies the readings onto this form: overload
' flags, board temperature, integer and float analog values, frequencies, counters, and digital
' input and relay states. Every read goes through EseguiRichiestaUniversale, which fills one
' variable and returns MB_PROTOCOL_ERRORS.MB_RET_OK on success. InstrumentType decides which of
' six independent blocks run, and one type can match several of them in sequence. Later blocks
' reuse bits already held in packeval1 and packeval(0), so the block order and the choice of
' buffers matter. The first failed read jumps to RicezionePortataFallita and returns False, and
' controls filled before the failure keep their new values.
Partial Public Class frmConfigStrumento

    ''' <summary>
    ''' Returns True when every read that applies to InstrumentType succeeds and False at the first
    ''' failed read. An instrument code that matches none of the blocks performs no reads and still
    ''' returns True. Within each group the text boxes are written only after all of that group's
    ''' reads succeed, so a group never shows a mix of new and old values. Pictures set by earlier
    ''' groups stay updated even if a later group fails.
    ''' </summary>
    Private Function LettureDati() As Boolean
        ' Status word from input register 3. The first block fills it and the second block reads
        ' it again for channels 5 to 8, so the first block must run before the second for the same
        ' instrument.
        Dim packeval1 As Integer
        ' Scratch integers. packeval(0) holds a digital bit field that is decoded again by later
        ' steps, so nothing between those steps may write to packeval(0).
        Dim packeval(7) As Integer
        ' Float results. The array is sized for eight entries because the 16-input group reads
        ' eight frequencies in one pass. The other groups use only entries 0 to 3.
        Dim packevalFloat(7) As Double
        ' Counter values from holding registers. Kept separate from packeval so that reading
        ' counters does not overwrite the digital bit field in packeval(0).
        Dim packeval_c(7) As Integer

        ' The first analog block covers 13 instrument codes. It reads the overload status word,
        ' the temperature on the four T codes, then four integer channels and four float channels.
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_V) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_A) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4R_SLIM) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V_ETH) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I_ETH) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH) Then
            'analoghe in voltaggio e corrente ed alcuni analoghe diretto in corrente
            If (EseguiRichiestaUniversale(packeval1, 3, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER) = MB_PROTOCOL_ERRORS.MB_RET_OK) Then
                ' Bits 1 to 4 of the status word (masks 2, 4, 8 and 16) drive overload pictures 1
                ' to 4. The value is not shifted, so SwitchColor_Digital gets 0 or the mask
                ' itself. For example, status 6 gives 2 for picture 1, 4 for picture 2 and 0 for
                ' the other two.
                SwitchColor_Digital(pctAnalogOverload1, packeval1 And 2, True)
                SwitchColor_Digital(pctAnalogOverload2, packeval1 And 4, True)
                SwitchColor_Digital(pctAnalogOverload3, packeval1 And 8, True)
                SwitchColor_Digital(pctAnalogOverload4, packeval1 And 16, True)
                'lettura delle temperature che ci sono solo nei termoreg
                If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH) Then
                    ' The temperature register address comes from m_btBoardTempAddress rather than
                    ' a fixed number. A failure here aborts the method before any channel is read.
                    If (EseguiRichiestaUniversale(packevalFloat(0), m_btBoardTempAddress, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                        ' The "0.###" format shows up to three decimals and drops trailing zeros.
                        ' For example, 23.45678 becomes "23.457" and 20.0 becomes "20".
                        txtTemperatura.Text = Format(packevalFloat(0), "0.###")
                    Else
                        ' Every GoTo RicezionePortataFallita leaves the method with False. Nothing
                        ' after the failing read runs, including the blocks for other instrument
                        ' groups.
                        GoTo RicezionePortataFallita
                    End If
                End If

                ' The coil at address 5 must be read successfully before the channel registers are
                ' read. Its value lands in packeval(0), and the next read overwrites it at once.
                If (EseguiRichiestaUniversale(packeval(0), 5, tagTipoRegistroModbus.COIL)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                    ' Signed input registers 7 to 10 are read into packeval(0) to packeval(3), one
                    ' per channel. The nesting means each read runs only if the previous one
                    ' succeeded.
                    If (EseguiRichiestaUniversale(packeval(0), 7, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                        If (EseguiRichiestaUniversale(packeval(1), 8, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                            If (EseguiRichiestaUniversale(packeval(2), 9, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                If (EseguiRichiestaUniversale(packeval(3), 10, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then

                                    ' The Integer is converted to text implicitly, which compiles
                                    ' only with Option Strict Off. Negative readings appear with
                                    ' their sign because the registers are read as signed.
                                    txtAnalogIntRead1.Text = packeval(0)
                                    txtAnalogIntRead2.Text = packeval(1)
                                    txtAnalogIntRead3.Text = packeval(2)
                                    txtAnalogIntRead4.Text = packeval(3)

                                    'analogica float
                                    If (EseguiRichiestaUniversale(packevalFloat(0), m_btFloatInputAddress(0), tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then 'legge  l'analogica float
                                        If (EseguiRichiestaUniversale(packevalFloat(1), m_btFloatInputAddress(1), tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then 'legge  l'analogica float
                                            If (EseguiRichiestaUniversale(packevalFloat(2), m_btFloatInputAddress(2), tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then 'legge  l'analogica float
                                                If (EseguiRichiestaUniversale(packevalFloat(3), m_btFloatInputAddress(3), tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then 'legge  l'analogica float
                                                    ' The four float addresses come from
                                                    ' m_btFloatInputAddress(0) to (3). Entries (4) to
                                                    ' (7) are used by the second block for channels 5 to
                                                    ' 8.
                                                    txtAnalogFloatRead1.Text = Format(packevalFloat(0), "0.###")
                                                    txtAnalogFloatRead2.Text = Format(packevalFloat(1), "0.###")
                                                    txtAnalogFloatRead3.Text = Format(packevalFloat(2), "0.###")
                                                    txtAnalogFloatRead4.Text = Format(packevalFloat(3), "0.###")
                                                Else
                                                    ' Each nested Else repeats the same jump, so a
                                                    ' failure at any depth ends the method in the same
                                                    ' way.
                                                    GoTo RicezionePortataFallita
                                                End If
                                            Else
                                                GoTo RicezionePortataFallita
                                            End If
                                        Else
                                            GoTo RicezionePortataFallita
                                        End If
                                    Else
                                        GoTo RicezionePortataFallita
                                    End If
                                Else
                                    GoTo RicezionePortataFallita
                                End If
                            Else
                                GoTo RicezionePortataFallita
                            End If
                        Else
                            GoTo RicezionePortataFallita
                        End If
                    Else
                        GoTo RicezionePortataFallita
                    End If
                Else
                    GoTo RicezionePortataFallita
                End If
            Else
                ' If register 3 cannot be read, no overload, temperature or channel value is
                ' touched for this instrument.
                GoTo RicezionePortataFallita
            End If

        End If

        ' The second analog block runs for the eight 8-channel codes. All of them also matched the
        ' first block, so packeval1 already holds register 3 here.
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V_ETH) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I_ETH) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH) Then
            ' Bits 9 to 12 of the same status word (masks 512, 1024, 2048 and 4096) drive overload
            ' pictures 5 to 8. No new read is made. For example, status 1024 lights only picture
            ' 6, and the value passed is 1024.
            SwitchColor_Digital(pctAnalogOverload5, packeval1 And 512, 1)
            SwitchColor_Digital(pctAnalogOverload6, packeval1 And 1024, 1)
            SwitchColor_Digital(pctAnalogOverload7, packeval1 And 2048, 1)
            SwitchColor_Digital(pctAnalogOverload8, packeval1 And 4096, 1)
            ' Channels 5 to 8 use signed input registers 11 to 14. They reuse packeval(0) to (3),
            ' which is safe because channels 1 to 4 were already shown.
            If (EseguiRichiestaUniversale(packeval(0), 11, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                If (EseguiRichiestaUniversale(packeval(1), 12, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                    If (EseguiRichiestaUniversale(packeval(2), 13, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                        If (EseguiRichiestaUniversale(packeval(3), 14, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then

                            txtAnalogIntRead5.Text = packeval(0)
                            txtAnalogIntRead6.Text = packeval(1)
                            txtAnalogIntRead7.Text = packeval(2)
                            txtAnalogIntRead8.Text = packeval(3)
                            'analogica float

                            If (EseguiRichiestaUniversale(packevalFloat(0), m_btFloatInputAddress(4), tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then 'legge  l'analogica float
                                ' Float channels 5 to 8 are read from m_btFloatInputAddress(4) to
                                ' (7) into packevalFloat(0) to (3), overwriting the values already
                                ' displayed for channels 1 to 4.
                                If (EseguiRichiestaUniversale(packevalFloat(1), m_btFloatInputAddress(5), tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then 'legge  l'analogica float
                                    If (EseguiRichiestaUniversale(packevalFloat(2), m_btFloatInputAddress(6), tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then 'legge  l'analogica float
                                        If (EseguiRichiestaUniversale(packevalFloat(3), m_btFloatInputAddress(7), tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then 'legge  l'analogica float
                                            ' These four text boxes are written only after all
                                            ' four float reads succeed.
                                            txtAnalogFloatRead5.Text = Format(packevalFloat(0), "0.###")
                                            txtAnalogFloatRead6.Text = Format(packevalFloat(1), "0.###")
                                            txtAnalogFloatRead7.Text = Format(packevalFloat(2), "0.###")
                                            txtAnalogFloatRead8.Text = Format(packevalFloat(3), "0.###")
                                        Else
                                            GoTo RicezionePortataFallita
                                        End If
                                    Else
                                        GoTo RicezionePortataFallita
                                    End If
                                Else
                                    GoTo RicezionePortataFallita
                                End If
                            Else
                                GoTo RicezionePortataFallita
                            End If
                        Else
                            GoTo RicezionePortataFallita
                        End If
                    Else
                        GoTo RicezionePortataFallita
                    End If
                Else
                    GoTo RicezionePortataFallita
                End If
            Else
                GoTo RicezionePortataFallita
            End If

        End If
        ' The digital input block covers seven codes. Inputs 1 to 4 come from input register 4,
        ' and the codes with more inputs add inputs 5 to 8 and, for 16-input codes, inputs 9 to
        ' 16, each with frequencies and counters.
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_MIX) Then
            ' Register 4 stays in packeval(0) for the whole block. Frequencies and counters go
            ' into other arrays so that inputs 5 to 16 can still be decoded from it later.
            If (EseguiRichiestaUniversale(packeval(0), 4, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                ' Because / binds tighter than And, the mask is 32768 / m_iBitfixer, and the
                ' result is shifted right by 15 - m_iBitfixerLog. With m_iBitfixer 1 and
                ' m_iBitfixerLog 0, register &H8000 gives 32768 >> 15 = 1. With 16 and 4, the mask
                ' is 2048 and the shift is 11, so bit 11 is tested. The result is exactly 0 or 1
                ' only when m_iBitfixer equals 2 raised to m_iBitfixerLog.
                SwitchColor_Digital(pctDigitalInputValue1, (packeval(0) And 32768 / m_iBitfixer) >> (15 - m_iBitfixerLog), 0)
                SwitchColor_Digital(pctDigitalInputValue2, (packeval(0) And 16384 / m_iBitfixer) >> (14 - m_iBitfixerLog), 0)
                SwitchColor_Digital(pctDigitalInputValue3, (packeval(0) And 8192 / m_iBitfixer) >> (13 - m_iBitfixerLog), 0)
                SwitchColor_Digital(pctDigitalInputValue4, (packeval(0) And 4096 / m_iBitfixer) >> (12 - m_iBitfixerLog), 0)

                'lettura contatori allarme
                If (EseguiRichiestaUniversale(packevalFloat(0), 7, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                    ' Frequencies 1 to 4 are float input registers 7, 9, 11 and 13. The addresses
                    ' advance by two because each 32-bit float spans two 16-bit Modbus registers.
                    If (EseguiRichiestaUniversale(packevalFloat(1), 9, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                        If (EseguiRichiestaUniversale(packevalFloat(2), 11, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                            If (EseguiRichiestaUniversale(packevalFloat(3), 13, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                ' Frequencies 1 to 4 are shown only after all four reads succeed,
                                ' with up to three decimals.
                                txtFreq1.Text = Format(packevalFloat(0), "0.###")
                                txtFreq2.Text = Format(packevalFloat(1), "0.###")
                                txtFreq3.Text = Format(packevalFloat(2), "0.###")
                                txtFreq4.Text = Format(packevalFloat(3), "0.###")
                            Else
                                GoTo RicezionePortataFallita
                            End If
                        Else
                            GoTo RicezionePortataFallita
                        End If
                    Else
                        GoTo RicezionePortataFallita
                    End If
                Else
                    GoTo RicezionePortataFallita
                End If

                ' Counters 1 to 4 are unsigned holding registers 9 to 12, read into packeval_c(0)
                ' to (3).
                If (EseguiRichiestaUniversale(packeval_c(0), 9, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                    If (EseguiRichiestaUniversale(packeval_c(1), 10, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                        If (EseguiRichiestaUniversale(packeval_c(2), 11, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                            If (EseguiRichiestaUniversale(packeval_c(3), 12, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                ' The counters are shown as plain integers, again through implicit
                                ' conversion to text.
                                txtCounter1.Text = packeval_c(0)
                                txtCounter2.Text = packeval_c(1)
                                txtCounter3.Text = packeval_c(2)
                                txtCounter4.Text = packeval_c(3)
                                ' The codes with four inputs are left out of this step, so only
                                ' the five codes listed here decode inputs 5 to 8 from register 4
                                ' and read their frequencies and counters.
                                If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH) Then
                                    SwitchColor_Digital(pctDigitalInputValue5, (packeval(0) And 2048 / m_iBitfixer) >> (11 - m_iBitfixerLog), 0)
                                    SwitchColor_Digital(pctDigitalInputValue6, (packeval(0) And 1024 / m_iBitfixer) >> (10 - m_iBitfixerLog), 0)
                                    SwitchColor_Digital(pctDigitalInputValue7, (packeval(0) And 512 / m_iBitfixer) >> (9 - m_iBitfixerLog), 0)
                                    SwitchColor_Digital(pctDigitalInputValue8, (packeval(0) And 256 / m_iBitfixer) >> (8 - m_iBitfixerLog), 0)

                                    'lettura contatori allarme
                                    If (EseguiRichiestaUniversale(packevalFloat(0), 15, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                        ' Frequencies 5 to 8 continue the two-register stride at
                                        ' addresses 15, 17, 19 and 21.
                                        If (EseguiRichiestaUniversale(packevalFloat(1), 17, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                            If (EseguiRichiestaUniversale(packevalFloat(2), 19, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                If (EseguiRichiestaUniversale(packevalFloat(3), 21, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                    txtFreq5.Text = Format(packevalFloat(0), "0.###")
                                                    txtFreq6.Text = Format(packevalFloat(1), "0.###")
                                                    txtFreq7.Text = Format(packevalFloat(2), "0.###")
                                                    txtFreq8.Text = Format(packevalFloat(3), "0.###")
                                                Else
                                                    GoTo RicezionePortataFallita
                                                End If
                                            Else
                                                GoTo RicezionePortataFallita
                                            End If
                                        Else
                                            GoTo RicezionePortataFallita
                                        End If
                                    Else
                                        GoTo RicezionePortataFallita
                                    End If

                                    ' Counters 5 to 8 are holding registers 13 to 16, stored in
                                    ' packeval_c(4) to (7) so that counters 1 to 4 are not
                                    ' overwritten.
                                    If (EseguiRichiestaUniversale(packeval_c(4), 13, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                        If (EseguiRichiestaUniversale(packeval_c(5), 14, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                            If (EseguiRichiestaUniversale(packeval_c(6), 15, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                If (EseguiRichiestaUniversale(packeval_c(7), 16, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                    txtCounter5.Text = packeval_c(4)
                                                    txtCounter6.Text = packeval_c(5)
                                                    txtCounter7.Text = packeval_c(6)
                                                    txtCounter8.Text = packeval_c(7)
                                                Else
                                                    GoTo RicezionePortataFallita
                                                End If
                                            Else
                                                GoTo RicezionePortataFallita
                                            End If
                                        Else
                                            GoTo RicezionePortataFallita
                                        End If
                                    Else
                                        GoTo RicezionePortataFallita
                                    End If
                                End If
                                ' Only the two 16-input codes decode the low byte of register 4
                                ' and read eight more frequencies and eight more counters.
                                If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH) Then
                                    ' The low byte is tested without m_iBitfixer: mask 128 shifted
                                    ' by 7 gives 0 or 1. For example, register &H0081 lights input
                                    ' 9 (bit 7) and input 16 (bit 0).
                                    SwitchColor_Digital(pctDigitalInputValue9, (packeval(0) And 128) >> (7), 0)
                                    SwitchColor_Digital(pctDigitalInputValue10, (packeval(0) And 64) >> (6), 0)
                                    SwitchColor_Digital(pctDigitalInputValue11, (packeval(0) And 32) >> (5), 0)
                                    SwitchColor_Digital(pctDigitalInputValue12, (packeval(0) And 16) >> (4), 0)
                                    SwitchColor_Digital(pctDigitalInputValue13, (packeval(0) And 8) >> (3), 0)
                                    SwitchColor_Digital(pctDigitalInputValue14, (packeval(0) And 4) >> (2), 0)
                                    SwitchColor_Digital(pctDigitalInputValue15, (packeval(0) And 2) >> (1), 0)
                                    SwitchColor_Digital(pctDigitalInputValue16, packeval(0) And 1, 0)

                                    'altri otto ingressi freq su 24
                                    'lettura contatori allarme
                                    If (EseguiRichiestaUniversale(packevalFloat(0), 23, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                        ' Frequencies 9 to 16 are float registers 23 to 37, step
                                        ' two, and they fill all eight slots of packevalFloat. All
                                        ' eight must succeed before any of them is shown.
                                        If (EseguiRichiestaUniversale(packevalFloat(1), 25, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                            If (EseguiRichiestaUniversale(packevalFloat(2), 27, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                If (EseguiRichiestaUniversale(packevalFloat(3), 29, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                    If (EseguiRichiestaUniversale(packevalFloat(4), 31, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                        If (EseguiRichiestaUniversale(packevalFloat(5), 33, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                            If (EseguiRichiestaUniversale(packevalFloat(6), 35, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                                If (EseguiRichiestaUniversale(packevalFloat(7), 37, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                                    txtFreq9.Text = Format(packevalFloat(0), "0.###")
                                                                    txtFreq10.Text = Format(packevalFloat(1), "0.###")
                                                                    txtFreq11.Text = Format(packevalFloat(2), "0.###")
                                                                    txtFreq12.Text = Format(packevalFloat(3), "0.###")
                                                                    txtFreq13.Text = Format(packevalFloat(4), "0.###")
                                                                    txtFreq14.Text = Format(packevalFloat(5), "0.###")
                                                                    txtFreq15.Text = Format(packevalFloat(6), "0.###")
                                                                    txtFreq16.Text = Format(packevalFloat(7), "0.###")
                                                                Else
                                                                    GoTo RicezionePortataFallita
                                                                End If
                                                            Else
                                                                GoTo RicezionePortataFallita
                                                            End If
                                                        Else
                                                            GoTo RicezionePortataFallita
                                                        End If
                                                    Else
                                                        GoTo RicezionePortataFallita
                                                    End If
                                                Else
                                                    GoTo RicezionePortataFallita
                                                End If
                                            Else
                                                GoTo RicezionePortataFallita
                                            End If
                                        Else
                                            GoTo RicezionePortataFallita
                                        End If
                                    Else
                                        GoTo RicezionePortataFallita
                                    End If

                                    ' Counters 9 to 16 are holding registers 17 to 24. They reuse
                                    ' all of packeval_c, which is safe because counters 1 to 8
                                    ' have already been written to their text boxes.
                                    If (EseguiRichiestaUniversale(packeval_c(0), 17, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                        If (EseguiRichiestaUniversale(packeval_c(1), 18, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                            If (EseguiRichiestaUniversale(packeval_c(2), 19, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                If (EseguiRichiestaUniversale(packeval_c(3), 20, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                    If (EseguiRichiestaUniversale(packeval_c(4), 21, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                        If (EseguiRichiestaUniversale(packeval_c(5), 22, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                            If (EseguiRichiestaUniversale(packeval_c(6), 23, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                                If (EseguiRichiestaUniversale(packeval_c(7), 24, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then
                                                                    txtCounter9.Text = packeval_c(0)
                                                                    txtCounter10.Text = packeval_c(1)
                                                                    txtCounter11.Text = packeval_c(2)
                                                                    txtCounter12.Text = packeval_c(3)
                                                                    txtCounter13.Text = packeval_c(4)
                                                                    txtCounter14.Text = packeval_c(5)
                                                                    txtCounter15.Text = packeval_c(6)
                                                                    txtCounter16.Text = packeval_c(7)
                                                                Else
                                                                    GoTo RicezionePortataFallita
                                                                End If
                                                            Else
                                                                GoTo RicezionePortataFallita
                                                            End If
                                                        Else
                                                            GoTo RicezionePortataFallita
                                                        End If
                                                    Else
                                                        GoTo RicezionePortataFallita
                                                    End If
                                                Else
                                                    GoTo RicezionePortataFallita
                                                End If
                                            Else
                                                GoTo RicezionePortataFallita
                                            End If
                                        Else
                                            GoTo RicezionePortataFallita
                                        End If
                                    Else
                                        GoTo RicezionePortataFallita
                                    End If
                                End If

                            Else
                                ' Failure to read counter 4, 3, 2 or 1 lands in this chain and
                                ' skips inputs 5 to 16 as well.
                                GoTo RicezionePortataFallita
                            End If
                        Else
                            GoTo RicezionePortataFallita
                        End If
                    Else
                        GoTo RicezionePortataFallita
                    End If
                Else
                    GoTo RicezionePortataFallita
                End If
            Else
                ' If register 4 itself cannot be read, no input picture, frequency or counter is
                ' updated for this instrument.
                GoTo RicezionePortataFallita
            End If
        End If

        ' This block reads input register 5 as one bit field for the seven codes listed. Depending
        ' on the code, it sets pictures 5 to 8, 9 to 16, or 1 to 4.
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_MIX) Then
            'legge il byte field che comprende gli ingressi 16-9  e 4-1
            If (EseguiRichiestaUniversale(packeval(0), 5, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER)) = MB_PROTOCOL_ERRORS.MB_RET_OK Then 'legge gli ingressi 16-1
                ' The two 4I4O codes and the two 16O codes take pictures 5 to 8 from bits 11 to 8
                ' of register 5 with the m_iBitfixer scaling. For the 4I4O codes, pictures 1 to 4
                ' were already set from register 4 in the previous block.
                If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_MIX) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O) Then
                    ' Same mask and shift arithmetic as for inputs 1 to 4, applied to register 5
                    ' in packeval(0), which has now replaced the register 4 value.
                    SwitchColor_Digital(pctDigitalInputValue5, (packeval(0) And 2048 / m_iBitfixer) >> (11 - m_iBitfixerLog), False)
                    SwitchColor_Digital(pctDigitalInputValue6, (packeval(0) And 1024 / m_iBitfixer) >> (10 - m_iBitfixerLog), False)
                    SwitchColor_Digital(pctDigitalInputValue7, (packeval(0) And 512 / m_iBitfixer) >> (9 - m_iBitfixerLog), False)
                    SwitchColor_Digital(pctDigitalInputValue8, (packeval(0) And 256 / m_iBitfixer) >> (8 - m_iBitfixerLog), False)
                End If

                ' The 8I8O codes and the 16O codes take pictures 9 to 16 from the low byte of
                ' register 5. For the 8I8O codes, pictures 1 to 8 keep the values decoded from
                ' register 4.
                If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH) Then
                    ' Mask 128 shifted by 7 yields 0 or 1. For example, register value &H0040 sets
                    ' picture 10 and clears the other seven.
                    SwitchColor_Digital(pctDigitalInputValue9, (packeval(0) And 128) >> (7), False)
                    SwitchColor_Digital(pctDigitalInputValue10, (packeval(0) And 64) >> (6), False)
                    SwitchColor_Digital(pctDigitalInputValue11, (packeval(0) And 32) >> (5), False)
                    SwitchColor_Digital(pctDigitalInputValue12, (packeval(0) And 16) >> (4), False)
                    SwitchColor_Digital(pctDigitalInputValue13, (packeval(0) And 8) >> (3), False)
                    SwitchColor_Digital(pctDigitalInputValue14, (packeval(0) And 4) >> (2), False)
                    SwitchColor_Digital(pctDigitalInputValue15, (packeval(0) And 2) >> (1), False)
                    SwitchColor_Digital(pctDigitalInputValue16, packeval(0) And 1, False)
                End If

                If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH) Then
                    ' Only the 16O codes take pictures 1 to 4 from the top bits, without
                    ' m_iBitfixer. If the signed read returns a negative value, masking with 32768
                    ' still isolates bit 15, so &H8000 gives 1 for picture 1.
                    SwitchColor_Digital(pctDigitalInputValue1, (packeval(0) And 32768) >> 15, False)
                    SwitchColor_Digital(pctDigitalInputValue2, (packeval(0) And 16384) >> 14, False)
                    SwitchColor_Digital(pctDigitalInputValue3, (packeval(0) And 8192) >> 13, False)
                    SwitchColor_Digital(pctDigitalInputValue4, (packeval(0) And 4096) >> 12, False)
                End If
            Else
                ' A failed read of register 5 aborts the method before any relay state is read.
                GoTo RicezionePortataFallita
            End If
        End If
        ' The three SLIM digital codes read relay outputs 1 and 2 from input register 6. Two of
        ' these codes were already handled in the blocks above, and this read runs after them.
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM) Then

            ' Here the test is inverted: any result other than MB_RET_OK jumps to the failure
            ' label instead of nesting.
            If (EseguiRichiestaUniversale(packeval(0), 6, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER)) <> MB_PROTOCOL_ERRORS.MB_RET_OK Then
                GoTo RicezionePortataFallita
            End If
            ' Bits 7 and 6 of register 6 map to relays 1 and 2. For example, a value of 192 lights
            ' both.
            SwitchColor_Digital(pctReleOutput1, (packeval(0) And 128) >> (7), False)
            SwitchColor_Digital(pctReleOutput2, (packeval(0) And 64) >> (6), False)
        End If
        ' The two RLY codes match none of the earlier blocks, so this is the only read made for
        ' them.
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY) Or (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY_ETH) Then
            ' Register 5 is read here as an unsigned input register, unlike the signed read of the
            ' same address in the digital block.
            If (EseguiRichiestaUniversale(packeval(0), 5, tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER)) <> MB_PROTOCOL_ERRORS.MB_RET_OK Then
                GoTo RicezionePortataFallita
            End If
            ' The low byte maps bit 7 to relay 1 down to bit 0 to relay 8. For example, a value of
            ' 5 lights relays 6 and 8.
            SwitchColor_Digital(pctReleOutput1, (packeval(0) And 128) >> (7), False)
            SwitchColor_Digital(pctReleOutput2, (packeval(0) And 64) >> (6), False)
            SwitchColor_Digital(pctReleOutput3, (packeval(0) And 32) >> (5), False)
            SwitchColor_Digital(pctReleOutput4, (packeval(0) And 16) >> (4), False)
            SwitchColor_Digital(pctReleOutput5, (packeval(0) And 8) >> (3), False)
            SwitchColor_Digital(pctReleOutput6, (packeval(0) And 4) >> (2), False)
            SwitchColor_Digital(pctReleOutput7, (packeval(0) And 2) >> (1), False)
            SwitchColor_Digital(pctReleOutput8, packeval(0) And 1, False)
        End If

        ' This point is reached only when every read required for the instrument code has
        ' succeeded, or when the code matched no block.
        Return True

        ' Single exit for every failed read. No control is reset here, so values already shown
        ' remain on screen.
        RicezionePortataFallita:
        Return False

    End Function
End Class

' Reads configuration and live measurements from a Modbus instrument into the form's controls,
' always via EseguiRichiestaUniversale on m_objCOMPort and InstrumentNumber, treating a return of
' 0 as success. EseguiLetturaGenerale reads holding registers once, picking registers by
' InstrumentType, and the first failed request jumps to a single error message. LettureDati reads
' input registers (overload bits, float input values, output values) without showing messages and
' reports success through its Boolean result. Both rely on per-form register numbers and counts
' (m_btRegistroIIR, m_btRegistroAntirimbalzo, m_btRegistriIngressi, m_btRegistriUscite,
' m_btNumIngressi, m_btNumUscite) holding valid values before they run.
Partial Public Class frmConfigConvertitore

#Region "Operazioni al caricamento della form"

    ''' <summary>
    ''' Esegue alcune letture prima di mostrare a video la form
    ''' </summary>
    Private Sub EseguiLetturaGenerale()
        ' Shared by every request below; after each successful call the code reads it as that
        ' request's result, so each read overwrites the previous one.
        Dim iVal As Integer = 0

        Try
            If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK_FREQ) Then

                If (EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, iVal, 1, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = 0) Then
                    'Baudrate e parità
                    cmbConfigBaudRate.SelectedIndex = (iVal Mod 16) - 1
                    ' Register 1 packs two settings: the remainder mod 16 is a 1-based baud-rate
                    ' code, the quotient is the parity index. Example: 35 gives 35 Mod 16 = 3, so
                    ' index 2, and 35 \ 16 = 2. An index outside the combo's range throws and ends
                    ' in the Catch below.
                    cmbConfigParita.SelectedIndex = iVal \ 16

                    If (EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, iVal, 2, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = 0) Then
                        'Indirizzo Modbus
                        txtConfigModbusAddress.Text = iVal
                    Else
                        ' Jumps into the Else branch that holds lblQuit, so every later read is
                        ' skipped and the read-error message is shown once.
                        GoTo lblQuit
                    End If
                Else
                    ' A failed read of register 1 also skips the Modbus address read.
                    GoTo lblQuit
                End If
            End If

            If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U Or
                InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U_NDP Or
                InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1U_LP Or
                InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1U_LP_NDP Or
                InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U_AC Or
                InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U_AC_NDP) Then

                ' Register 11 decides between two mutually exclusive options: 1 checks
                ' cold-junction compensation, any other value checks 2-wire resistance
                ' measurement.
                If (EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, iVal, 11, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = 0) Then
                    'Tipo di misura e compensazione giunto freddo
                    If (iVal = 1) Then
                        chkCompensGiuntoFreddo1.Checked = True
                        chkMisuraRes2fili1.Checked = False
                    Else
                        chkCompensGiuntoFreddo1.Checked = False
                        chkMisuraRes2fili1.Checked = True
                    End If
                Else
                    GoTo lblQuit
                End If
            End If

            If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM Or
                InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2T Or
                InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKDT_SLIM Or
                InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKU_SLIM) Then

                ' Enabled before the read, so the checkbox stays usable even when the request
                ' fails.
                chkCompensGiuntoFreddo1.Enabled = True

                If (EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, iVal, 12, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = 0) Then
                    'Compensazione giunto freddo 1
                    If (iVal = 1) Then
                        chkCompensGiuntoFreddo1.Checked = True
                    Else
                        chkCompensGiuntoFreddo1.Checked = False
                    End If

                    ' Only EK2T has a second channel, read from register 13 after register 12
                    ' succeeds.
                    If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2T) Then

                        chkCompensGiuntoFreddo2.Enabled = True

                        If (EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, iVal, 13, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = 0) Then
                            'Compensazione giunto freddo 2
                            If (iVal = 1) Then
                                chkCompensGiuntoFreddo2.Checked = True
                            Else
                                chkCompensGiuntoFreddo2.Checked = False
                            End If
                        Else
                            GoTo lblQuit
                        End If
                    End If
                Else
                    GoTo lblQuit
                End If

            End If

            ' Read for every instrument type; the raw value is scaled by 25 for display, e.g. raw
            ' 4 shows 100.
            If (EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, iVal, m_btRegistroIIR, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = 0) Then
                txtCostTempoFiltroIIR.Text = (iVal * 25)
                If (EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, iVal, m_btRegistroAntirimbalzo, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = 0) Then
                    'Anti-rimbalzo
                    txtTempoFiltroAntirimbalzo.Text = iVal
                Else
' Common target of every failure path in this method; controls already filled before the failure
' keep their new values.
lblQuit:
                    MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0039"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                End If
            Else
                GoTo lblQuit
            End If
        Catch olderr As Exception
            ' Any exception, such as an out-of-range SelectedIndex, lands here with a different
            ' message than a failed request.
            MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0040"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the status read and every input and output read succeed; it shows no
    ''' message and has no Catch, so exceptions reach the caller.
    ''' </summary>
    Private Function LettureDati() As Boolean
        Dim iVal As Integer = 0
        Dim dVal As Double = 0

        Dim nIdx As Integer

        ' Input register 2 is a bit field; each overload indicator is passed the masked value,
        ' which is zero when its bit is clear.
        If (EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, iVal, 2, tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER) = 0) Then
            'Stati ingressi
            Select Case InstrumentType
                Case tagHWCODE_EpikInstrument.HWCODE_EKR_SLIM, tagHWCODE_EpikInstrument.HWCODE_EKA_SLIM, tagHWCODE_EpikInstrument.HWCODE_EKD_R, tagHWCODE_EpikInstrument.HWCODE_EKD_A, tagHWCODE_EpikInstrument.HWCODE_EK1NR_SLIM, tagHWCODE_EpikInstrument.HWCODE_EK1NR_LP_SLIM
                    Call SwitchColor_Digital_Custom(pctOverload1, iVal And &H2, Color.LightGray, Color.Red)
                Case tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM, tagHWCODE_EpikInstrument.HWCODE_EKD_T
                    ' On these types, bit 0x40 belongs to channel 1 and 0x2 to channel 2, unlike
                    ' the R/A types, which start at 0x2.
                    Call SwitchColor_Digital_Custom(pctOverload1, iVal And &H40, Color.LightGray, Color.Red)
                    Call SwitchColor_Digital_Custom(pctOverload2, iVal And &H2, Color.LightGray, Color.Red)
                Case tagHWCODE_EpikInstrument.HWCODE_EK2R, tagHWCODE_EpikInstrument.HWCODE_EK2A
                    Call SwitchColor_Digital_Custom(pctOverload1, iVal And &H2, Color.LightGray, Color.Red)
                    Call SwitchColor_Digital_Custom(pctOverload2, iVal And &H4, Color.LightGray, Color.Red)
                Case tagHWCODE_EpikInstrument.HWCODE_EK2T
                    Call SwitchColor_Digital_Custom(pctOverload1, iVal And &H40, Color.LightGray, Color.Red)
                    Call SwitchColor_Digital_Custom(pctOverload2, iVal And &H2, Color.LightGray, Color.Red)
                    ' Example: status 0x42 on EK2T gives non-zero values for indicators 1 and 2
                    ' and zero for indicator 3.
                    Call SwitchColor_Digital_Custom(pctOverload3, iVal And &H4, Color.LightGray, Color.Red)
                Case Else
                    ' Default layout covers six indicators on bits 0x2 through 0x40; bit 0x1 is
                    ' not used.
                    Call SwitchColor_Digital_Custom(pctOverload1, iVal And &H2, Color.LightGray, Color.Red)
                    Call SwitchColor_Digital_Custom(pctOverload2, iVal And &H4, Color.LightGray, Color.Red)
                    Call SwitchColor_Digital_Custom(pctOverload3, iVal And &H8, Color.LightGray, Color.Red)
                    Call SwitchColor_Digital_Custom(pctOverload4, iVal And &H10, Color.LightGray, Color.Red)
                    Call SwitchColor_Digital_Custom(pctOverload5, iVal And &H20, Color.LightGray, Color.Red)
                    Call SwitchColor_Digital_Custom(pctOverload6, iVal And &H40, Color.LightGray, Color.Red)
            End Select

            'INPUT
            For nIdx = 0 To (m_btNumIngressi - 1)
                ' Each input is read as a float and shown with three decimals; indexes above 5 are
                ' read but shown nowhere. A failure returns False, leaving earlier fields already
                ' updated.
                If (EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, dVal, m_btRegistriIngressi(nIdx), tagTipoRegistroModbus.FLOAT_INPUT_REGISTER) = 0) Then
                    Select Case nIdx
                        Case 0
                            txtInputRead1.Text = Format(dVal, "0.000")
                        Case 1
                            txtInputRead2.Text = Format(dVal, "0.000")
                        Case 2
                            txtInputRead3.Text = Format(dVal, "0.000")
                        Case 3
                            txtInputRead4.Text = Format(dVal, "0.000")
                        Case 4
                            txtInputRead5.Text = Format(dVal, "0.000")
                        Case 5
                            txtInputRead6.Text = Format(dVal, "0.000")
                    End Select
                Else
                    GoTo lblQuit
                End If
            Next

            'OUTPUT
            For nIdx = 0 To (m_btNumUscite - 1)
                iVal = 0
                ' Output slots map by position: 0 current 1, 1 voltage 1, 2 current 2, 3 voltage
                ' 2, 4 current 3, 5 current 4, 6 frequency, so the register table must follow this
                ' order.
                If (EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, iVal, m_btRegistriUscite(nIdx), tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER) = 0) Then
                    Select Case nIdx
                        Case 0
                            txtOutputCurrVal1.Text = iVal
                        Case 1
                            txtOutputTensVal1.Text = iVal
                        Case 2
                            txtOutputCurrVal2.Text = iVal
                        Case 3
                            txtOutputTensVal2.Text = iVal
                        Case 4
                            txtOutputCurrVal3.Text = iVal
                        Case 5
                            txtOutputCurrVal4.Text = iVal
                        Case 6
                            txtOutputFreqVal.Text = iVal
                    End Select
                Else
                    GoTo lblQuit
                End If
            Next

            ' With both counts at zero, the loops are skipped and only the status read decides the
            ' result.
            Return True
        End If
lblQuit:
        ' Reached when the status read fails or when any input or output read jumps here.
        Return False
    End Function

#End Region

End Class

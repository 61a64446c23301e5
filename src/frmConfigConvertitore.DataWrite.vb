' Writes the converter configuration on the form to the connected instrument once the user
' confirms. The handler first normalizes and clamps the form's numeric fields in place. It then
' resolves the input code and alarm type from the global lookup tables and opens m_objCOMPort.
' Next it sends a series of EseguiScritturaUniversale register writes whose register numbers and
' value types depend on InstrumentType. A shared res_write flag turns False when any write returns
' -1, and most later writes are skipped once it is False. If every write succeeds,
' EseguiScritturaGenerale runs last; the port is then closed, a success or failure message is
' shown, and the disabled groups are re-enabled.
Partial Public Class frmConfigConvertitore

    Private Sub cmdDoWrite_Click(sender As System.Object, e As System.EventArgs) Handles cmdDoWrite.Click
        Dim res_write As Boolean
        Dim btCodiceIngresso As Byte
        Dim btTipoSoglia As Byte
        Dim btOpzioniUscite As Byte
        Dim iIsteresi As Integer
        ' Nothing happens unless the user picks OK in the confirmation box. On Cancel the form is
        ' left untouched and no port is opened.
        If MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage + "0027"), MsgBoxStyle.OkCancel, My.Resources.ResourceManager.GetString(g_sLanguage + "0028")) = MsgBoxResult.Ok Then
            ' res_write starts True, so the first write in each branch below needs no guard. From
            ' then on it records whether every guarded write so far has succeeded.
            res_write = True
            ' The configuration groups are disabled for the whole write, so the values read below
            ' cannot change midway. They are re-enabled at the end of the handler whether the
            ' write succeeded or failed.
            tabConfigIngressi.Enabled = False
            grpConfigAllarmi.Enabled = False
            grpUscite.Enabled = False
            grpCanMatematico.Enabled = False
            ' Hysteresis is clamped to 0..50, so an entry of 75 is written as 50.
            iIsteresi = EmaCInt(txtIsteresi.Text)
            If iIsteresi < 0 Then iIsteresi = 0
            If iIsteresi > 50 Then iIsteresi = 50
            ' Finds the one entry whose input name matches the first input combo and whose
            ' instrument type matches InstrumentType, and takes its write code. Single throws if
            ' there are no matches or more than one, and that happens here, before the port is
            ' opened.
            btCodiceIngresso = (From kp As KeyValuePair(Of UInt16, clsTipoIngresso) In g_dictTipoIngressoConvertitore _
                  Where kp.Value.NomeIngresso = cmbIngressoSelezionato1.Text And kp.Value.TipoStrumento = InstrumentType _
                  Select kp.Value.CodiceScrittura).Single()

            ' None of the listed types writes the alarm type in any branch below. For them
            ' btTipoSoglia stays 0 and the alarm combo is not looked up.
            If InstrumentType <> tagHWCODE_EpikInstrument.HWCODE_EKA_SLIM And _
                        InstrumentType <> tagHWCODE_EpikInstrument.HWCODE_EKR_SLIM And _
                        InstrumentType <> tagHWCODE_EpikInstrument.HWCODE_EK1NR_SLIM And _
                        InstrumentType <> tagHWCODE_EpikInstrument.HWCODE_EK1NR_LP_SLIM And _
                        InstrumentType <> tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM And _
                        InstrumentType <> tagHWCODE_EpikInstrument.HWCODE_EK2A And _
                        InstrumentType <> tagHWCODE_EpikInstrument.HWCODE_EK2R And _
                        InstrumentType <> tagHWCODE_EpikInstrument.HWCODE_EK2T And _
                        InstrumentType <> tagHWCODE_EpikInstrument.HWCODE_EKD_A And _
                        InstrumentType <> tagHWCODE_EpikInstrument.HWCODE_EKD_R And _
                        InstrumentType <> tagHWCODE_EpikInstrument.HWCODE_EKD_T Then
                ' Reverse lookup: the dictionary maps a numeric key to the text shown in the
                ' alarm-type combo. The key whose text equals the current selection becomes the
                ' byte written as the alarm type. As above, Single needs exactly one matching
                ' text.
                btTipoSoglia = (From kp As KeyValuePair(Of UInt16, String) In g_dictTipoAllarmeRelayConvertitore _
                      Where kp.Value = cmbTipoSoglia.Text _
                      Select kp.Key).Single()
            Else
                btTipoSoglia = 0
            End If

            ' Each numeric field is rewritten with the integer that EmaCInt returns for it. The
            ' CInt comparisons below and the register writes then work on that same normalized
            ' text, and the form shows the values that will actually be sent.
            txtOutputCurrIS1.Text = EmaCInt(txtOutputCurrIS1.Text)
            txtOutputCurrFS1.Text = EmaCInt(txtOutputCurrFS1.Text)
            txtOutputCurrIS2.Text = EmaCInt(txtOutputCurrIS2.Text)
            txtOutputCurrFS2.Text = EmaCInt(txtOutputCurrFS2.Text)

            txtOutputTensIS1.Text = EmaCInt(txtOutputTensIS1.Text)
            txtOutputTensFS1.Text = EmaCInt(txtOutputTensFS1.Text)
            txtOutputTensIS2.Text = EmaCInt(txtOutputTensIS2.Text)
            txtOutputTensFS2.Text = EmaCInt(txtOutputTensFS2.Text)

            txtInizioScala1.Text = EmaCInt(txtInizioScala1.Text)
            txtFondoScala1.Text = EmaCInt(txtFondoScala1.Text)
            txtInizioScala2.Text = EmaCInt(txtInizioScala2.Text)
            txtFondoScala2.Text = EmaCInt(txtFondoScala2.Text)
            txtSoglia.Text = EmaCInt(txtSoglia.Text)
            txtTattacco.Text = EmaCInt(txtTattacco.Text)
            txtTrelease.Text = EmaCInt(txtTrelease.Text)

            txtInizioScalaMAT.Text = EmaCInt(txtInizioScalaMAT.Text)
            txtFondoScalaMAT.Text = EmaCInt(txtFondoScalaMAT.Text)

            ' A negative output start is raised to 0 before its end value is checked. For example,
            ' start -3 and end -5 become 0 and 0, and the following check then moves the end to 1.
            If CInt(txtOutputCurrIS1.Text) < 0 Then
                txtOutputCurrIS1.Text = "0"
            End If
            If CInt(txtOutputCurrFS1.Text) < 0 Then
                txtOutputCurrFS1.Text = "0"
            End If

            ' Sets the output end value one above the start when it is not above it. For example,
            ' start 4 and end 4 becomes end 5, and start 20 with end 4 becomes end 21.
            If CInt(txtOutputCurrFS1.Text) <= CInt(txtOutputCurrIS1.Text) Then
                txtOutputCurrFS1.Text = CInt(txtOutputCurrIS1.Text) + 1
            End If

            ' The second current output follows the same two rules as the first: negatives become
            ' 0, then the end must be above the start.
            If CInt(txtOutputCurrIS2.Text) < 0 Then
                txtOutputCurrIS2.Text = "0"
            End If
            If CInt(txtOutputCurrFS2.Text) < 0 Then
                txtOutputCurrFS2.Text = "0"
            End If
            If CInt(txtOutputCurrFS2.Text) <= CInt(txtOutputCurrIS2.Text) Then
                txtOutputCurrFS2.Text = CInt(txtOutputCurrIS2.Text) + 1
            End If
            ' The voltage outputs follow the same rules. For example, voltage start 10 and end 2
            ' becomes start 10 and end 11.
            If CInt(txtOutputTensIS1.Text) < 0 Then
                txtOutputTensIS1.Text = "0"
            End If
            If CInt(txtOutputTensFS1.Text) < 0 Then
                txtOutputTensFS1.Text = "0"
            End If
            If CInt(txtOutputTensFS1.Text) <= CInt(txtOutputTensIS1.Text) Then
                txtOutputTensFS1.Text = CInt(txtOutputTensIS1.Text) + 1
            End If
            If CInt(txtOutputTensIS2.Text) < 0 Then
                txtOutputTensIS2.Text = "0"
            End If
            If CInt(txtOutputTensFS2.Text) < 0 Then
                txtOutputTensFS2.Text = "0"
            End If
            If CInt(txtOutputTensFS2.Text) <= CInt(txtOutputTensIS2.Text) Then
                txtOutputTensFS2.Text = CInt(txtOutputTensIS2.Text) + 1
            End If
            'inizio / Fondo scala
            If CInt(txtFondoScala1.Text) <= CInt(txtInizioScala1.Text) Then
                txtInizioScala1.Text = CInt(txtFondoScala1.Text) - 1
            End If

            If CInt(txtFondoScala2.Text) <= CInt(txtInizioScala2.Text) Then
                txtInizioScala2.Text = CInt(txtFondoScala2.Text) - 1
            End If

            ' The math channel scale gets the same start-below-end rule as the two input scales.
            If CInt(txtFondoScalaMAT.Text) <= CInt(txtInizioScalaMAT.Text) Then
                txtInizioScalaMAT.Text = CInt(txtFondoScalaMAT.Text) - 1
            End If

            ' An attack time outside 0..250 is replaced with 1, and a release time outside that
            ' range with 0. For example, an attack of 300 is written as 1, and a release of -5 as
            ' 0.
            If CInt(txtTattacco.Text) < 0 OrElse CInt(txtTattacco.Text) > 250 Then
                txtTattacco.Text = "1"
            End If
            If CInt(txtTrelease.Text) < 0 OrElse CInt(txtTrelease.Text) > 250 Then
                txtTrelease.Text = "0"
            End If

            ' The port stays open for every write in the Select Case and for
            ' EseguiScritturaGenerale. It is closed afterwards on both the success and the failure
            ' path.
            Call m_objCOMPort.OpenPort()

            Select Case InstrumentType
                Case tagHWCODE_EpikInstrument.HWCODE_EK1U_LP_NDP, tagHWCODE_EpikInstrument.HWCODE_EK1U_LP, tagHWCODE_EpikInstrument.HWCODE_EK2U_AC_NDP, tagHWCODE_EpikInstrument.HWCODE_EK2U_AC, tagHWCODE_EpikInstrument.HWCODE_EK2U, tagHWCODE_EpikInstrument.HWCODE_EK2U_NDP

                    ' Packs the four inversion selections into one byte on top of a base of 15,
                    ' which keeps the low four bits set. Curr1 adds 16, Tens1 adds 32, Curr2 adds
                    ' 64 and Tens2 adds 128. For example, indexes 1, 0, 1, 0 give 15 + 16 + 64 =
                    ' 95, and with every index at 0 or 1 the sum stays within 0..255.
                    btOpzioniUscite = 15 + cmbOutputInversCurr1.SelectedIndex * 16 + cmbOutputInversTens1.SelectedIndex * 32 + cmbOutputInversCurr2.SelectedIndex * 64 + cmbOutputInversTens2.SelectedIndex * 128
                    ' In this branch the input code goes to register 2, and the scale start and
                    ' end go to signed registers 5 and 6. The alarm settings use registers 24, 12,
                    ' 23, 21 and 22, and the outputs follow.
                    If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 2, CInt(btCodiceIngresso), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 16, btOpzioniUscite, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 5, txtInizioScala1.Text, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 6, txtFondoScala1.Text, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        ' For these instrument types the alarm-type check above did not exclude
                        ' them, so btTipoSoglia holds the key looked up from the alarm combo.
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 24, btTipoSoglia, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 12, txtSoglia.Text, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 23, iIsteresi, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 21, txtTattacco.Text, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 22, txtTrelease.Text, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    'uscite
                    If res_write Then
                        ' The output registers pair up like this: current 1 start 7 and end 89,
                        ' current 2 start 8 and end 91, voltage 1 start 90 and end 9, voltage 2
                        ' start 92 and end 10. The same pairing is used by the later branches that
                        ' write outputs.
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 7, EmaCInt(txtOutputCurrIS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 89, EmaCInt(txtOutputCurrFS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 8, EmaCInt(txtOutputCurrIS2.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 91, EmaCInt(txtOutputCurrFS2.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 90, EmaCInt(txtOutputTensIS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 9, EmaCInt(txtOutputTensFS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 92, EmaCInt(txtOutputTensIS2.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 10, EmaCInt(txtOutputTensFS2.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                Case tagHWCODE_EpikInstrument.HWCODE_EKR_SLIM, tagHWCODE_EpikInstrument.HWCODE_EKA_SLIM, tagHWCODE_EpikInstrument.HWCODE_EKD_R, tagHWCODE_EpikInstrument.HWCODE_EKD_T, tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM, tagHWCODE_EpikInstrument.HWCODE_EKD_A _
                    , tagHWCODE_EpikInstrument.HWCODE_EK1NR_SLIM, tagHWCODE_EpikInstrument.HWCODE_EK1NR_LP_SLIM

                    ' This branch writes only the input code, the first scale and the outputs.
                    ' Alarm type, threshold, hysteresis and timing are not sent for these types.
                    If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 2, CInt(btCodiceIngresso), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 5, txtInizioScala1.Text, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 6, txtFondoScala1.Text, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If

                    ' The SLIM types get a packed value in register 16 with no base of 15, using
                    ' only the Curr1 and Tens1 selections. For example, both at index 1 gives 16 +
                    ' 32 = 48.
                    If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKA_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKR_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1NR_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1NR_LP_SLIM Then
                        Dim i_Option_Outputs As Integer = 0
                        i_Option_Outputs = i_Option_Outputs + cmbOutputInversCurr1.SelectedIndex * 16
                        i_Option_Outputs = i_Option_Outputs + cmbOutputInversTens1.SelectedIndex * 32
                        If res_write Then
                            If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 16, i_Option_Outputs, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                        End If
                    Else
                        ' In this Case only the EKD types reach the Else. They write the
                        ' selections as 1-based values, index + 1, to register 15 for the first
                        ' output and to register 16 for the second.
                        If res_write Then
                            If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 15, cmbOutputInversCurr1.SelectedIndex + 1, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                        End If
                        If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKD_R OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKD_T OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKD_A Then
                            If res_write Then
                                If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 16, cmbOutputInversCurr2.SelectedIndex + 1, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                            End If
                        End If
                    End If

                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 7, EmaCInt(txtOutputCurrIS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 89, EmaCInt(txtOutputCurrFS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 8, EmaCInt(txtOutputCurrIS2.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 91, EmaCInt(txtOutputCurrFS2.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 90, EmaCInt(txtOutputTensIS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 9, EmaCInt(txtOutputTensFS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 92, EmaCInt(txtOutputTensIS2.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 10, EmaCInt(txtOutputTensFS2.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If

                Case tagHWCODE_EpikInstrument.HWCODE_EK2R, tagHWCODE_EpikInstrument.HWCODE_EK2T, tagHWCODE_EpikInstrument.HWCODE_EK2A
                    ' The two-channel types write their 1-based output selections to registers 15
                    ' and 16 before the input codes. This happens first here, unlike in the other
                    ' branches.
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 15, cmbOutputInversCurr1.SelectedIndex + 1, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 16, cmbOutputInversCurr2.SelectedIndex + 1, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If

                    ' This write is not gated by res_write, and neither is the write to register 1
                    ' further down. Both are attempted even after a failure above. Because they
                    ' only ever set the flag to False, a later success does not hide an earlier
                    ' failure.
                    If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 2, CInt(btCodiceIngresso), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False

                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 5, txtInizioScala1.Text, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 6, txtFondoScala1.Text, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If

                    ' btCodiceIngresso is reused for the second input's code. The first input's code
                    ' was already sent above.
                    btCodiceIngresso = (From kp As KeyValuePair(Of UInt16, clsTipoIngresso) In g_dictTipoIngressoConvertitore _
                          Where kp.Value.NomeIngresso = cmbIngressoSelezionato2.Text And kp.Value.TipoStrumento = InstrumentType _
                          Select kp.Value.CodiceScrittura).Single()
                    ' The second input's code goes to register 1, and its scale start and end go
                    ' to signed registers 3 and 4.
                    If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 1, CInt(btCodiceIngresso), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False

                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 3, txtInizioScala2.Text, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 4, txtFondoScala2.Text, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If

                    'canale matematico
                    If res_write Then
                        ' The math function is sent as the combo's 0-based index, not the index +
                        ' 1 used for the output selections above. Its scale start and end go to
                        ' signed registers 73 and 74.
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 11, cmbFunzMatematica.SelectedIndex, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 73, txtInizioScalaMAT.Text, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 74, txtFondoScalaMAT.Text, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    'uscite
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 7, EmaCInt(txtOutputCurrIS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 89, EmaCInt(txtOutputCurrFS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 8, EmaCInt(txtOutputCurrIS2.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 91, EmaCInt(txtOutputCurrFS2.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 90, EmaCInt(txtOutputTensIS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 9, EmaCInt(txtOutputTensFS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 92, EmaCInt(txtOutputTensIS2.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 10, EmaCInt(txtOutputTensFS2.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If

                Case Else
                    ' Types not listed in the other Cases use a separate register map. Here the
                    ' input code is at 3, the packed options at 18, the alarm type at 17,
                    ' hysteresis at 14, and attack and release at 12 and 13.
                    If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 3, CInt(btCodiceIngresso), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False

                    If res_write Then
                        ' Same packing as the first branch, but only the first current and voltage
                        ' selections are included. For example, Curr1 at index 1 and Tens1 at
                        ' index 0 give 15 + 16 = 31.
                        btOpzioniUscite = 15 + cmbOutputInversCurr1.SelectedIndex * 16 + cmbOutputInversTens1.SelectedIndex * 32
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 18, btOpzioniUscite, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        ' In this branch the scale start, scale end and threshold are written as
                        ' float registers, at addresses 5, 7 and 15. The other branches write
                        ' these values as signed integers.
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 5, txtInizioScala1.Text, tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER) = -1 Then res_write = False
                    End If

                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 7, txtFondoScala1.Text, tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER) = -1 Then res_write = False
                    End If

                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 17, btTipoSoglia, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If

                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 15, txtSoglia.Text, tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 14, iIsteresi, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 12, txtTattacco.Text, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If
                    If res_write Then
                        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 13, txtTrelease.Text, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                    End If

                    ' Only EK_FREQ in this branch also writes outputs: current start and end at
                    ' registers 9 and 89, voltage start and end at 90 and 10.
                    If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK_FREQ Then
                        If res_write Then
                            If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 9, EmaCInt(txtOutputCurrIS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                        End If
                        If res_write Then
                            If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 89, EmaCInt(txtOutputCurrFS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                        End If
                        If res_write Then
                            If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 90, EmaCInt(txtOutputTensIS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                        End If

                        If res_write Then
                            If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 10, EmaCInt(txtOutputTensFS1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = -1 Then res_write = False
                        End If
                    End If
            End Select

            ' EseguiScritturaGenerale is only called after every guarded register write has
            ' succeeded, and its result becomes the final outcome. If any earlier write failed, it
            ' is skipped and the failure message is shown.
            If res_write Then res_write = EseguiScritturaGenerale()
            Call m_objCOMPort.ClosePort()
            ' Both messages use localized strings, looked up by the current language prefix
            ' followed by a numeric suffix.
            If Not res_write Then
                MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage + "0046"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage + "0017"))
            Else
                MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage + "0099"), MsgBoxStyle.Information, My.Resources.ResourceManager.GetString(g_sLanguage + "0017"))
            End If
            ' These re-enable the groups disabled at the start; this runs after both the failure
            ' and the success message.
            tabConfigIngressi.Enabled = True
            grpConfigAllarmi.Enabled = True
            grpUscite.Enabled = True
            grpCanMatematico.Enabled = True
        End If
    End Sub

End Class

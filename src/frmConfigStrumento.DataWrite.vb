' Sends the form's settings to the instrument and lets the user switch single outputs by clicking
' their pictures. The write handler uses InstrumentType to pick which register groups to send:
' low/high limits for the analog models, counters plus two 16-bit masks for the counter models, a
' word of output start states, and a word of relay start states. Every value goes through
' EseguiScritturaUniversale, and a shared flag stops the chain at the first non-zero result.
' Serial instruments open m_objCOMPort before the writes and close it afterwards, while Ethernet
' instruments skip both steps. The click handler turns a picture's Name and the model into a
' number and passes it, with the picture, to SwitchColor_Write_Digital.
Partial Public Class frmConfigStrumento

#Region "Click_Events"


    ''' <summary>
    ''' One model can fall into several of the groups below. Register numbers are reused across
    ''' groups with different register types, so the same number holds a limit on one model and a
    ''' counter on another. Example: EI4I4O_SLIM writes counters to 9 to 12, masks to 3 and 4,
    ''' output start states to 5 and relay start states to 6.
    ''' </summary>
    Private Sub cmdDoWrite_Click(sender As Object, e As System.EventArgs) Handles cmdDoWrite.Click

        ' bOK starts True and means "no failure yet". Each write below runs only while it
        ' is still True, because OrElse skips the call once it is False. So after the first
        ' non-zero result from EseguiScritturaUniversale, every later write is skipped and the
        ' error message is shown.
        Dim bOK = True

        ' Only serial instruments open the port here, and the matching check in Finally closes it
        ' for the same models.
        If isEthernetInstrument = False Then

            m_objCOMPort.OpenPort()


        End If

        ' The port opened above is closed in Finally, also after a limit text that does not
        ' convert.
        Try
            ' Turns tmrBlinkScriviStrum off and returns cmdDoWrite to the system button colors
            ' with visual styles on. This runs before any write, so it also holds when a later
            ' conversion throws.
            tmrBlinkScriviStrum.Enabled = False
            cmdDoWrite.BackColor = SystemColors.ButtonFace
            cmdDoWrite.UseVisualStyleBackColor = True


            ' The SLIM models in this list write only limit pairs 1 to 4. The EI8 models, serial
            ' or Ethernet, also write pairs 5 to 8 in the nested block.
            If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_V _
                OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_A _
                OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4R_SLIM _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V_ETH _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I_ETH _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH Then

                ' Each limit pair goes to two consecutive signed registers, low first. Pair n uses
                ' registers 2n+2 and 2n+3, so pair 1 is 4 and 5 and pair 4 is 10 and 11. CInt
                ' rounds decimal text to the nearest even integer ("2.5" gives 2). On text it
                ' cannot convert it throws, which leaves the remaining writes, the message box and
                ' Reset(True) undone.
                If Not bOK OrElse EseguiScritturaUniversale(4, CInt(txtLowLimit1.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                If Not bOK OrElse EseguiScritturaUniversale(5, CInt(txtHighLimit1.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                If Not bOK OrElse EseguiScritturaUniversale(6, CInt(txtLowLimit2.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                If Not bOK OrElse EseguiScritturaUniversale(7, CInt(txtHighLimit2.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                If Not bOK OrElse EseguiScritturaUniversale(8, CInt(txtLowLimit3.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                If Not bOK OrElse EseguiScritturaUniversale(9, CInt(txtHighLimit3.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                If Not bOK OrElse EseguiScritturaUniversale(10, CInt(txtLowLimit4.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                If Not bOK OrElse EseguiScritturaUniversale(11, CInt(txtHighLimit4.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False


                ' Only the eight-pair models reach this block; the SLIM models stop after register
                ' 11.
                If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V _
      OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I _
          OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R _
              OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T _
                OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V_ETH _
      OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I_ETH _
          OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH _
              OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH Then
                    ' Pairs 5 to 8 follow the same layout up to register 19. For example, pair 6
                    ' sends low to 14 and high to 15.
                    If Not bOK OrElse EseguiScritturaUniversale(12, CInt(txtLowLimit5.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(13, CInt(txtHighLimit5.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(14, CInt(txtLowLimit6.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(15, CInt(txtHighLimit6.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(16, CInt(txtLowLimit7.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(17, CInt(txtHighLimit7.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(18, CInt(txtLowLimit8.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(19, CInt(txtHighLimit8.Text), tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                End If

            End If
            ' iTmpValue serves as the outgoing word for each later block in turn. iInputValue is
            ' used only by the counter block.
            Dim iTmpValue = 0
            Dim iInputValue = 0
            ' Counter models write their counters and then two masks, with bit 15 for channel 1
            ' down to bit 0 for channel 16. EI4I4O models fill bits 15 to 12, eight-counter models
            ' add bits 11 to 8, and EI16I models use all 16 bits. After the counters, iInputValue
            ' goes to register 3 and iTmpValue to register 4.
            If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O _
                OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH _
                OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM _
                        OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I _
                                OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH _
                                        OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_MIX Then
                ' Counter n is written unsigned to register n+8, so counter 1 goes to 9 and
                ' counter 4 to 12. The text goes through EmaCInt, not CInt.
                If Not bOK OrElse EseguiScritturaUniversale(9, EmaCInt(txtCounter1.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                If Not bOK OrElse EseguiScritturaUniversale(10, EmaCInt(txtCounter2.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                If Not bOK OrElse EseguiScritturaUniversale(11, EmaCInt(txtCounter3.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                If Not bOK OrElse EseguiScritturaUniversale(12, EmaCInt(txtCounter4.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                ' Each cmbFronteInput selection index is weighted by its channel's bit. Index 1 on
                ' inputs 1 and 3 gives 32768 + 8192 = 40960, and index 0 leaves the bit clear.
                iInputValue = cmbFronteInput1.SelectedIndex * 32768 _
                        + cmbFronteInput2.SelectedIndex * 16384 _
                        + cmbFronteInput3.SelectedIndex * 8192 _
                        + cmbFronteInput4.SelectedIndex * 4096

                ' CheckState counts 1 for Checked and 0 for Unchecked, so checked boxes 2 and 4
                ' give 16384 + 4096 = 20480.
                iTmpValue = chkReadReset1.CheckState * 32768 _
                            + chkReadReset2.CheckState * 16384 _
                            + chkReadReset3.CheckState * 8192 _
                            + chkReadReset4.CheckState * 4096

                ' Eight- and sixteen-counter models add channels 5 to 8 on bits 11 to 8. The
                ' EI4I4O models skip this block, so their bits 11 to 0 stay clear.
                If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM _
                            OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I _
                                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH Then
                    ' Counters 5 to 8 keep the n+8 rule and go to registers 13 to 16.
                    If Not bOK OrElse EseguiScritturaUniversale(13, EmaCInt(txtCounter5.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(14, EmaCInt(txtCounter6.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(15, EmaCInt(txtCounter7.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(16, EmaCInt(txtCounter8.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    ' Adds to bits 15 to 12 already set above. For example, 40960 plus index 1 on
                    ' input 5 gives 43008.
                    iInputValue = iInputValue _
                    + cmbFronteInput5.SelectedIndex * 2048 _
                        + cmbFronteInput6.SelectedIndex * 1024 _
                        + cmbFronteInput7.SelectedIndex * 512 _
                        + cmbFronteInput8.SelectedIndex * 256
                    iTmpValue = iTmpValue + chkReadReset5.CheckState * 2048 _
                        + chkReadReset6.CheckState * 1024 _
                        + chkReadReset7.CheckState * 512 _
                        + chkReadReset8.CheckState * 256
                End If
                ' Only EI16I models, which also passed the block above, continue with counters 9
                ' to 16 in registers 17 to 24 and with bits 7 to 0.
                If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I _
                                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH Then
                    If Not bOK OrElse EseguiScritturaUniversale(17, EmaCInt(txtCounter9.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(18, EmaCInt(txtCounter10.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(19, EmaCInt(txtCounter11.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(20, EmaCInt(txtCounter12.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(21, EmaCInt(txtCounter13.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(22, EmaCInt(txtCounter14.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(23, EmaCInt(txtCounter15.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    If Not bOK OrElse EseguiScritturaUniversale(24, EmaCInt(txtCounter16.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                    ' Input 16 sits on bit 0 with weight 1, so all sixteen indexes at 1 give
                    ' 65535. That still fits an unsigned 16-bit register.
                    iInputValue = iInputValue _
                    + cmbFronteInput9.SelectedIndex * 128 _
                        + cmbFronteInput10.SelectedIndex * 64 _
                        + cmbFronteInput11.SelectedIndex * 32 _
                        + cmbFronteInput12.SelectedIndex * 16 _
                            + cmbFronteInput13.SelectedIndex * 8 _
                                + cmbFronteInput14.SelectedIndex * 4 _
                                    + cmbFronteInput15.SelectedIndex * 2 _
                                        + cmbFronteInput16.SelectedIndex
                    iTmpValue = iTmpValue + chkReadReset9.CheckState * 128 _
                        + chkReadReset10.CheckState * 64 _
                        + chkReadReset11.CheckState * 32 _
                        + chkReadReset12.CheckState * 16 _
                            + chkReadReset13.CheckState * 8 _
                                + chkReadReset14.CheckState * 4 _
                                    + chkReadReset15.CheckState * 2 _
                                        + chkReadReset16.CheckState
                End If

                ' stato inizale input impulsivi
                If Not bOK OrElse EseguiScritturaUniversale(3, iInputValue, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False
                ' bit clear on read 
                If Not bOK OrElse EseguiScritturaUniversale(4, iTmpValue, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False


            End If

            ' Output models send one word of start states to register 5. iTmpValue is set back to
            ' 0 first. Otherwise, on EI8I8O models that also ran the counter block, the mask just
            ' sent to register 4 would be added into this word.
            If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O _
                OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH _
                OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM _
                            OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O _
                                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH _
                                        OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_MIX Then

                ' stato inizale output digitali
                iTmpValue = 0
                If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM _
                   OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_MIX _
                   OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH Then
                    ' Outputs 5 to 8 (the only ones on the 4-in/4-out models) are bits 11 down to 8.
                    ' Example: outputs 5 and 8 checked give 2048 + 256 = 2304.
                    iTmpValue = chkOutputStartState5.CheckState * 2048 _
                        + chkOutputStartState6.CheckState * 1024 _
                            + chkOutputStartState7.CheckState * 512 _
                                + chkOutputStartState8.CheckState * 256
                End If

                ' EI8I8O and EI8O_SLIM models reach only this branch, so their word holds outputs
                ' 9 to 16 on bits 7 to 0 and bits 15 to 8 stay zero. EI16O models add these bits
                ' to the 11-to-8 bits set above.
                If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH _
                                        OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM _
                                        OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O _
                                        OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH Then
                    ' Output 9 is bit 7 and output 16 is bit 0. With outputs 9 and 10 checked the
                    ' branch adds 128 + 64 = 192.
                    iTmpValue = iTmpValue + chkOutputStartState9.CheckState * 128 _
                  + chkOutputStartState10.CheckState * 64 _
                  + chkOutputStartState11.CheckState * 32 _
                  + chkOutputStartState12.CheckState * 16 _
                  + chkOutputStartState13.CheckState * 8 _
                  + chkOutputStartState14.CheckState * 4 _
                  + chkOutputStartState15.CheckState * 2 _
                  + chkOutputStartState16.CheckState
                End If

                ' Only EI16O models fill bits 15 to 12 and so complete all sixteen bits.
                If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O _
                                        OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH Then
                    ' With only outputs 1 and 16 checked on an EI16O, the full word is 32768 + 1 =
                    ' 32769.
                    iTmpValue = iTmpValue + chkOutputStartState1.CheckState * 32768 _
                                                + chkOutputStartState2.CheckState * 16384 _
                                                    + chkOutputStartState3.CheckState * 8192 _
                                                        + chkOutputStartState4.CheckState * 4096
                End If

                ' The word is sent even when it is 0, so a form with nothing checked still writes
                ' register 5.
                If Not bOK OrElse EseguiScritturaUniversale(5, iTmpValue, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

            End If

            '***********************************RELE*****************************
            If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY _
                 OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY_ETH _
                     OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM _
                                         OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM _
                                                              OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM Then

                'stato iniziale rele
                iTmpValue =
                    chkReleInitialStatus1.CheckState * 128 _
                        + chkReleInitialStatus2.CheckState * 64 _
                            + chkReleInitialStatus3.CheckState * 32 _
                                + chkReleInitialStatus4.CheckState * 16 _
                                    + chkReleInitialStatus5.CheckState * 8 _
                                        + chkReleInitialStatus6.CheckState * 4 _
                                            + chkReleInitialStatus7.CheckState * 2 _
                                                + chkReleInitialStatus8.CheckState

                ' Relays 1 to 8 fill bits 7 to 0, with relay 1 on bit 7, so relays 1 and 8 checked
                ' give 128 + 1 = 129. SLIM models send this word to register 6, because on
                ' EI4I4O_SLIM and EI8O_SLIM register 5 already carries the output start states.
                ' EI8RLY models send it to register 5.
                If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM _
                     OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM _
                   OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM Then
                    If Not bOK OrElse EseguiScritturaUniversale(6, iTmpValue, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                Else
                    If Not bOK OrElse EseguiScritturaUniversale(5, iTmpValue, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then bOK = False

                End If
            End If


            ' bOK False means at least one write returned non-zero or was skipped after one
            ' did. Message texts come from resources keyed by the language prefix plus a number.
            If Not bOK Then
                ' Both messages use the same caption key; only the text and the icon differ.
                MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0046"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
            Else
                MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0099"), MsgBoxStyle.Information, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
            End If

            ' Runs after either message, on success and on failure. It does not run when a
            ' conversion throws before this point.
            Reset(True)

        Finally
            ' Same test as before the Try, so the port is closed only for the serial models that
            ' opened it.
            If isEthernetInstrument = False Then

                m_objCOMPort.ClosePort()

            End If
        End Try


    End Sub
    ''' <summary>
    ''' Click handler for output pictures. The picture's Name and InstrumentType together choose the
    ''' number sent with it to SwitchColor_Write_Digital. A name that no block matches does nothing.
    ''' With no Handles clause, it runs only for controls it is attached to with AddHandler. Several
    ''' blocks can apply to one model; EI16O matches three of them, which map pctDigitalInputValue1
    ''' to 16 onto 4 to 19.
    ''' </summary>
    Private Sub ClickOutput(sender As Object, e As System.EventArgs)
        Dim objImage As PictureBox
        ' CType throws InvalidCastException if the sender is not a PictureBox.
        objImage = CType(sender, PictureBox)

        ' Defaults for the first two relay pictures. EI8RLY models replace them with 4 and 5, so
        ' their eight relays map to 4 through 11 in a row. The other relay models send 12 and 13
        ' for relays 1 and 2, and 6 to 11 for relays 3 to 8.
        Dim iRELE_NO As Byte = 12
        Dim iRELE_NC As Byte = 13

        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY_ETH) Then
            iRELE_NO = 4
            iRELE_NC = 5
        End If

        ' Relay pictures react only on these models; on any other model a click on them does
        ' nothing.
        If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U _
     OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM _
     OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM _
     OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM _
     OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY_ETH Then
            Select Case objImage.Name
                Case "pctReleOutput1"
                    SwitchColor_Write_Digital(objImage, iRELE_NO)
                Case "pctReleOutput2"
                    SwitchColor_Write_Digital(objImage, iRELE_NC)
                Case "pctReleOutput3"
                    SwitchColor_Write_Digital(objImage, 6)
                Case "pctReleOutput4"
                    SwitchColor_Write_Digital(objImage, 7)
                Case "pctReleOutput5"
                    SwitchColor_Write_Digital(objImage, 8)
                Case "pctReleOutput6"
                    SwitchColor_Write_Digital(objImage, 9)
                Case "pctReleOutput7"
                    SwitchColor_Write_Digital(objImage, 10)
                Case "pctReleOutput8"
                    SwitchColor_Write_Digital(objImage, 11)
            End Select
        End If

        ' Pictures 1 to 4 map to the picture number plus 3, which is 4 to 7, on EI16O models and
        ' EI8O_SLIM.
        If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH _
                OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM Then
            Select Case objImage.Name
                Case "pctDigitalInputValue1"
                    SwitchColor_Write_Digital(objImage, 4)
                Case "pctDigitalInputValue2"
                    SwitchColor_Write_Digital(objImage, 5)
                Case "pctDigitalInputValue3"
                    SwitchColor_Write_Digital(objImage, 6)
                Case "pctDigitalInputValue4"
                    SwitchColor_Write_Digital(objImage, 7)
            End Select
        End If

        ' Pictures 5 to 8 map to 8 to 11. For the EI4I4O models this is the only digital block, so
        ' their digital pictures 1 to 4 and 9 to 16 do nothing when clicked.
        If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_MIX _
             OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH _
                OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM Then
            Select Case objImage.Name
                Case "pctDigitalInputValue5"
                    SwitchColor_Write_Digital(objImage, 8)
                Case "pctDigitalInputValue6"
                    SwitchColor_Write_Digital(objImage, 9)
                Case "pctDigitalInputValue7"
                    SwitchColor_Write_Digital(objImage, 10)
                Case "pctDigitalInputValue8"
                    SwitchColor_Write_Digital(objImage, 11)
            End Select
        End If

        ' Pictures 9 to 16 map to 12 to 19; for example, pctDigitalInputValue10 sends 13. EI8I8O
        ' models match only this digital block, so their digital pictures 1 to 8 do nothing.
        If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O _
            OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH _
                OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH _
                    OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O Then
            Select Case objImage.Name
                Case "pctDigitalInputValue9"
                    SwitchColor_Write_Digital(objImage, 12)
                Case "pctDigitalInputValue10"
                    SwitchColor_Write_Digital(objImage, 13)
                Case "pctDigitalInputValue11"
                    SwitchColor_Write_Digital(objImage, 14)
                Case "pctDigitalInputValue12"
                    SwitchColor_Write_Digital(objImage, 15)
                Case "pctDigitalInputValue13"
                    SwitchColor_Write_Digital(objImage, 16)
                Case "pctDigitalInputValue14"
                    SwitchColor_Write_Digital(objImage, 17)
                Case "pctDigitalInputValue15"
                    SwitchColor_Write_Digital(objImage, 18)
                Case "pctDigitalInputValue16"
                    SwitchColor_Write_Digital(objImage, 19)
            End Select
        End If
    End Sub
#End Region

End Class

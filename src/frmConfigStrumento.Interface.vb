' Sets up the instrument configuration form for the connected model: captions looked up by
' language prefix, a blink on the two write buttons when settings are edited, and which controls
' and indicator boxes are active. SetLanguage builds every caption from the resource manager using
' the g_sLanguage prefix plus a four-digit code, and fills the edge combos. ApriModelloSelezionato
' reads InstrumentType and InstrumentVersion and enables either the analog or the digital group.
' For analog models it also stores the address values in the m_bt fields, then calls EnablePCTs to
' color the indicator boxes. The text-changed handlers start one of two timers unless
' m_bInterfaceLock is True, and each timer tick flips its write button between yellow and the
' normal face color.
Partial Public Class frmConfigStrumento

#Region "SetLanguage"
    ''' <summary>
    ''' Fills every caption from resources, looking up each key as g_sLanguage followed by a
    ''' four-digit code; for example a prefix "X" with code "0049" looks up "X0049". If a key is
    ''' absent, GetString returns Nothing, so the caption shows only whatever suffix is appended,
    ''' such as " 1", or nothing at all.
    ''' </summary>
    Private Sub SetLanguage()
        'Form Principale
        Me.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0026") & " " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()

        'Tab Configurazione Generale
        Me.grpGeneralConfig.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0049")
        Me.lblParità.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0050")
        Me.lblIndirizzoModbus.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0051")
        Me.cmdConfigLeggi.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0052")
        Me.cmdConfigScrivi.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0053")

        'Tab Controllo Strumento
        Me.lblErrorCounter.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0054")
        Me.cmdResetErrorCount.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0055")
        Me.lblTemperatura.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0056")
        Me.lblStatoInit.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0057")
        Me.cmdResetStrumento.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0058")

        'Tab Configurazione Strumento
        'Analogici
        Me.lblTipoIngresso.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0059")
        Me.chkAnalogLimit.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0060")
        Me.cmdAvviaCalibrazione.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0061")

        Me.grpAnalogiche.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0062")
        ' Numbered channel labels share one key and differ only by the appended number, so all
        ' eight input labels show the same translated word followed by 1 to 8.
        Me.lblAnalogInput1.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 1"
        Me.lblAnalogInput2.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 2"
        Me.lblAnalogInput3.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 3"
        Me.lblAnalogInput4.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 4"
        Me.lblAnalogInput5.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 5"
        Me.lblAnalogInput6.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 6"
        Me.lblAnalogInput7.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 7"
        Me.lblAnalogInput8.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 8"

        'Uscite Analogiche
        Me.grpAnalogOutputs.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0077")
        ' Output labels reuse key 0063, the same key as the input labels above; only the group
        ' caption, from key 0077, differs.
        Me.lblAnalogOutput1.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 1"
        Me.lblAnalogOutput2.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 2"
        Me.lblAnalogOutput3.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 3"
        Me.lblAnalogOutput4.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 4"

        'Lettura/Scrittura Testo Box
        Me.lblLetturaINT.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0064") & " (INT)"
        Me.lblAnalogOutINT.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0064") & " (INT)"
        Me.lblLetturaFLOAT.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0064") & " (FLOAT)"
        Me.lblAnalogOutFLOAT.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0064") & " (FLOAT)"

        'Limiti (LabeL)
        Me.lblLimiteInferiore.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0065")
        Me.lblLimiteSuperiore.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0066")

        'Bottoni di Lettura/Scrittura
        Me.cmdDoContinuousRead.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0067")
        Me.cmdDoRead.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0068")
        Me.cmdDoWrite.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0069")

        'Digitali
        Me.grpDigitali.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0070")

        ' The sixteen digital input labels follow the same pattern with key 0071, and the eight
        ' relay output labels further down use key 0079.
        Me.lblDigitalInput1.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 1"
        Me.lblDigitalInput2.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 2"
        Me.lblDigitalInput3.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 3"
        Me.lblDigitalInput4.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 4"
        Me.lblDigitalInput5.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 5"
        Me.lblDigitalInput6.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 6"
        Me.lblDigitalInput7.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 7"
        Me.lblDigitalInput8.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 8"
        Me.lblDigitalInput9.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 9"
        Me.lblDigitalInput10.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 10"
        Me.lblDigitalInput11.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 11"
        Me.lblDigitalInput12.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 12"
        Me.lblDigitalInput13.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 13"
        Me.lblDigitalInput14.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 14"
        Me.lblDigitalInput15.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 15"
        Me.lblDigitalInput16.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 16"

        Me.lblFronteConteggio.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0072")

        Me.lblContatore.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0073")
        Me.lblFrequency.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0074")
        Me.lblResetOnRead.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0075")

        'Stato Iniziale Uscite Digitali
        Me.lblOutputStartState.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0076")
        Me.lblReleOutput1.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 1"
        Me.lblReleOutput2.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 2"
        Me.lblReleOutput3.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 3"
        Me.lblReleOutput4.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 4"
        Me.lblReleOutput5.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 5"
        Me.lblReleOutput6.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 6"
        Me.lblReleOutput7.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 7"
        Me.lblReleOutput8.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 8"
        Me.lblOutputInitialStatus.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0078")

        '######################
        'Comune a tutte le tab
        Me.lblHelpText.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0080")
        Me.lblCostTempoFiltroIIR.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0083")

        ' Items.Add appends without clearing, so each call adds another pair to every edge combo,
        ' and a second call would leave four entries in each. The 0047 text always lands at index
        ' 0 and the 0048 text at index 1, so any code that reads SelectedIndex depends on this
        ' order.
        Me.cmbFronteInput1.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput1.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput2.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput2.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput3.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput3.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput4.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput4.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput5.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput5.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput6.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput6.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput7.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput7.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput8.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput8.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput9.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput9.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput10.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput10.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput11.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput11.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput12.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput12.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput13.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput13.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput14.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput14.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput15.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput15.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))
        Me.cmbFronteInput16.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0047"))
        Me.cmbFronteInput16.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0048"))

        ' Only the leading word is translated; the CJC suffix is fixed text.
        Me.chkCJC.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0188") & " CJC"

        '####################
        'Relayes tab
        Me.grpRelayOutputs.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0196")

    End Sub
#End Region

#Region "BlinkingWrite events"
    ''' <summary>
    ''' This is the shared handler for edits in the General Configuration tab. It has no Handles
    ''' clause, so it runs only for events attached to it with AddHandler. While m_bInterfaceLock is
    ''' True, changes never start the blink, so controls filled under the lock are not marked as
    ''' edited.
    ''' </summary>
    Private Sub GeneralTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not m_bInterfaceLock Then
            ' The guard leaves a timer that is already blinking untouched; this handler only ever
            ' enables the timer and never stops it.
            If Not tmrBlinkScriviGeneral.Enabled Then
                tmrBlinkScriviGeneral.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same logic as GeneralTextChanged, but it drives tmrBlinkScriviStrum and thus cmdDoWrite, so
    ''' the two tabs blink independently of each other.
    ''' </summary>
    Private Sub InstrumentTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not m_bInterfaceLock Then
            If Not tmrBlinkScriviStrum.Enabled Then
                tmrBlinkScriviStrum.Enabled = True
            End If
        End If
    End Sub

    'Questo timer serve solamente a far lampeggiare il pulsante di Scrittura quando è stata modificata un opzione nel Tab di Configurazione Generale
    Private Sub tmrBlinkScriviGeneral_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrBlinkScriviGeneral.Tick
        SwitchColor(cmdConfigScrivi)
    End Sub

    'Questo timer serve solamente a far lampeggiare il pulsante di Scrittura quando è stata modificata un opzione nel Tab di Configurazione Strumento
    Private Sub tmrBlinkScriviStrum_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrBlinkScriviStrum.Tick
        SwitchColor(cmdDoWrite)
    End Sub

    ''' <summary>
    ''' Flips one button between yellow and the system face color, so a timer calling it on every
    ''' tick makes the button blink with a full cycle of two ticks. Tick 1 sets yellow, tick 2
    ''' restores ButtonFace, and tick 3 sets yellow again.
    ''' </summary>
    Private Sub SwitchColor(ByVal objButton As Button)
        ' Any color other than Color.Yellow, including the button's normal look, counts as the off
        ' state, so the first tick always turns the button yellow.
        If objButton.BackColor = Color.Yellow Then
            objButton.BackColor = SystemColors.ButtonFace
            ' Restoring the visual style makes the button look like an unmodified one again,
            ' rather than a flat ButtonFace fill.
            objButton.UseVisualStyleBackColor = True
        Else
            objButton.BackColor = Color.Yellow
        End If
    End Sub

#End Region

#Region "Load Interface"
    ''' <summary>
    ''' Adapts the configuration tab to the model in InstrumentType. Analog models get the analog
    ''' group and their address values; digital models get the digital group with analog-only
    ''' controls disabled. A model listed in neither Case changes none of these controls, yet the
    ''' calibration button is still disabled and EnablePCTs still runs.
    ''' </summary>
    Private Sub ApriModelloSelezionato()
        Select Case InstrumentType
            Case tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_V, _
             tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_A, _
             tagHWCODE_EpikInstrument.HWCODE_EI4R_SLIM, _
             tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM, _
             tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM, _
             tagHWCODE_EpikInstrument.HWCODE_EI8A_V, _
             tagHWCODE_EpikInstrument.HWCODE_EI8A_I, _
             tagHWCODE_EpikInstrument.HWCODE_EI8R, _
             tagHWCODE_EpikInstrument.HWCODE_EI8T, _
             tagHWCODE_EpikInstrument.HWCODE_EI8A_V_ETH, _
             tagHWCODE_EpikInstrument.HWCODE_EI8A_I_ETH, _
             tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH, _
             tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH
                LoadAnalogTypes()
                ' The analog group is enabled and the digital group disabled, the reverse of the
                ' digital Case below.
                grpAnalogiche.Enabled = True
                grpDigitali.Enabled = False
                'Apro sempre il filtro IIR anche se è una versione minore della 1.20
                If InstrumentVersion > 120 Then
                    ' This is reached only when InstrumentVersion exceeds 120, so exactly 120
                    ' counts as older. Among the analog models, only EI4T_SLIM, EI4T_ISO_SLIM,
                    ' EI8T and EI8T_ETH get chkCJC enabled. Example: EI8T at 121 enables it, while
                    ' EI8T at 120, or EI8R at any version, leaves it disabled.
                    If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH Then
                        chkCJC.Enabled = True
                    Else
                        chkCJC.Enabled = False
                    End If
                Else
                    chkCJC.Enabled = False
                End If
                If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_A Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_V Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4R_SLIM Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I_ETH Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V_ETH Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH Then

                    ' Eight-channel models, with or without _ETH, use one set of address values;
                    ' the four-channel SLIM models fall to the Else branch.
                    If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R Or _
                     InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T Or _
                     InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I Or _
                     InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V Or _
                     InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I_ETH Or _
                     InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V_ETH Or _
                     InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH Or _
                     InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH Then

                        ' These m_bt address fields are assigned only in this analog Case. When
                        ' the digital Case runs, they keep whatever values they already held.
                        m_btBoardTempAddress = 23
                        m_btAnInputTypeAddress = 20
                        m_btIIRAddress = 22
                        ' Both branches build an eight-entry array, so indexing by channel 0 to 7
                        ' stays in range for every analog model. Consecutive entries step by two,
                        ' for example 25 then 27.
                        m_btFloatInputAddress = New Byte() {25, 27, 29, 31, 33, 35, 37, 39}

                    Else
                        m_btBoardTempAddress = 15
                        m_btAnInputTypeAddress = 12
                        m_btIIRAddress = 14
                        ' Four-channel models fill only the first four entries and pad channels 5
                        ' to 8 with zero.
                        m_btFloatInputAddress = New Byte() {17, 19, 21, 23, 0, 0, 0, 0}
                    End If

                    ' The IIR time-constant controls are enabled for analog models here and
                    ' disabled in the digital Case below.
                    lblCostTempoFiltroIIR.Enabled = True
                    txtCostTempoFiltroIIR.Enabled = True

                Else
                    lblCostTempoFiltroIIR.Enabled = False
                    txtCostTempoFiltroIIR.Enabled = False
                End If

            ' For digital, relay and mixed models, the digital group is enabled and each
            ' analog-only control is disabled one by one, including chkCJC, whatever the firmware
            ' version.
            Case tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM, _
             tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM, _
             tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM, _
             tagHWCODE_EpikInstrument.HWCODE_EI2AI2AO, _
             tagHWCODE_EpikInstrument.HWCODE_EI4_UNI, _
             tagHWCODE_EpikInstrument.HWCODE_EI8_UNI, _
             tagHWCODE_EpikInstrument.HWCODE_EI4I4O_MIX, _
             tagHWCODE_EpikInstrument.HWCODE_EI8I8O, _
             tagHWCODE_EpikInstrument.HWCODE_EI16I, _
             tagHWCODE_EpikInstrument.HWCODE_EI8RLY, _
             tagHWCODE_EpikInstrument.HWCODE_EI16O, _
             tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH, _
             tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH, _
             tagHWCODE_EpikInstrument.HWCODE_EI8RLY_ETH, _
             tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH
                grpAnalogiche.Enabled = False
                grpDigitali.Enabled = True
                lblTipoIngresso.Enabled = False
                cmbAnalogInputType.Enabled = False
                chkAnalogLimit.Enabled = False
                lblTemperatura.Enabled = False
                txtTemperatura.Enabled = False
                lblCostTempoFiltroIIR.Enabled = False
                txtCostTempoFiltroIIR.Enabled = False
                chkCJC.Enabled = False
                LoadDigitalTypes()

        End Select
        ' Calibration starts disabled for every model, whichever Case ran, or if none did.
        cmdAvviaCalibrazione.Enabled = False
        ' Indicator colors are applied last, after the groups have been enabled or disabled.
        EnablePCTs()
    End Sub

    ''' <summary>
    ''' Paints indicator boxes red for the channels a model has. Each block only sets red and never
    ''' resets a box, so boxes outside a model's blocks keep their existing BackColor. Example:
    ''' EI4A_SLIM_V turns overload boxes 1 to 4 red and EI8A_V turns 1 to 8 red. EI16I turns digital
    ''' boxes 1 to 16 red, and EI8RLY turns 1 to 8 red.
    ''' </summary>
    Private Sub EnablePCTs()

        ' All thirteen analog models handled by ApriModelloSelezionato get overload boxes 1 to 4.
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_V Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_A Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4R_SLIM Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V_ETH Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I_ETH Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH) Then

            pctAnalogOverload1.BackColor = Color.Red
            pctAnalogOverload2.BackColor = Color.Red
            pctAnalogOverload3.BackColor = Color.Red
            pctAnalogOverload4.BackColor = Color.Red
        End If

        ' Only the EI8 analog models, with or without _ETH, add overload boxes 5 to 8.
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V_ETH Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I_ETH Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH) Then

            pctAnalogOverload5.BackColor = Color.Red
            pctAnalogOverload6.BackColor = Color.Red
            pctAnalogOverload7.BackColor = Color.Red
            pctAnalogOverload8.BackColor = Color.Red
        End If

        ' Eleven digital models get boxes 1 and 2; EI4I4O_SLIM and EI8I_SLIM stop there. EI2AI2AO,
        ' EI4_UNI, EI8_UNI and EI4I4O_MIX are in the digital Case of ApriModelloSelezionato but
        ' not in this list, so they get no red digital box at all.
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY_ETH Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O Or _
         InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH) Then


            pctDigitalInputValue1.BackColor = Color.Red
            pctDigitalInputValue2.BackColor = Color.Red

            If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY Or _
             InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY_ETH Or _
             InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM Or _
             InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I Or _
             InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH Or _
             InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O Or _
             InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH) Then

                ' The relay models, EI8O_SLIM and the 16-channel models add indicators 3 to 8.
                pctDigitalInputValue3.BackColor = Color.Red
                pctDigitalInputValue4.BackColor = Color.Red
                pctDigitalInputValue5.BackColor = Color.Red
                pctDigitalInputValue6.BackColor = Color.Red
                pctDigitalInputValue7.BackColor = Color.Red
                pctDigitalInputValue8.BackColor = Color.Red
            End If
        End If

        ' EI8I8O and EI8I8O_ETH get indicators 1-2 and 9-16 but not 3-8, because they are absent
        ' from the list above.
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH Or _
                 InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH) Then


            ' Boxes 9 to 16 are painted only for the six models listed above, so EI8RLY,
            ' EI8RLY_ETH and EI8O_SLIM stop at box 8.
            pctDigitalInputValue9.BackColor = Color.Red
            pctDigitalInputValue10.BackColor = Color.Red
            pctDigitalInputValue11.BackColor = Color.Red
            pctDigitalInputValue12.BackColor = Color.Red
            pctDigitalInputValue13.BackColor = Color.Red
            pctDigitalInputValue14.BackColor = Color.Red
            pctDigitalInputValue15.BackColor = Color.Red
            pctDigitalInputValue16.BackColor = Color.Red

        End If

    End Sub

#End Region

End Class

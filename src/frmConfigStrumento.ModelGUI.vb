' Sets up the instrument configuration form's controls for the model held in InstrumentType.
' LoadAnalogTypes fills the analog input-type combo from one of two global string arrays.
' LoadDigitalTypes dispatches on the same value to a per-model layout routine and, for some
' models, resets the m_iBitfixer pair. Each layout routine relabels the sixteen digital rows from
' localized resources and passes lists of controls to Enabler with a True or False flag. A row's
' number is shared by its label, edge combo, counter, frequency, reset-on-read and start-state
' controls, and each routine flags only the controls it lists, so anything it omits keeps what an
' earlier call left.
Option Strict Off
Option Explicit On

Partial Public Class frmConfigStrumento

    ''' <summary>
    ''' Fills cmbAnalogInputType from a global array chosen by InstrumentType; models in neither
    ''' list get an empty, disabled combo. The list is cleared before anything else, so calling this
    ''' again replaces the entries instead of appending duplicates to the previous set.
    ''' </summary>
    Private Sub LoadAnalogTypes()

        ' Starts as Nothing so that the Case Else branch, which assigns nothing, is caught by the
        ' Is Nothing test below and leads to the combo being disabled.
        Dim Types() As String = Nothing

        '_____________________________________________________________________________________
        '
        ' Vengono impostati i tipi di input associabili agli strumenti
        '_____________________________________________________________________________________

        Call cmbAnalogInputType.Items.Clear()

        ' The With block lets the later statements reach the combo through the leading dot; the
        ' Select itself reads InstrumentType without it.
        With Me
            ' The serial and _ETH variants of a family sit in the same Case, so the offered input
            ' types do not depend on the connection type.
            Select Case InstrumentType

                Case tagHWCODE_EpikInstrument.HWCODE_EI4R_SLIM, tagHWCODE_EpikInstrument.HWCODE_EI8R, tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH

                    ' Arrays are reference types, so this takes the global array itself rather
                    ' than a copy; the combo shows its entries as they are at the moment of the
                    ' call, and later changes to g_sRTypes appear only when this routine runs
                    ' again.
                    Types = g_sRTypes

                Case tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM, tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM, tagHWCODE_EpikInstrument.HWCODE_EI8T, tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH

                    ' The four models in this Case, including the ISO variant, all draw their
                    ' choices from g_sTCTypes through the same reference assignment.
                    Types = g_sTCTypes

                ' Every other value, including all digital models, leaves Types as Nothing, which
                ' the test below turns into an empty, disabled combo.
                Case Else

            End Select

            ' Only a missing array disables the combo; a zero-length array that is not Nothing
            ' skips the loop but still reaches the enabling line, giving an enabled combo with no
            ' items.
            If Not Types Is Nothing Then
                ' SingleType is introduced by the For Each statement itself. Entries are added in
                ' array order, so combo item indices match array indices: with three strings, item
                ' 2 of the combo is Types(2).
                For Each SingleType In Types

                    Call .cmbAnalogInputType.Items.Add(SingleType)

                Next

                .cmbAnalogInputType.Enabled = True
            Else
                ' The items were already cleared at the top, so in this branch the combo is both
                ' empty and disabled.
                .cmbAnalogInputType.Enabled = False

            End If

        End With

    End Sub

    ''' <summary>
    ''' Picks the digital layout routine for InstrumentType. After the layout call, the 8-relay,
    ''' 16-output, 8-in/8-out and 16-input families, serial and _ETH alike, also set m_iBitfixer to
    ''' 1 and m_iBitfixerLog to 0. The three SLIM models and any unlisted type leave both fields
    ''' unchanged, so they keep whatever values they held before this call.
    ''' </summary>
    Private Sub LoadDigitalTypes()

        With Me
            Select Case InstrumentType

                ' Both relay variants share EI8RLY_SetGUI, so the Ethernet model gets the same
                ' layout as the serial one.
                Case tagHWCODE_EpikInstrument.HWCODE_EI8RLY, tagHWCODE_EpikInstrument.HWCODE_EI8RLY_ETH

                    EI8RLY_SetGUI()
                    m_iBitfixer = 1
                    m_iBitfixerLog = 0

                ' The 16-output family uses the 0079 labelling for all sixteen rows and then gets
                ' the same pair of field values as the relay family.
                Case tagHWCODE_EpikInstrument.HWCODE_EI16O, tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH

                    EI16O_SetGUI()
                    m_iBitfixer = 1
                    m_iBitfixerLog = 0

                ' The mixed 8-in/8-out family is the one whose layout routine also branches on
                ' isEthernetInstrument, so its serial and _ETH variants end up with different
                ' settings panels.
                Case tagHWCODE_EpikInstrument.HWCODE_EI8I8O, tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH

                    EI8I8O_SetGUI()
                    m_iBitfixer = 1
                    m_iBitfixerLog = 0

                ' EI8O_SLIM, EI8I_SLIM and EI4I4O_SLIM only get their layout; m_iBitfixer and
                ' m_iBitfixerLog are left as they were.
                Case tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM

                    EI8O_SetGUI()
                Case tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM

                    EI8I_SetGUI()

                ' The 16-input family sets the same two field values as the other non-SLIM
                ' families.
                Case tagHWCODE_EpikInstrument.HWCODE_EI16I, tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH

                    EI16I_SetGUI()
                    m_iBitfixer = 1
                    m_iBitfixerLog = 0

                Case tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM

                    EI4I4O_SetGUI()
                ' Analog models and unlisted types fall through with no layout call and no field
                ' update, so the form keeps whatever layout it already had.
                Case Else

            End Select
        End With

    End Sub

    ''' <summary>
    ''' Layout for the 8-relay models. All eight relay rows are passed with True, and the analog,
    ''' analog-output and digital groups are passed with False. The sixteen digital rows are not
    ''' relabelled or flagged one by one here.
    ''' </summary>
    Private Sub EI8RLY_SetGUI()

        ' Each relay row is a label, a picture and an initial-status checkbox with the same index;
        ' rows 1 to 8 and their group box are all passed with True, unlike the SLIM layouts, which
        ' pass only rows 1 and 2.
        Call Enabler(True, _
                                    grpRelayOutputs, _
                                    lblReleOutput1, _
                                    lblReleOutput2, _
                                    lblReleOutput3, _
                                    lblReleOutput4, _
                                    lblReleOutput5, _
                                    lblReleOutput6, _
                                    lblReleOutput7, _
                                    lblReleOutput8, _
                                    pctReleOutput1, _
                                    pctReleOutput2, _
                                    pctReleOutput3, _
                                    pctReleOutput4, _
                                    pctReleOutput5, _
                                    pctReleOutput6, _
                                    pctReleOutput7, _
                                    pctReleOutput8, _
                                    chkReleInitialStatus1, _
                                    chkReleInitialStatus2, _
                                    chkReleInitialStatus3, _
                                    chkReleInitialStatus4, _
                                    chkReleInitialStatus5, _
                                    chkReleInitialStatus6, _
                                    chkReleInitialStatus7, _
                                    chkReleInitialStatus8)


        ' The groups and single controls for the analog input type, limit, IIR filter constant,
        ' temperature and IP address are passed with False; because LoadDigitalTypes routes
        ' EI8RLY_ETH here too, this list also applies to the IP fields of that model.
        Call Enabler(False, _
                                    grpAnalogiche, _
                                    grpAnalogOutputs, _
                                    grpDigitali, _
                                    lblTipoIngresso, _
                                    cmbAnalogInputType, _
                                    chkAnalogLimit, _
                                    lblCostTempoFiltroIIR, _
                                    txtCostTempoFiltroIIR, _
                                    lblTemperatura, _
                                    txtTemperatura, _
                                    lblIndirizzoIP, _
                                    txtConfigIPAddress)

    End Sub

    ''' <summary>
    ''' Layout for EI4I4O_SLIM: rows 1–4 carry resource 0071 text and the counting columns, rows 5–8
    ''' carry resource 0079 text and start-state checkboxes, rows 9–16 are unused, and relay rows 1
    ''' and 2 are offered.
    ''' </summary>
    Private Sub EI4I4O_SetGUI()

        ' Each resource key is g_sLanguage followed by a four-digit code, so the language prefix
        ' selects the localized entry. ResourceManager.GetString returns Nothing for a missing
        ' key, and the & operator treats Nothing as an empty string, so a missing entry yields a
        ' label of just " 1" rather than an exception.
        lblDigitalInput1.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 1"
        lblDigitalInput2.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 2"
        lblDigitalInput3.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 3"
        lblDigitalInput4.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 4"

        ' Numbering restarts for rows 5–8: lblDigitalInput5 shows the 0079 text followed by " 1"
        ' and lblDigitalInput8 ends in " 4", so the visible number is the row index minus 4.
        lblDigitalInput5.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 1"
        lblDigitalInput6.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 2"
        lblDigitalInput7.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 3"
        lblDigitalInput8.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 4"

        ' Everything this model does not use is passed with False: labels 9–16, the edge, counter,
        ' frequency and reset controls of rows 5–16, the start-state checkboxes of rows 1–4 and
        ' 9–16, and the analog and IP controls. Rows 5–8 keep their labels but lose the counting
        ' columns because they are the 0079 rows.
        Call Enabler(False, _
                lblDigitalInput9, _
                lblDigitalInput10, _
                lblDigitalInput11, _
                lblDigitalInput12, _
                lblDigitalInput13, _
                lblDigitalInput14, _
                lblDigitalInput15, _
                lblDigitalInput16, _
                cmbFronteInput5, _
                cmbFronteInput6, _
                cmbFronteInput7, _
                cmbFronteInput8, _
                cmbFronteInput9, _
                cmbFronteInput10, _
                cmbFronteInput11, _
                cmbFronteInput12, _
                cmbFronteInput13, _
                cmbFronteInput14, _
                cmbFronteInput15, _
                cmbFronteInput16, _
                txtCounter5, _
                txtCounter6, _
                txtCounter7, _
                txtCounter8, _
                txtCounter9, _
                txtCounter10, _
                txtCounter11, _
                txtCounter12, _
                txtCounter13, _
                txtCounter14, _
                txtCounter15, _
                txtCounter16, _
                txtFreq5, _
                txtFreq6, _
                txtFreq7, _
                txtFreq8, _
                txtFreq9, _
                txtFreq10, _
                txtFreq11, _
                txtFreq12, _
                txtFreq13, _
                txtFreq14, _
                txtFreq15, _
                txtFreq16, _
                chkReadReset5, _
                chkReadReset6, _
                chkReadReset7, _
                chkReadReset8, _
                chkReadReset9, _
                chkReadReset10, _
                chkReadReset11, _
                chkReadReset12, _
                chkReadReset13, _
                chkReadReset14, _
                chkReadReset15, _
                chkReadReset16, _
                chkOutputStartState1, _
                chkOutputStartState2, _
                chkOutputStartState3, _
                chkOutputStartState4, _
                chkOutputStartState9, _
                chkOutputStartState10, _
                chkOutputStartState11, _
                chkOutputStartState12, _
                chkOutputStartState13, _
                chkOutputStartState14, _
                chkOutputStartState15, _
                chkOutputStartState16, _
                lblTipoIngresso, _
                cmbAnalogInputType, _
                chkAnalogLimit, _
                lblCostTempoFiltroIIR, _
                txtCostTempoFiltroIIR, _
                lblIndirizzoIP, _
                txtConfigIPAddress)

        ' The True list is the complement for rows 1–8: counting columns and their headers for
        ' rows 1–4, the start-state header with checkboxes 5–8, and relay rows 1 and 2 with their
        ' group. The two lists share no control, and relay rows 3–8 appear in neither.
        Call Enabler(True, lblFronteConteggio, cmbFronteInput1, cmbFronteInput2, cmbFronteInput3, cmbFronteInput4, lblContatore, txtCounter1, txtCounter2, txtCounter3, txtCounter4, lblFrequency, txtFreq1, txtFreq2, txtFreq3, txtFreq4, lblResetOnRead, chkReadReset1, chkReadReset2, chkReadReset3, chkReadReset4, lblOutputStartState, chkOutputStartState5, chkOutputStartState6, chkOutputStartState7, chkOutputStartState8, grpRelayOutputs, lblReleOutput1, pctReleOutput1, chkReleInitialStatus1, lblReleOutput2, pctReleOutput2, chkReleInitialStatus2)

    End Sub

    ''' <summary>
    ''' Layout for EI8O_SLIM: all eight rows carry resource 0079 text numbered 1–8, every counting
    ''' column goes False, rows 9–16 are switched off including their value pictures, and
    ''' start-state checkboxes 1–8 and relay rows 1 and 2 go True.
    ''' </summary>
    Private Sub EI8O_SetGUI()

        ' Here the visible number equals the row index (lblDigitalInput5 ends in " 5"), unlike
        ' EI4I4O_SLIM where rows 5–8 restart at 1.
        lblDigitalInput1.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 1"
        lblDigitalInput2.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 2"
        lblDigitalInput3.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 3"
        lblDigitalInput4.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 4"

        lblDigitalInput5.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 5"
        lblDigitalInput6.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 6"
        lblDigitalInput7.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 7"
        lblDigitalInput8.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 8"

        ' All edge, counter, frequency and reset-on-read controls for the sixteen rows go False
        ' with their headers, as do start-state checkboxes 9–16 and both label and value picture
        ' of rows 9–16. No other layout in this class lists pctDigitalInputValue controls.
        Call Enabler(False, _
                                    lblFronteConteggio, _
                                    cmbFronteInput1, _
                                    cmbFronteInput2, _
                                    cmbFronteInput3, _
                                    cmbFronteInput4, _
                                    cmbFronteInput5, _
                                    cmbFronteInput6, _
                                    cmbFronteInput7, _
                                    cmbFronteInput8, _
                                    cmbFronteInput9, _
                                    cmbFronteInput10, _
                                    cmbFronteInput11, _
                                    cmbFronteInput12, _
                                    cmbFronteInput13, _
                                    cmbFronteInput14, _
                                    cmbFronteInput15, _
                                    cmbFronteInput16, _
                                    lblContatore, _
                                    txtCounter1, _
                                    txtCounter2, _
                                    txtCounter3, _
                                    txtCounter4, _
                                    txtCounter5, _
                                    txtCounter6, _
                                    txtCounter7, _
                                    txtCounter8, _
                                    txtCounter9, _
                                    txtCounter10, _
                                    txtCounter11, _
                                    txtCounter12, _
                                    txtCounter13, _
                                    txtCounter14, _
                                    txtCounter15, _
                                    txtCounter16, _
                                    lblFrequency, _
                                    txtFreq1, _
                                    txtFreq2, _
                                    txtFreq3, _
                                    txtFreq4, _
                                    txtFreq5, _
                                    txtFreq6, _
                                    txtFreq7, _
                                    txtFreq8, _
                                    txtFreq9, _
                                    txtFreq10, _
                                    txtFreq11, _
                                    txtFreq12, _
                                    txtFreq13, _
                                    txtFreq14, _
                                    txtFreq15, _
                                    txtFreq16, _
                                    lblResetOnRead, _
                                    chkReadReset1, _
                                    chkReadReset2, _
                                    chkReadReset3, _
                                    chkReadReset4, _
                                    chkReadReset5, _
                                    chkReadReset6, _
                                    chkReadReset7, _
                                    chkReadReset8, _
                                    chkReadReset9, _
                                    chkReadReset10, _
                                    chkReadReset11, _
                                    chkReadReset12, _
                                    chkReadReset13, _
                                    chkReadReset14, _
                                    chkReadReset15, _
                                    chkReadReset16, _
                                    chkOutputStartState9, _
                                    chkOutputStartState10, _
                                    chkOutputStartState11, _
                                    chkOutputStartState12, _
                                    chkOutputStartState13, _
                                    chkOutputStartState14, _
                                    chkOutputStartState15, _
                                    chkOutputStartState16, _
                                    lblDigitalInput9, _
                                    pctDigitalInputValue9, _
                                    lblDigitalInput10, _
                                    pctDigitalInputValue10, _
                                    lblDigitalInput11, _
                                    pctDigitalInputValue11, _
                                    lblDigitalInput12, _
                                    pctDigitalInputValue12, _
                                    lblDigitalInput13, _
                                    pctDigitalInputValue13, _
                                    lblDigitalInput14, _
                                    pctDigitalInputValue14, _
                                    lblDigitalInput15, _
                                    pctDigitalInputValue15, _
                                    lblDigitalInput16, _
                                    pctDigitalInputValue16)

        ' The same two relay rows and group box as in the other SLIM layouts; rows 3–8 are not
        ' flagged, so they keep their previous state.
        Call Enabler(True, _
                     grpRelayOutputs, _
                     lblReleOutput1, _
                     lblReleOutput2, _
                     pctReleOutput1, _
                     pctReleOutput2, _
                     chkReleInitialStatus1, _
                     chkReleInitialStatus2)

        ' Start-state checkboxes 1–8 and their header go True in a separate call. From
        ' chkOutputStartState2 onward the lines drop the underscore and rely on implicit line
        ' continuation after a comma.
        Call Enabler(True, _
                     lblOutputStartState, _
                     chkOutputStartState1, _
                     chkOutputStartState2,
                     chkOutputStartState3,
                     chkOutputStartState4,
                     chkOutputStartState5,
                     chkOutputStartState6,
                     chkOutputStartState7,
                     chkOutputStartState8)

    End Sub

    ''' <summary>
    ''' Layout for the 16-output family: all sixteen rows carry resource 0079 text numbered 1–16,
    ''' every counting column goes False, and every start-state checkbox goes True. Relay, analog
    ''' and IP controls are not flagged here, so they keep their previous state.
    ''' </summary>
    Private Sub EI16O_SetGUI()
        lblDigitalInput1.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 1"
        lblDigitalInput2.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 2"
        lblDigitalInput3.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 3"
        lblDigitalInput4.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 4"
        lblDigitalInput5.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 5"
        lblDigitalInput6.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 6"
        lblDigitalInput7.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 7"
        lblDigitalInput8.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 8"

        ' Rows 9–16 continue the numbering to 16 instead of restarting, because this model has a
        ' single block of sixteen 0079 rows.
        lblDigitalInput9.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 9"
        lblDigitalInput10.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 10"
        lblDigitalInput11.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 11"
        lblDigitalInput12.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 12"
        lblDigitalInput13.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 13"
        lblDigitalInput14.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 14"
        lblDigitalInput15.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 15"
        lblDigitalInput16.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 16"

        ' No row of this model carries the 0071 text, so the whole counting block for all sixteen
        ' rows goes False, headers included.
        Call Enabler(False, _
                                    lblFronteConteggio, _
                                    cmbFronteInput1, _
                                    cmbFronteInput2, _
                                    cmbFronteInput3, _
                                    cmbFronteInput4, _
                                    cmbFronteInput5, _
                                    cmbFronteInput6, _
                                    cmbFronteInput7, _
                                    cmbFronteInput8, _
                                    cmbFronteInput9, _
                                    cmbFronteInput10, _
                                    cmbFronteInput11, _
                                    cmbFronteInput12, _
                                    cmbFronteInput13, _
                                    cmbFronteInput14, _
                                    cmbFronteInput15, _
                                    cmbFronteInput16, _
                                    lblContatore, _
                                    txtCounter1, _
                                    txtCounter2, _
                                    txtCounter3, _
                                    txtCounter4, _
                                    txtCounter5, _
                                    txtCounter6, _
                                    txtCounter7, _
                                    txtCounter8, _
                                    txtCounter9, _
                                    txtCounter10, _
                                    txtCounter11, _
                                    txtCounter12, _
                                    txtCounter13, _
                                    txtCounter14, _
                                    txtCounter15, _
                                    txtCounter16, _
                                    lblFrequency, _
                                    txtFreq1, _
                                    txtFreq2, _
                                    txtFreq3, _
                                    txtFreq4, _
                                    txtFreq5, _
                                    txtFreq6, _
                                    txtFreq7, _
                                    txtFreq8, _
                                    txtFreq9, _
                                    txtFreq10, _
                                    txtFreq11, _
                                    txtFreq12, _
                                    txtFreq13, _
                                    txtFreq14, _
                                    txtFreq15, _
                                    txtFreq16, _
                                    lblResetOnRead, _
                                    chkReadReset1, _
                                    chkReadReset2, _
                                    chkReadReset3, _
                                    chkReadReset4, _
                                    chkReadReset5, _
                                    chkReadReset6, _
                                    chkReadReset7, _
                                    chkReadReset8, _
                                    chkReadReset9, _
                                    chkReadReset10, _
                                    chkReadReset11, _
                                    chkReadReset12, _
                                    chkReadReset13, _
                                    chkReadReset14, _
                                    chkReadReset15, _
                                    chkReadReset16)

        ' All sixteen start-state checkboxes and their header go True, one for each 0079 row.
        Call Enabler(True, _
                             lblOutputStartState, _
                             chkOutputStartState1, _
                             chkOutputStartState2,
                             chkOutputStartState3,
                             chkOutputStartState4,
                             chkOutputStartState5,
                             chkOutputStartState6,
                             chkOutputStartState7,
                             chkOutputStartState8,
                             chkOutputStartState9,
                             chkOutputStartState10,
                             chkOutputStartState11,
                             chkOutputStartState12,
                             chkOutputStartState13,
                             chkOutputStartState14,
                             chkOutputStartState15,
                             chkOutputStartState16)

    End Sub
    ''' <summary>
    ''' Layout for EI8I_SLIM: rows 1–8 carry resource 0071 text numbered 1–8 and get the counting
    ''' columns, their start-state checkboxes go False, and relay rows 1 and 2 go True. Rows 9–16
    ''' are neither relabelled nor flagged, so they keep the text and state left by any earlier
    ''' layout.
    ''' </summary>
    Private Sub EI8I_SetGUI()

        lblDigitalInput1.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 1"
        lblDigitalInput2.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 2"
        lblDigitalInput3.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 3"
        lblDigitalInput4.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 4"
        lblDigitalInput5.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 5"
        lblDigitalInput6.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 6"
        lblDigitalInput7.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 7"
        lblDigitalInput8.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 8"

        ' Only rows 1–8 and the four column headers are passed with True; the counting controls of
        ' rows 9–16 appear in no list here.
        Call Enabler(True, _
                                    lblFronteConteggio, _
                                    cmbFronteInput1, _
                                    cmbFronteInput2, _
                                    cmbFronteInput3, _
                                    cmbFronteInput4, _
                                    cmbFronteInput5, _
                                    cmbFronteInput6, _
                                    cmbFronteInput7, _
                                    cmbFronteInput8, _
                                    lblContatore, _
                                    txtCounter1, _
                                    txtCounter2, _
                                    txtCounter3, _
                                    txtCounter4, _
                                    txtCounter5, _
                                    txtCounter6, _
                                    txtCounter7, _
                                    txtCounter8, _
                                    lblFrequency, _
                                    txtFreq1, _
                                    txtFreq2, _
                                    txtFreq3, _
                                    txtFreq4, _
                                    txtFreq5, _
                                    txtFreq6, _
                                    txtFreq7, _
                                    txtFreq8, _
                                    lblResetOnRead, _
                                    chkReadReset1, _
                                    chkReadReset2, _
                                    chkReadReset3, _
                                    chkReadReset4, _
                                    chkReadReset5, _
                                    chkReadReset6, _
                                    chkReadReset7, _
                                    chkReadReset8)

        ' The same relay rows 1 and 2 with their group as in EI8O_SLIM and EI4I4O_SLIM.
        Call Enabler(True, _
                        grpRelayOutputs, _
                     lblReleOutput1, _
                     lblReleOutput2, _
                     pctReleOutput1, _
                     pctReleOutput2, _
                     chkReleInitialStatus1, _
                     chkReleInitialStatus2)

        ' Mirror of the True call in EI8O_SLIM on the same header and checkboxes 1–8: for the 0071
        ' rows the start state is turned off.
        Call Enabler(False, _
                             lblOutputStartState, _
                             chkOutputStartState1, _
                             chkOutputStartState2,
                             chkOutputStartState3,
                             chkOutputStartState4,
                             chkOutputStartState5,
                             chkOutputStartState6,
                             chkOutputStartState7,
                             chkOutputStartState8)
    End Sub

    ''' <summary>
    ''' Layout for the 16-input family: all sixteen rows carry resource 0071 text numbered 1–16,
    ''' every counting column goes True and every start-state checkbox goes False. Relay, analog and
    ''' IP controls are not touched.
    ''' </summary>
    Private Sub EI16I_SetGUI()

        lblDigitalInput1.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 1"
        lblDigitalInput2.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 2"
        lblDigitalInput3.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 3"
        lblDigitalInput4.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 4"
        lblDigitalInput5.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 5"
        lblDigitalInput6.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 6"
        lblDigitalInput7.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 7"
        lblDigitalInput8.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 8"

        ' Numbering continues to 16 for rows 9–16, as in EI16O_SetGUI but with the 0071 text.
        lblDigitalInput9.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 9"
        lblDigitalInput10.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 10"
        lblDigitalInput11.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 11"
        lblDigitalInput12.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 12"
        lblDigitalInput13.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 13"
        lblDigitalInput14.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 14"
        lblDigitalInput15.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 15"
        lblDigitalInput16.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 16"

        ' This True list holds exactly the controls of EI16O_SetGUI's False list, so the two
        ' 16-row families flip the same counting controls in opposite directions.
        Call Enabler(True, _
                                    lblFronteConteggio, _
                                    cmbFronteInput1, _
                                    cmbFronteInput2, _
                                    cmbFronteInput3, _
                                    cmbFronteInput4, _
                                    cmbFronteInput5, _
                                    cmbFronteInput6, _
                                    cmbFronteInput7, _
                                    cmbFronteInput8, _
                                    cmbFronteInput9, _
                                    cmbFronteInput10, _
                                    cmbFronteInput11, _
                                    cmbFronteInput12, _
                                    cmbFronteInput13, _
                                    cmbFronteInput14, _
                                    cmbFronteInput15, _
                                    cmbFronteInput16, _
                                    lblContatore, _
                                    txtCounter1, _
                                    txtCounter2, _
                                    txtCounter3, _
                                    txtCounter4, _
                                    txtCounter5, _
                                    txtCounter6, _
                                    txtCounter7, _
                                    txtCounter8, _
                                    txtCounter9, _
                                    txtCounter10, _
                                    txtCounter11, _
                                    txtCounter12, _
                                    txtCounter13, _
                                    txtCounter14, _
                                    txtCounter15, _
                                    txtCounter16, _
                                    lblFrequency, _
                                    txtFreq1, _
                                    txtFreq2, _
                                    txtFreq3, _
                                    txtFreq4, _
                                    txtFreq5, _
                                    txtFreq6, _
                                    txtFreq7, _
                                    txtFreq8, _
                                    txtFreq9, _
                                    txtFreq10, _
                                    txtFreq11, _
                                    txtFreq12, _
                                    txtFreq13, _
                                    txtFreq14, _
                                    txtFreq15, _
                                    txtFreq16, _
                                    lblResetOnRead, _
                                    chkReadReset1, _
                                    chkReadReset2, _
                                    chkReadReset3, _
                                    chkReadReset4, _
                                    chkReadReset5, _
                                    chkReadReset6, _
                                    chkReadReset7, _
                                    chkReadReset8, _
                                    chkReadReset9, _
                                    chkReadReset10, _
                                    chkReadReset11, _
                                    chkReadReset12, _
                                    chkReadReset13, _
                                    chkReadReset14, _
                                    chkReadReset15, _
                                    chkReadReset16)

        ' Likewise the mirror of EI16O_SetGUI's True call: the start-state header and checkboxes
        ' 1–16 go False here.
        Call Enabler(False, _
                                    lblOutputStartState, _
                                    chkOutputStartState1, _
                                    chkOutputStartState2,
                                    chkOutputStartState3,
                                    chkOutputStartState4,
                                    chkOutputStartState5,
                                    chkOutputStartState6,
                                    chkOutputStartState7,
                                    chkOutputStartState8,
                                    chkOutputStartState9,
                                    chkOutputStartState10,
                                    chkOutputStartState11,
                                    chkOutputStartState12,
                                    chkOutputStartState13,
                                    chkOutputStartState14,
                                    chkOutputStartState15,
                                    chkOutputStartState16)


    End Sub

    ''' <summary>
    ''' Layout for the 8-in/8-out family: rows 1–8 carry resource 0071 text, rows 9–16 carry
    ''' resource 0079 text renumbered from 1, and the unused columns of each half go False. It then
    ''' branches on isEthernetInstrument, and it is the only routine in this class that reads that
    ''' flag or sets a colour.
    ''' </summary>
    Private Sub EI8I8O_SetGUI()

        lblDigitalInput1.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 1"
        lblDigitalInput2.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 2"
        lblDigitalInput3.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 3"
        lblDigitalInput4.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 4"
        lblDigitalInput5.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 5"
        lblDigitalInput6.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 6"
        lblDigitalInput7.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 7"
        lblDigitalInput8.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0071") & " 8"

        ' The second block restarts at 1: lblDigitalInput9 ends in " 1" and lblDigitalInput16 in "
        ' 8", so the visible number is the row index minus 8.
        lblDigitalInput9.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 1"
        lblDigitalInput10.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 2"
        lblDigitalInput11.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 3"
        lblDigitalInput12.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 4"

        lblDigitalInput13.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 5"
        lblDigitalInput14.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 6"
        lblDigitalInput15.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 7"
        lblDigitalInput16.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0079") & " 8"

        ' Only False calls are made for the rows: start-state checkboxes 1–8 and the counting
        ' controls of rows 9–16. The counting controls of rows 1–8, the start-state checkboxes of
        ' rows 9–16 and the column headers are never passed with True here, so their state comes
        ' from whatever ran before.
        Call Enabler(False, chkOutputStartState1, _
                            chkOutputStartState2, _
                            chkOutputStartState3, _
                            chkOutputStartState4, _
                            chkOutputStartState5, _
                            chkOutputStartState6, _
                            chkOutputStartState7, _
                            chkOutputStartState8, _
                             cmbFronteInput9, _
                             cmbFronteInput10, _
                             cmbFronteInput11, _
                             cmbFronteInput12, _
                             cmbFronteInput13, _
                             cmbFronteInput14, _
                             cmbFronteInput15, _
                             cmbFronteInput16, _
                             txtCounter9, _
                             txtCounter10, _
                             txtCounter11, _
                             txtCounter12, _
                             txtCounter13, _
                             txtCounter14, _
                             txtCounter15, _
                             txtCounter16, _
                             txtFreq9, _
                             txtFreq10, _
                             txtFreq11, _
                             txtFreq12, _
                             txtFreq13, _
                             txtFreq14, _
                             txtFreq15, _
                             txtFreq16, _
                             chkReadReset9, _
                             chkReadReset10, _
                             chkReadReset11, _
                             chkReadReset12, _
                             chkReadReset13, _
                             chkReadReset14, _
                             chkReadReset15, _
                             chkReadReset16)

        ' For a serial unit the two IP controls are disabled directly through their Enabled
        ' property rather than through Enabler, and the init-state picture is painted red; the
        ' analog and temperature controls are not flagged on this path.
        If isEthernetInstrument = False Then
            lblIndirizzoIP.Enabled = False
            txtConfigIPAddress.Enabled = False
            pctInitState.BackColor = Color.Red

        Else
            ' For the Ethernet variant the picture takes the form's own background colour before
            ' it is flagged False with the rest of this list.
            pctInitState.BackColor = Me.BackColor

            ' The init-state, baud-rate, parity, Modbus-address and error-counter controls, the
            ' reset button, temperature and the analog input controls go False. The statement
            ' omits Call, which VB allows for a Sub call with parenthesized arguments.
            Enabler(False, _
                                        lblStatoInit, _
                                        pctInitState, _
                                        lblBaudRate, _
                                        cmbConfigBaudRate, _
                                        lblParità, _
                                        cmbConfigParita, _
                                        lblIndirizzoModbus, _
                                        txtConfigModbusAddress, _
                                        txtComErrorCount, _
                                        lblErrorCounter, _
                                        cmdResetErrorCount, _
                                        lblTemperatura, _
                                        txtTemperatura, _
                                        lblTipoIngresso, _
                                        cmbAnalogInputType, _
                                        chkAnalogLimit, _
                                        lblCostTempoFiltroIIR, _
                                        txtCostTempoFiltroIIR)
        End If

    End Sub

End Class

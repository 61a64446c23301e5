' Sets up the converter form's controls for each instrument family, and drives reading from and
' resetting the instrument. Each family routine calls InputAssign and then turns control groups on
' or off through Enabler. Some routines also fill the threshold type list from
' g_dictTipoAllarmeRelayConvertitore. Each stores its register table (input and output register
' arrays, their counts, and the debounce and IIR registers) in form fields. DoRead opens
' m_objCOMPort and reads the configuration before the data, then closes the port. Continuous
' reading uses tmrLetturaContinua's Enabled property as the on/off flag shared by the button
' handler and the tick.
Partial Public Class frmConfigConvertitore

    '//***********************************************************************************
    '//***********************************************************************************

    Private Sub RoutingExtended()

        cmbOutputInversTens1.Enabled = False        'Variazione per rendere liberamente selezionabile una qualunquoe linea per voltaggio/corrente
        cmbOutputInversTens2.Enabled = False        'Variazione per rendere liberamente selezionabile una qualunquoe linea per voltaggio/corrente

        ' All four lists are cleared first, so calling this again does not append a second set of
        ' six entries.
        cmbOutputInversCurr1.Items.Clear()
        cmbOutputInversCurr2.Items.Clear()
        cmbOutputInversTens1.Items.Clear()
        cmbOutputInversTens2.Items.Clear()

        ' Each list gets the same six choices in the same order, so an index means the same source
        ' in every output combo: 0 In1, 1 In1 Inv, 2 In2, 3 In2 Inv, 4 Math, 5 Math Inv.
        cmbOutputInversCurr1.Items.Add("In1")
        cmbOutputInversCurr1.Items.Add("In1 Inv")
        cmbOutputInversCurr1.Items.Add("In2")
        cmbOutputInversCurr1.Items.Add("In2 Inv")
        cmbOutputInversCurr1.Items.Add("Math")
        cmbOutputInversCurr1.Items.Add("Math Inv")

        cmbOutputInversCurr2.Items.Add("In1")
        cmbOutputInversCurr2.Items.Add("In1 Inv")
        cmbOutputInversCurr2.Items.Add("In2")
        cmbOutputInversCurr2.Items.Add("In2 Inv")
        cmbOutputInversCurr2.Items.Add("Math")
        cmbOutputInversCurr2.Items.Add("Math Inv")

        cmbOutputInversTens1.Items.Add("In1")
        cmbOutputInversTens1.Items.Add("In1 Inv")
        cmbOutputInversTens1.Items.Add("In2")
        cmbOutputInversTens1.Items.Add("In2 Inv")
        cmbOutputInversTens1.Items.Add("Math")
        cmbOutputInversTens1.Items.Add("Math Inv")

        cmbOutputInversTens2.Items.Add("In1")
        cmbOutputInversTens2.Items.Add("In1 Inv")
        cmbOutputInversTens2.Items.Add("In2")
        cmbOutputInversTens2.Items.Add("In2 Inv")
        cmbOutputInversTens2.Items.Add("Math")
        cmbOutputInversTens2.Items.Add("Math Inv")


    End Sub
    '//************************************************************************************************************
    Private Sub EK2U_Gui()

        ' Only inputs 5 and 6 are greyed out here. Inputs 1 to 4 keep the state InputAssign gave
        ' them, matching the four input registers set below.
        InputAssign()
        Enabler(False, lblInput5, lblInputUM5, lblInput6, lblInputUM6)

        ' The list is filled in the fixed key order 0, 1, 10, 11, 20, 21, 255, so list index 6
        ' holds the entry for key 255. The list is not cleared here, so any entries already
        ' present would stay ahead of these seven.
        cmbTipoSoglia.Items.Add(g_dictTipoAllarmeRelayConvertitore(0))
        cmbTipoSoglia.Items.Add(g_dictTipoAllarmeRelayConvertitore(1))
        cmbTipoSoglia.Items.Add(g_dictTipoAllarmeRelayConvertitore(10))
        cmbTipoSoglia.Items.Add(g_dictTipoAllarmeRelayConvertitore(11))
        cmbTipoSoglia.Items.Add(g_dictTipoAllarmeRelayConvertitore(20))
        cmbTipoSoglia.Items.Add(g_dictTipoAllarmeRelayConvertitore(21))
        cmbTipoSoglia.Items.Add(g_dictTipoAllarmeRelayConvertitore(255))
        cmbTipoSoglia.SelectedIndex = 0

        ' Both current and both voltage output rows are enabled, together with the wire-break
        ' selector.
        Enabler(True, lblOutputCurr1, cmbOutputInversCurr1, txtOutputCurrIS1, txtOutputCurrFS1, txtOutputCurrVal1, lblOutputCurrUM1, _
                      lblOutputTens1, cmbOutputInversTens1, txtOutputTensIS1, txtOutputTensFS1, txtOutputTensVal1, lblOutputTensUM1, _
                      lblOutputCurr2, cmbOutputInversCurr2, txtOutputCurrIS2, txtOutputCurrFS2, txtOutputCurrVal2, lblOutputCurrUM2, _
                      lblOutputTens2, cmbOutputInversTens2, txtOutputTensIS2, txtOutputTensFS2, txtOutputTensVal2, lblOutputTensUM2, _
                      lblWireBreak, cmbWireBreak)

        ' In every family routine here, the input array has six slots and the output array seven.
        ' The first m_btNumIngressi or m_btNumUscite entries are nonzero and the rest are zero
        ' padding. For example, {3, 5, 7, 16, 0, 0} has a count of 4.
        m_btRegistroAntirimbalzo = 65
        m_btRegistroIIR = 20
        m_btRegistriIngressi = {3, 5, 7, 16, 0, 0}
        m_btNumIngressi = 4
        m_btRegistriUscite = {11, 12, 13, 14, 0, 0, 0}
        m_btNumUscite = 4

        ' Among the family routines here, only this one and EK2R_T_A_SLIM_GUI enable the second
        ' input configuration tab page.
        tabConfigIngressi.TabPages(1).Enabled = True

    End Sub
    '//************************************************************************************************************
    Private Sub EKFREQ_Gui()

        InputAssign()

        ' This family offers only three threshold types, keys 0, 1 and 255. Index 2 therefore
        ' holds key 255 here, where it is index 6 in EK2U_Gui.
        cmbTipoSoglia.Items.Add(g_dictTipoAllarmeRelayConvertitore(0))
        cmbTipoSoglia.Items.Add(g_dictTipoAllarmeRelayConvertitore(1))
        cmbTipoSoglia.Items.Add(g_dictTipoAllarmeRelayConvertitore(255))
        cmbTipoSoglia.SelectedIndex = 0

        ' Only the first current/voltage output pair is enabled, matching the two output registers
        ' set below.
        Enabler(True, lblOutputCurr1, cmbOutputInversCurr1, txtOutputCurrIS1, txtOutputCurrFS1, txtOutputCurrVal1, lblOutputCurrUM1, _
                      lblOutputTens1, cmbOutputInversTens1, txtOutputTensIS1, txtOutputTensFS1, txtOutputTensVal1, lblOutputTensUM1, _
                      lblWireBreak, cmbWireBreak)

        ' The debounce and IIR registers are 25 and 26 here instead of 65 and 20, and all six
        ' input slots are used, so the count is 6.
        m_btRegistroAntirimbalzo = 25
        m_btRegistroIIR = 26
        m_btRegistriIngressi = {3, 5, 7, 13, 15, 17}
        m_btNumIngressi = 6
        m_btRegistriUscite = {19, 20, 0, 0, 0, 0, 0}
        m_btNumUscite = 2

    End Sub
    '//************************************************************************************************************
    Private Sub EKR_T_A_SLIM_GUI()

        InputAssign()
        ' Every input after the first is disabled, along with the whole threshold, hysteresis,
        ' attack/release and debounce group. The threshold type list is not filled for this
        ' family.
        Enabler(False, lblInput2, lblInputUM2, lblInput3, lblInputUM3, lblInput4, lblInputUM4, _
                       lblInput5, lblInputUM5, lblInput6, lblInputUM6, cmbTipoSoglia, _
                       lblTipo, lblSoglia, txtSoglia, lblUMSoglia, lblIsteresi, txtIsteresi, lblUMFS, lblTAttacco, _
                       txtTattacco, lblUMTAttacco, lblTRelease, txtTrelease, lblUMTRelease, lblTempoFiltroAntiRimbalzo, _
                       txtTempoFiltroAntirimbalzo)
        Enabler(True, lblOutputCurr1, cmbOutputInversCurr1, txtOutputCurrIS1, txtOutputCurrFS1, txtOutputCurrVal1, lblOutputCurrUM1, _
                      lblOutputTens1, cmbOutputInversTens1, txtOutputTensIS1, txtOutputTensFS1, txtOutputTensVal1, lblOutputTensUM1, _
                      lblWireBreak, cmbWireBreak)
        ' The T variant gets a second input: input 2 is re-enabled and the table grows from {5} to
        ' {3, 5}. Register 5 stays the last entry in both cases.
        If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM Then
            Enabler(True, lblInput2, lblInputUM2)
            m_btRegistriIngressi = {3, 5, 0, 0, 0, 0}
            m_btNumIngressi = 2
        Else
            m_btRegistriIngressi = {5, 0, 0, 0, 0, 0}
            m_btNumIngressi = 1
        End If
        m_btRegistroAntirimbalzo = 65
        m_btRegistroIIR = 20
        m_btRegistriUscite = {11, 12, 0, 0, 0, 0, 0}
        m_btNumUscite = 2

    End Sub
    '//************************************************************************************************************
    Private Sub EK2R_T_A_SLIM_GUI()

        InputAssign()
        ' The disabling pattern is the same as in the single-channel slim routine, except that
        ' input 2 also stays as InputAssign left it.
        Enabler(False, lblInput3, lblInputUM3, lblInput4, lblInputUM4, lblInput5, lblInputUM5, _
                       lblInput6, lblInputUM6, cmbTipoSoglia, _
                       lblTipo, lblSoglia, txtSoglia, lblUMSoglia, lblIsteresi, txtIsteresi, lblUMFS, lblTAttacco, _
                       txtTattacco, lblUMTAttacco, lblTRelease, txtTrelease, lblUMTRelease, lblTempoFiltroAntiRimbalzo, _
                       txtTempoFiltroAntirimbalzo)
        Enabler(True, lblOutputCurr1, cmbOutputInversCurr1, txtOutputCurrIS1, txtOutputCurrFS1, txtOutputCurrVal1, lblOutputCurrUM1, _
                      lblOutputTens1, cmbOutputInversTens1, txtOutputTensIS1, txtOutputTensFS1, txtOutputTensVal1, lblOutputTensUM1, _
                      lblOutputCurr2, cmbOutputInversCurr2, txtOutputCurrIS2, txtOutputCurrFS2, txtOutputCurrVal2, lblOutputCurrUM2, _
                      lblOutputTens2, cmbOutputInversTens2, txtOutputTensIS2, txtOutputTensFS2, txtOutputTensVal2, lblOutputTensUM2, _
                      lblWireBreak, cmbWireBreak)

        ' The EK2T variant adds input 3, giving {3, 5, 7, 18}; other instruments use {5, 7, 18}.
        ' In both cases register 18 is the last slot. The label right after the last regular input
        ' (input 4 or input 3) is enabled and given resource text 0224, while its unit label stays
        ' disabled from the Enabler call above.
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2T) Then
            Enabler(True, lblInput3, lblInputUM3)
            m_btRegistriIngressi = {3, 5, 7, 18, 0, 0}
            m_btNumIngressi = 4
            lblInput4.Enabled = True
            lblInput4.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0224")
        Else
            m_btRegistriIngressi = {5, 7, 18, 0, 0, 0}
            m_btNumIngressi = 3
            lblInput3.Enabled = True
            lblInput3.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0224")
        End If
        m_btRegistroAntirimbalzo = 65
        m_btRegistroIIR = 20
        m_btRegistriUscite = {11, 12, 13, 14, 0, 0, 0}
        m_btNumUscite = 4
        ' Among the family routines here, only this one shows the math channel group and hides the
        ' instrument picture.
        grpCanMatematico.Visible = True
        pctStrumEpik.Visible = False

        tabConfigIngressi.TabPages(1).Enabled = True

    End Sub
    '//************************************************************************************************************
    Private Sub EKD_R_T_A_SLIM_GUI()

        InputAssign()
        Enabler(False, lblInput2, lblInputUM2, lblInput3, lblInputUM3, lblInput4, lblInputUM4, _
                       lblInput5, lblInputUM5, lblInput6, lblInputUM6, cmbTipoSoglia, _
                       lblTipo, lblSoglia, txtSoglia, lblUMSoglia, lblIsteresi, txtIsteresi, lblUMFS, lblTAttacco, _
                       txtTattacco, lblUMTAttacco, lblTRelease, txtTrelease, lblUMTRelease, lblTempoFiltroAntiRimbalzo, _
                       txtTempoFiltroAntirimbalzo)
        Enabler(True, lblOutputCurr1, cmbOutputInversCurr1, txtOutputCurrIS1, txtOutputCurrFS1, txtOutputCurrVal1, lblOutputCurrUM1, _
                      lblOutputTens1, cmbOutputInversTens1, txtOutputTensIS1, txtOutputTensFS1, txtOutputTensVal1, lblOutputTensUM1, _
                      lblOutputCurr2, cmbOutputInversCurr2, txtOutputCurrIS2, txtOutputCurrFS2, txtOutputCurrVal2, lblOutputCurrUM2, _
                      lblOutputTens2, cmbOutputInversTens2, txtOutputTensIS2, txtOutputTensFS2, txtOutputTensVal2, lblOutputTensUM2, _
                      lblWireBreak, cmbWireBreak)

        ' As in EKR_T_A_SLIM_GUI, only the T variant re-enables input 2 and puts register 3 ahead
        ' of 5. Unlike it, both output pairs are enabled and four output registers are used.
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKD_T) Then
            Enabler(True, lblInput2, lblInputUM2)
            m_btRegistriIngressi = {3, 5, 0, 0, 0, 0}
            m_btNumIngressi = 2
        Else
            m_btRegistriIngressi = {5, 0, 0, 0, 0, 0}
            m_btNumIngressi = 1
        End If
        m_btRegistroAntirimbalzo = 65
        m_btRegistroIIR = 20
        m_btRegistriUscite = {11, 12, 13, 14, 0, 0, 0}
        m_btNumUscite = 4

    End Sub
    '//********************************************************************************************************************************
    Private Sub cmdResetStrumento_Click(sender As System.Object, e As System.EventArgs) Handles cmdResetStrumento.Click

        ' Writes True as a COIL-type register to InstrumentNumber over the shared port. Only a
        ' return value of 0 shows the exclamation message 0043; any other value shows the critical
        ' message 0042. Both messages use resource 0017 as their title.
        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 1, 1, tagTipoRegistroModbus.COIL, True) = 0 Then

            MsgBox(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0043"), MsgBoxStyle.Exclamation, _
                My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0017"))

        Else

            MsgBox(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0042"), MsgBoxStyle.Critical, _
                My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0017"))

        End If

    End Sub

    '//************************************************************************************************************
    Private Sub ChosenInputChange(sender As System.Object, e As System.EventArgs)

        Dim objLabelFondoScala As Label
        Dim objLabelInizioScala As Label
        Dim objTextBoxFondoScala As TextBox
        Dim objTextBoxInizioScala As TextBox
        Dim objCheckCompGiuntoFreddo As CheckBox
        Dim objCheckRes2fili As CheckBox

        ' The sender is used late-bound through Name and Text. Only cmbIngressoSelezionato1 maps
        ' to the channel 1 controls; any other sender falls through to the channel 2 controls.
        If sender.Name = "cmbIngressoSelezionato1" Then
            objLabelInizioScala = lblUMInizioScala1
            objLabelFondoScala = lblUMFondoScala1
            objTextBoxInizioScala = txtInizioScala1
            objTextBoxFondoScala = txtFondoScala1
            objCheckCompGiuntoFreddo = chkCompensGiuntoFreddo1
            objCheckRes2fili = chkMisuraRes2fili1
        Else
            objLabelInizioScala = lblUMInizioScala2
            objLabelFondoScala = lblUMFondoScala2
            objTextBoxInizioScala = txtInizioScala2
            objTextBoxFondoScala = txtFondoScala2
            objCheckCompGiuntoFreddo = chkCompensGiuntoFreddo2
            objCheckRes2fili = chkMisuraRes2fili2
        End If

        Dim objTipoIngresso As clsTipoIngresso
        ' The input type is looked up by instrument type and the combo's displayed text, so the
        ' item text must match the name the lookup expects.
        objTipoIngresso = Dict_FetchInputByName(InstrumentType, sender.Text)

        objLabelInizioScala.Text = objTipoIngresso.UMIngresso
        objLabelFondoScala.Text = objTipoIngresso.UMIngresso
        ' lblUMSoglia is shared by both channels, so it shows the unit of whichever input was
        ' changed last.
        lblUMSoglia.Text = objTipoIngresso.UMIngresso

        ' Changing the input always overwrites the start and full scale boxes with the type's
        ' defaults, discarding any values typed before.
        objTextBoxInizioScala.Text = objTipoIngresso.InizioScalaDEFAULT
        objTextBoxFondoScala.Text = objTipoIngresso.FondoScalaDEFAULT

        ' Only these instrument types manage the cold-junction and two-wire checkboxes. For every
        ' other type, their Enabled state is left unchanged.
        If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U OrElse _
                        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U_NDP OrElse _
                        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1U_LP OrElse _
                        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1U_LP_NDP OrElse _
                        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U_AC OrElse _
                        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U_AC_NDP OrElse _
                        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM Then

            ' At most one of the two checkboxes ends up enabled: cold-junction compensation,
            ' two-wire resistance, or neither. A GiuntoO2Fili value outside these three cases
            ' changes nothing.
            Select Case objTipoIngresso.GiuntoO2Fili

                Case tagGiuntoFreddo.COMPENSAZIONE_GIUNTO
                    objCheckCompGiuntoFreddo.Enabled = True
                    objCheckRes2fili.Enabled = False

                Case tagGiuntoFreddo.RESISTENZA_2_FILI
                    objCheckCompGiuntoFreddo.Enabled = False
                    objCheckRes2fili.Enabled = True

                Case tagGiuntoFreddo.NESSUNA_COMPENSAZIONE
                    objCheckCompGiuntoFreddo.Enabled = False
                    objCheckRes2fili.Enabled = False

            End Select

        End If
    End Sub
    '//************************************************************************************************************
    Private Sub tmrLetturaContinua_Tick(sender As System.Object, e As System.EventArgs) Handles tmrLetturaContinua.Tick

        ' The timer is stopped before the read so the next interval counts from the end of this
        ' read rather than running during it.
        tmrLetturaContinua.Stop()
        tmrLetturaContinua.Enabled = False

        ' The status label is updated twice: once before the read, then with LettureDati's result.
        ChangeStatusLabel(False, lblCommStatus, True)
        ChangeStatusLabel(LettureDati(), lblCommStatus)

        ' cmdDoContinuousRead_Click uses Enabled as the polling flag, so it must be True again when
        ' the tick ends. Otherwise the next click would start polling instead of stopping it.
        tmrLetturaContinua.Enabled = True
        tmrLetturaContinua.Start()

    End Sub
    '//************************************************************************************************************
    Private Sub cmdDoRead_Click(sender As System.Object, e As System.EventArgs) Handles cmdDoRead.Click

        DoRead()

    End Sub
    '//************************************************************************************************************
    Private Sub DoRead()
        ' Refresh paints the status label at once, because the reads below run on the UI thread
        ' and would otherwise hold off repainting until they finish.
        lblCommStatus.BackColor = Color.Yellow
        lblCommStatus.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0143")
        lblCommStatus.Refresh()
        ' The editing groups stay disabled while the read runs, so their values cannot be changed
        ' while the read is filling them in.
        tabConfigIngressi.Enabled = False
        grpConfigAllarmi.Enabled = False
        grpUscite.Enabled = False
        grpCanMatematico.Enabled = False

        m_objCOMPort.OpenPort()

        ' Prima leggo la configurazione per poter decidere il numero di registri da leggere
        ' per ogni ingresso
        Dim bConfigOk As Boolean = LettureConfig()
        ' Refreshing the groups shows the configuration values as soon as LettureConfig returns,
        ' before the data read begins.
        grpIngressi.Refresh()
        tabConfigIngressi.Refresh()
        grpConfigAllarmi.Refresh()
        grpUscite.Refresh()
        ChangeStatusLabel(bConfigOk, lblCommStatus)
        ' Poi leggo registri input e output
        ChangeStatusLabel(LettureDati(), lblCommStatus)

        ' The port is opened and closed within this one call, so a manual read holds it only while
        ' the two reads run.
        m_objCOMPort.ClosePort()

        tabConfigIngressi.Enabled = True
        grpConfigAllarmi.Enabled = True
        grpUscite.Enabled = True
        grpCanMatematico.Enabled = True
    End Sub

    '//************************************************************************************************************
    Private Sub cmdDoContinuousRead_Click(sender As System.Object, e As System.EventArgs) Handles cmdDoContinuousRead.Click

        ' The timer's Enabled property is the only state telling whether continuous reading is
        ' running. The tick handler sets it True again after each read, so the next click takes
        ' the Else branch.
        If Not tmrLetturaContinua.Enabled Then

            cmdDoContinuousRead.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0008")
            tmrLetturaContinua.Enabled = True
            ' While polling runs, the general configuration, the single read and write buttons and
            ' all editing groups are disabled. The Else branch re-enables exactly the same set.
            grpGeneralConfig.Enabled = False
            cmdDoRead.Enabled = False
            cmdDoWrite.Enabled = False
            tabConfigIngressi.Enabled = False
            grpConfigAllarmi.Enabled = False
            grpUscite.Enabled = False
            grpCanMatematico.Enabled = False
        Else

            cmdDoContinuousRead.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0044")
            tmrLetturaContinua.Enabled = False
            grpGeneralConfig.Enabled = True
            cmdDoRead.Enabled = True
            cmdDoWrite.Enabled = True
            tabConfigIngressi.Enabled = True
            grpConfigAllarmi.Enabled = True
            grpUscite.Enabled = True
            grpCanMatematico.Enabled = True
        End If

    End Sub

End Class

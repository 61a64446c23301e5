' Handles the command buttons and polling of the instrument configuration form: resetting the
' error counter, resetting the instrument, opening calibration, single and continuous reads, and
' sending queued output writes. For serial instruments each handler opens m_objCOMPort before
' talking and closes it afterwards. Ethernet instruments skip both steps. Continuous reading
' differs: it keeps the port open from start to stop, and a timer tick polls data and drains the
' queue in m_lstOutput under m_objSyncOutputList. LettureConfig fills the configuration controls
' register by register according to InstrumentType and returns False at the first failed request.
Partial Public Class frmConfigStrumento

    Private Sub cmdResetErrorCount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdResetErrorCount.Click
        ' The port is opened only for serial instruments, and the matching ClosePort below must
        ' run on the same condition so the port is not left open.
        If (isEthernetInstrument = False) Then m_objCOMPort.OpenPort()

        ' Writes 1 to coil 2. A result of 0 shows message 0041 with an exclamation icon, and any
        ' other result shows 0042 as critical. Every message key is g_sLanguage followed by the
        ' four-digit code, and 0017 serves as the title.
        If (EseguiScritturaUniversale(2, 1, tagTipoRegistroModbus.COIL, False) = 0) Then

            MsgBox(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0041"), MsgBoxStyle.Exclamation, My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0017"))

        Else

            MsgBox(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0042"), MsgBoxStyle.Critical, My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0017"))

        End If

        If (isEthernetInstrument = False) Then m_objCOMPort.ClosePort()

    End Sub

    ''' <summary>
    ''' Opens the port around Reset and passes True, so no message box is shown and the write result
    ''' is not reported to the user.
    ''' </summary>
    Private Sub cmdResetStrumento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdResetStrumento.Click
        If (isEthernetInstrument = False) Then m_objCOMPort.OpenPort()

        Reset(True)

        If (isEthernetInstrument = False) Then m_objCOMPort.ClosePort()
    End Sub

    ''' <summary>
    ''' Writes 1 to coil 1 and chooses a message from the result. A result of -2 or lower gives
    ''' message 0043. Any other result, including 0, gives 0042. With bQuiet True both messages are
    ''' suppressed and the result is simply dropped.
    ''' </summary>
    Private Sub Reset(ByVal bQuiet As Boolean)

        ' The last argument is True here, unlike the error-count reset and the output writes,
        ' which pass False.
        If (EseguiScritturaUniversale(1, 1, tagTipoRegistroModbus.COIL, True) <= -2) Then
            If (bQuiet = False) Then
                MsgBox(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0043"), MsgBoxStyle.Exclamation, My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                Exit Sub
            End If
        ElseIf (bQuiet = False) Then
            MsgBox(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0042"), MsgBoxStyle.Critical, My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
        End If
    End Sub


    ''' <summary>
    ''' Asks for confirmation first, and any answer other than Yes leaves without creating the
    ''' calibration form.
    ''' </summary>
    Private Sub cmdAvviaCalibrazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAvviaCalibrazione.Click
        If (MessageBox.Show(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0132"), "Epik Easy Configurator", MessageBoxButtons.YesNo) <> DialogResult.Yes) Then Exit Sub

        Dim frmCalibrazione As New frmCalibrazione
        ' The calibration form receives this form's port object instead of a new one, and the port
        ' is not opened here before handing it over.
        frmCalibrazione.PassCommObj(m_objCOMPort)
        frmCalibrazione.InstrumentNumber = InstrumentNumber
        frmCalibrazione.InstrumentType = InstrumentType
        ' Called after InstrumentNumber and InstrumentType are copied, so it runs with this form's
        ' values already in place.
        frmCalibrazione.SetGUIByInstrumentType()
        ' ShowDialog blocks until the calibration form closes. Dispose is called explicitly
        ' afterwards because a form shown modally is not disposed when it closes.
        frmCalibrazione.ShowDialog(Me)
        frmCalibrazione.Dispose()
        frmCalibrazione = Nothing
    End Sub

    Private Sub tmrLetturaContinua_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLetturaContinua.Tick
        ' The timer is stopped for the whole tick, so the next interval is counted from the end of
        ' this read and write cycle, not from its start, and a slow read cannot be followed at
        ' once by another tick.
        tmrLetturaContinua.Stop()
        tmrLetturaContinua.Enabled = False

        Dim bOK As Boolean

        bOK = False
        ' The first call passes False with the last argument True before the read. The second call
        ' shows LettureDati's real result.
        ChangeStatusLabel(bOK, lblCommStatus, True)

        bOK = LettureDati()
        ChangeStatusLabel(bOK, lblCommStatus, False)

        'controllo scrittura uscite
        CheckWriteCommands()

        ' Restarted only after the queued writes, so each poll cycle is read first, then write,
        ' then wait.
        tmrLetturaContinua.Enabled = True
        tmrLetturaContinua.Start()
    End Sub


    ''' <summary>
    ''' Sends every queued clsDelayedWriting as a coil write. A write returning 0 colours its
    ''' Picture green for Value 1 and red for any other value. A failed write leaves the colour as
    ''' it was and is still removed by Clear, so it is not retried. Example: coil 3 with value 1
    ''' succeeds and coil 4 with value 0 fails; picture 3 turns green, picture 4 is unchanged, and
    ''' the list ends empty.
    ''' </summary>
    Private Sub CheckWriteCommands()
        'controllo scrittura uscite
        SyncLock (m_objSyncOutputList)
            ' The lock is held across every write and the Clear, so no command can be added
            ' between the last write and the Clear, where it would be erased without ever being
            ' sent.
            For Each objCommand As clsDelayedWriting In m_lstOutput
                Dim Ris As Integer = EseguiScritturaUniversale(objCommand.Coil, objCommand.Value, tagTipoRegistroModbus.COIL, False)
                If (Ris = 0) Then
                    If (objCommand.Value = 1) Then
                        objCommand.Picture.BackColor = Color.Green
                    Else
                        objCommand.Picture.BackColor = Color.Red
                    End If
                End If
            Next
            m_lstOutput.Clear()
        End SyncLock
    End Sub

    '*******************************************
    'FUNZIONI GESTIONE TASTI DI LETTURA
    '********************************************
    Private Sub cmdDoRead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDoRead.Click
        ' The interface lock is raised for the whole read. The write button's blinking is stopped,
        ' and its default look is restored before the read starts.
        m_bInterfaceLock = True
        tmrBlinkScriviStrum.Enabled = False
        cmdDoWrite.BackColor = System.Drawing.SystemColors.ButtonFace
        cmdDoWrite.UseVisualStyleBackColor = True
        ' Opened here and closed after DoReadClick, so DoReadClick itself assumes the port is
        ' already usable.
        If (isEthernetInstrument = False) Then m_objCOMPort.OpenPort()

        DoReadClick()

        If (isEthernetInstrument = False) Then m_objCOMPort.ClosePort()
        m_bInterfaceLock = False
    End Sub

    Private Sub DoReadClick()
        ' Yellow with text 0143 marks a read in progress. Refresh repaints at once, because the
        ' reads that follow run on the UI thread and nothing else would repaint until they end.
        lblCommStatus.BackColor = Color.Yellow
        lblCommStatus.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0143")
        lblCommStatus.Refresh()

        Dim bOK As Boolean
        ' Configuration is read before live data. If LettureConfig fails, LettureDati still runs,
        ' and its result then overwrites the label.
        bOK = LettureConfig()
        ChangeStatusLabel(bOK, lblCommStatus, False)

        bOK = LettureDati()
        ChangeStatusLabel(bOK, lblCommStatus, False)
    End Sub

    ''' <summary>
    ''' Toggles continuous reading, using the timer's Enabled flag as the only record of which state
    ''' is active.
    ''' </summary>
    Private Sub cmdDoContinuousRead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDoContinuousRead.Click
        ' While continuous reading runs, m_bInterfaceLock stays True. Only the stop branch lowers
        ' it again.
        m_bInterfaceLock = True
        tmrBlinkScriviStrum.Enabled = False
        cmdDoWrite.BackColor = System.Drawing.SystemColors.ButtonFace
        cmdDoWrite.UseVisualStyleBackColor = True
        If (tmrLetturaContinua.Enabled = False) Then 'fa partire la lettura continua
            cmdDoContinuousRead.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0008")
            ' Unlike single reads, the port stays open across all ticks until the stop branch
            ' closes it.
            If (isEthernetInstrument = False) Then m_objCOMPort.OpenPort()

            ' The first tick arrives only after one full interval, and each tick then performs the
            ' read and write cycle itself.
            Me.tmrLetturaContinua.Enabled = True

            ' The configuration group and the read and write buttons are disabled so a single read
            ' or write cannot use the port while polling owns it.
            grpGeneralConfig.Enabled = False
            cmdDoRead.Enabled = False
            cmdDoWrite.Enabled = False

        Else 'stoppa la lettura continua
            cmdDoContinuousRead.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0044")

            ' The timer is turned off before the port is closed, so no further tick polls a closed
            ' port.
            tmrLetturaContinua.Enabled = False
            If (isEthernetInstrument = False) Then m_objCOMPort.ClosePort()

            grpGeneralConfig.Enabled = True
            cmdDoRead.Enabled = True
            cmdDoWrite.Enabled = True
            m_bInterfaceLock = False

        End If
    End Sub

    '***************************************
    'FUNZIONI LETTURA DATI STRUMENTO
    '***************************************
    Private Function LettureConfig() As Boolean
        ' iStart and iParameters are reused by later sections for different registers, and each
        ' section reads its own value before using it. iAppoggio has eight slots, indices 0 to 7.
        Dim iStart As Integer = 0
        Dim iParameters As Integer = 0
        Dim iAppoggio(7) As Integer
        Dim Ris As Short

        'Legge gli indirizzi IP dello strumento
        txtConfigIPAddress.Text = InstrumentIP
        '*********************************************************
        'LEGGE LOW LIMIT E HIGH LIMIT DEGLI INGRESSI ANALOGICI
        '**********************************************************
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_V) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_A) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4R_SLIM) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T) OrElse _
        (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V_ETH) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I_ETH) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH) Then

            ' Registers 4 to 11 hold low and high limits in the order low 1, high 1, low 2 and so
            ' on. All eight are read before any text box changes, so a failure here leaves
            ' channels 1 to 4 as they were.
            Ris = EseguiRichiestaUniversale(iAppoggio(0), 4, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iAppoggio(1), 5, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iAppoggio(2), 6, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iAppoggio(3), 7, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iAppoggio(4), 8, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iAppoggio(5), 9, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iAppoggio(6), 10, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iAppoggio(7), 11, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False

            ' The Integer values are converted implicitly to text, so a register value of -50 is
            ' shown as "-50".
            txtLowLimit1.Text = iAppoggio(0)
            txtHighLimit1.Text = iAppoggio(1)
            txtLowLimit2.Text = iAppoggio(2)
            txtHighLimit2.Text = iAppoggio(3)
            txtLowLimit3.Text = iAppoggio(4)
            txtHighLimit3.Text = iAppoggio(5)
            txtLowLimit4.Text = iAppoggio(6)
            txtHighLimit4.Text = iAppoggio(7)
        End If


        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T) OrElse _
        (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_V_ETH) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8A_I_ETH) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH) Then
            ' Only the 8-channel types continue with registers 12 to 19 for channels 5 to 8,
            ' reusing iAppoggio. A failure here returns False after channels 1 to 4 have already
            ' been updated.
            Ris = EseguiRichiestaUniversale(iAppoggio(0), 12, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iAppoggio(1), 13, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iAppoggio(2), 14, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iAppoggio(3), 15, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iAppoggio(4), 16, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iAppoggio(5), 17, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iAppoggio(6), 18, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iAppoggio(7), 19, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False

            txtLowLimit5.Text = iAppoggio(0)
            txtHighLimit5.Text = iAppoggio(1)
            txtLowLimit6.Text = iAppoggio(2)
            txtHighLimit6.Text = iAppoggio(3)
            txtLowLimit7.Text = iAppoggio(4)
            txtHighLimit7.Text = iAppoggio(5)
            txtLowLimit8.Text = iAppoggio(6)
            txtHighLimit8.Text = iAppoggio(7)
        End If

        '*********************************************************
        'LEGGE LE SOGLIE DEGLI INPUT DIGITALI
        '**********************************************************
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I) OrElse _
            (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_MIX) Then

            ' Register 3 holds one edge bit per input and register 4 one read-reset bit per input,
            ' both read unsigned so all 16 bits can be masked.
            Ris = EseguiRichiestaUniversale(iStart, 3, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False
            Ris = EseguiRichiestaUniversale(iParameters, 4, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False

            If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_MIX) Then
                ' Input 1 is the top bit (bit 15) and each later input is one bit lower. For
                ' iStart = &H A000, inputs 1 and 3 get index 1 and inputs 2 and 4 get index 0.
                cmbFronteInput1.SelectedIndex = (iStart And &H8000) >> 15 '0 --> fronte di salita, 1 --> fronte di discesa è invertito
                cmbFronteInput2.SelectedIndex = (iStart And &H4000) >> 14 '0 --> fronte di salita, 1 --> fronte di discesa è invertito
                cmbFronteInput3.SelectedIndex = (iStart And &H2000) >> 13 '0 --> fronte di salita, 1 --> fronte di discesa è invertito
                cmbFronteInput4.SelectedIndex = (iStart And &H1000) >> 12 '0 --> fronte di salita, 1 --> fronte di discesa è invertito

                ' The mask and shift give 0 or 1, which converts to False or True. For iParameters
                ' = &HC000, inputs 1 and 2 are checked and inputs 3 and 4 are not.
                chkReadReset1.Checked = (iParameters And &H8000) >> 15
                chkReadReset2.Checked = (iParameters And &H4000) >> 14
                chkReadReset3.Checked = (iParameters And &H2000) >> 13
                chkReadReset4.Checked = (iParameters And &H1000) >> 12
            Else
                cmbFronteInput1.SelectedIndex = (iStart And &H8000) >> 15
                cmbFronteInput2.SelectedIndex = (iStart And &H4000) >> 14
                cmbFronteInput3.SelectedIndex = (iStart And &H2000) >> 13
                cmbFronteInput4.SelectedIndex = (iStart And &H1000) >> 12

                chkReadReset1.Checked = (iParameters And &H8000) >> 15
                chkReadReset2.Checked = (iParameters And &H4000) >> 14
                chkReadReset3.Checked = (iParameters And &H2000) >> 13
                chkReadReset4.Checked = (iParameters And &H1000) >> 12
            End If


            If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH) Then
                ' Inputs 5 to 8 take bits 11 down to 8. For iStart = &H0A00, inputs 5 and 7 get
                ' index 1 and inputs 6 and 8 get index 0.
                cmbFronteInput5.SelectedIndex = (iStart And &H800) >> 11
                cmbFronteInput6.SelectedIndex = (iStart And &H400) >> 10
                cmbFronteInput7.SelectedIndex = (iStart And &H200) >> 9
                cmbFronteInput8.SelectedIndex = (iStart And &H100) >> 8

                chkReadReset5.Checked = (iParameters And &H800) >> 11
                chkReadReset6.Checked = (iParameters And &H400) >> 10
                chkReadReset7.Checked = (iParameters And &H200) >> 9
                chkReadReset8.Checked = (iParameters And &H100) >> 8
            End If

            ' The 16-input types also use the low byte for inputs 9 to 16. Input 16 is bit 0, so
            ' it needs no shift.
            If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH) Then
                cmbFronteInput9.SelectedIndex = (iStart And &H80) >> 7
                cmbFronteInput10.SelectedIndex = (iStart And &H40) >> 6
                cmbFronteInput11.SelectedIndex = (iStart And &H20) >> 5
                cmbFronteInput12.SelectedIndex = (iStart And &H10) >> 4
                cmbFronteInput13.SelectedIndex = (iStart And &H8) >> 3
                cmbFronteInput14.SelectedIndex = (iStart And &H4) >> 2
                cmbFronteInput15.SelectedIndex = (iStart And &H2) >> 1
                cmbFronteInput16.SelectedIndex = (iStart And &H1)

                chkReadReset9.Checked = (iParameters And &H80) >> 7
                chkReadReset10.Checked = (iParameters And &H40) >> 6
                chkReadReset11.Checked = (iParameters And &H20) >> 5
                chkReadReset12.Checked = (iParameters And &H10) >> 4
                chkReadReset13.Checked = (iParameters And &H8) >> 3
                chkReadReset14.Checked = (iParameters And &H4) >> 2
                chkReadReset15.Checked = (iParameters And &H2) >> 1
                chkReadReset16.Checked = (iParameters And &H1)
            End If

        End If
        '*********************************************************
        'LEGGE LO STATUS INIZIALE DEGLI OUTPUT
        '**********************************************************
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_MIX) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH) Then
            ' Register 5 now replaces iStart's input-edge value with the output start states, one
            ' bit per output, highest bit first.
            Ris = EseguiRichiestaUniversale(iStart, 5, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If (Ris <> 0) Then Return False

            ' Only the 16-output types use bits 15 to 12, placing them on outputs 1 to 4.
            If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH) Then
                chkOutputStartState1.Checked = (iStart And &H8000) >> 15
                chkOutputStartState2.Checked = (iStart And &H4000) >> 14
                chkOutputStartState3.Checked = (iStart And &H2000) >> 13
                chkOutputStartState4.Checked = (iStart And &H1000) >> 12
            End If

            ' Bits 11 to 8 go to boxes 5 to 8 for the 4-in 4-out types and the 16-output types.
            ' For EI4I4O_SLIM and EI4I4O_MIX these are the only output boxes set.
            If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_MIX) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH) Then
                chkOutputStartState5.Checked = (iStart And &H800) >> 11
                chkOutputStartState6.Checked = (iStart And &H400) >> 10
                chkOutputStartState7.Checked = (iStart And &H200) >> 9
                chkOutputStartState8.Checked = (iStart And &H100) >> 8
            End If

            ' The low byte goes to boxes 9 to 16, which for the EI8I8O types are the only output
            ' boxes set.
            If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH) Then
                chkOutputStartState9.Checked = (iStart And &H80) >> 7
                chkOutputStartState10.Checked = (iStart And &H40) >> 6
                chkOutputStartState11.Checked = (iStart And &H20) >> 5
                chkOutputStartState12.Checked = (iStart And &H10) >> 4
                chkOutputStartState13.Checked = (iStart And &H8) >> 3
                chkOutputStartState14.Checked = (iStart And &H4) >> 2
                chkOutputStartState15.Checked = (iStart And &H2) >> 1
                chkOutputStartState16.Checked = (iStart And &H1)
            End If

        End If
        '*********************************************************
        'LEGGE LO STATUS DEI RELE'
        '**********************************************************
        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY_ETH) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM) Then
            ' The relay start states come from register 5 on the EI8RLY types and from register 6
            ' on the others. For EI4I4O_SLIM this overwrites the iStart value read from register 5
            ' in the output section.
            If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY) OrElse (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8RLY_ETH) Then
                Ris = EseguiRichiestaUniversale(iStart, 5, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            Else
                Ris = EseguiRichiestaUniversale(iStart, 6, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            End If

            ' One check covers whichever of the two registers was read.
            If (Ris <> 0) Then Return False

            ' The mask is not shifted, so any set bit gives a nonzero value, which converts to
            ' True. The low byte maps bit 7 to relay 1 through bit 0 to relay 8; iStart = &H0081
            ' checks relays 1 and 8 only.
            chkReleInitialStatus1.Checked = (iStart And &H80)
            chkReleInitialStatus2.Checked = (iStart And &H40)
            chkReleInitialStatus3.Checked = (iStart And &H20)
            chkReleInitialStatus4.Checked = (iStart And &H10)
            chkReleInitialStatus5.Checked = (iStart And &H8)
            chkReleInitialStatus6.Checked = (iStart And &H4)
            chkReleInitialStatus7.Checked = (iStart And &H2)
            chkReleInitialStatus8.Checked = (iStart And &H1)
        End If

        ' Reached only when every request for this type returned 0. A type that matches none of
        ' the sections gets True with only the IP box filled in.
        Return True
    End Function

End Class

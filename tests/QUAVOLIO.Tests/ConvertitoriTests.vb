Imports System.IO

''' <summary>Issue 5: the converters' data, their configuration window and the service calibration, from the main window.</summary>
Public Class ConvertitoriTests

    ''' <summary>Configures the converter at iIndirizzo from the main window, running oAzione on its window.</summary>
    Private Shared Sub Configura(ByVal frm As frmMain, ByVal iIndirizzo As Integer, ByVal oAzione As Action(Of frmConfigConvertitore))
        ' The dialog is opened for the selected grid row, so the row for iIndirizzo must be
        ' selected before cmdConfigura is clicked.
        SelezionaRiga(frm, iIndirizzo)
        ApriDialogo(frm.cmdConfigura, oAzione)
        ' Checked after the dialog has closed: the row must still show the same address at 9600
        ' baud with no parity, so a write or reset inside oAzione that moved or reconfigured the
        ' instrument fails here.
        Assert.Equal(iIndirizzo & "|9600|None", String.Join("|", frm.grdStrumenti.CurrentRow.Cells(frm.colIndirizzo.Index).Value,
                                                              frm.grdStrumenti.CurrentRow.Cells(frm.colBaud.Index).Value, frm.grdStrumenti.CurrentRow.Cells(frm.colParita.Index).Value))
    End Sub

    Private Shared Sub DoppioClic(ByVal oControllo As Control, ByVal oTasto As MouseButtons)
        ' Control has no public way to raise a double click, so the protected OnMouseDoubleClick
        ' is called by reflection with a click count of 2 at point (5, 5) and a wheel delta of 0;
        ' the button is the only thing the callers vary.
        GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oControllo, {New MouseEventArgs(oTasto, 2, 5, 5, 0)})
    End Sub

    <Fact>
    Public Sub Un_EK2U_rilegge_quanto_scritto_e_resta_al_suo_indirizzo()
        Esegui(Sub()
                   Dim frm As frmMain = FinestraPrincipale(4, 4)
                   ' Taken before the dialog opens, so the lines checked at the end include every
                   ' frame sent while configuring.
                   Dim iDa As Integer = Log().Length
                   Configura(frm, 4, Sub(f)
                                         Assert.Equal({"Temperatura", "Ingresso 1", "Ingresso 2", "Frequenza"}, {f.lblInput1.Text, f.lblInput2.Text, f.lblInput3.Text, f.lblInput4.Text})
                                         Assert.Equal({Format(24.5, "0.000"), "-200", "1370", "100", "OK"}, {f.txtInputRead1.Text, f.txtInizioScala1.Text, f.txtFondoScala1.Text, f.txtCostTempoFiltroIIR.Text, f.lblCommStatus.Text})

                                         f.cmbIngressoSelezionato1.SelectedItem = "PT100"
                                         f.chkMisuraRes2fili1.Checked = True
                                         f.txtFondoScala1.Text = "500"
                                         f.cmbTipoSoglia.SelectedIndex = 3
                                         f.txtSoglia.Text = "120"
                                         f.cmbOutputInversCurr1.SelectedIndex = 1
                                         f.cmbWireBreak.SelectedIndex = 1
                                         f.txtOutputTensFS1.Text = "5000"
                                         f.txtTempoFiltroAntirimbalzo.Text = "30"
                                         f.txtCostTempoFiltroIIR.Text = "250"
                                         f.cmdDoWrite.PerformClick()
                                         ' A write that succeeds reports exactly these three
                                         ' messages in this order; an extra or missing message
                                         ' fails the test.
                                         Assert.Equal({Testo("0027"), Testo("0043"), Testo("0099")}, Messaggi)

                                         ' Each field is changed away from the value just written,
                                         ' so the read that follows can pass only if the values
                                         ' really come back from the instrument.
                                         f.cmbIngressoSelezionato1.SelectedIndex = 0
                                         f.chkMisuraRes2fili1.Checked = False
                                         f.cmbTipoSoglia.SelectedIndex = 0
                                         f.cmbOutputInversCurr1.SelectedIndex = 0
                                         f.cmbWireBreak.SelectedIndex = 0
                                         f.txtOutputTensFS1.Text = ""
                                         f.txtTempoFiltroAntirimbalzo.Text = ""
                                         f.txtCostTempoFiltroIIR.Text = ""
                                         f.cmdDoRead.PerformClick()
                                         ' The threshold type chosen by index 3 is expected back
                                         ' as the text of alarm code 11, and the full scale of 500
                                         ' comes back with a start of scale of -200 that was never
                                         ' typed.
                                         Assert.Equal({"PT100", "-200", "500", g_dictTipoAllarmeRelayConvertitore(11), "120", "5000", "30", "250"},
                                                      {f.cmbIngressoSelezionato1.Text, f.txtInizioScala1.Text, f.txtFondoScala1.Text, f.cmbTipoSoglia.Text, f.txtSoglia.Text, f.txtOutputTensFS1.Text, f.txtTempoFiltroAntirimbalzo.Text, f.txtCostTempoFiltroIIR.Text})
                                         Assert.Equal({1, 1}, {f.cmbOutputInversCurr1.SelectedIndex, f.cmbWireBreak.SelectedIndex})
                                         Assert.True(f.chkMisuraRes2fili1.Checked)

                                         ' The converter stops answering: the first failed write ends the sequence.
                                         f.InstrumentNumber = 9
                                         ' Cleared so that only the messages of the failing write
                                         ' are compared.
                                         Messaggi.Clear()
                                         f.cmdDoWrite.PerformClick()
                                         ' Message 0099 is absent: after the first failed step no
                                         ' later step runs.
                                         Assert.Equal({Testo("0027"), Testo("0046")}, Messaggi)
                                         f.InstrumentNumber = 4
                                     End Sub)
                   ' The frame looked for is function 5 to coil 1 with FF00 at address 4, which
                   ' the simulator treats as the reset; the address check in Configura shows that
                   ' this converter stays at 4 afterwards.
                   Assert.Contains(Log(iDa), Function(l) l.Contains("<- 04 05 00 01 FF 00"))
               End Sub)
    End Sub

    <Fact>
    Public Sub La_lettura_continua_si_ripete_fino_all_arresto()
        Esegui(Sub()
                   Dim frm As frmMain = FinestraPrincipale(4, 4)
                   Configura(frm, 4, Sub(f)
                                         Dim iDa As Integer = Log().Length
                                         ' Emptied so that the value checked after stopping must
                                         ' have been refilled by the continuous read.
                                         f.txtInputRead1.Text = ""
                                         f.cmdDoContinuousRead.PerformClick()
                                         ' Writing is disabled while the continuous read runs and
                                         ' enabled again once it stops.
                                         Assert.False(f.cmdDoWrite.Enabled)
                                         ' The frame is function 4 for two input registers from
                                         ' register 3, which is one float (low word 3, high word
                                         ' 4); two or more of them prove that the read repeats
                                         ' rather than running once.
                                         Attendi(Function() Log(iDa).Count(Function(l) l.Contains("<- 04 04 00 03 00 02")) >= 2, 10)
                                         f.cmdDoContinuousRead.PerformClick()
                                         Assert.True(f.cmdDoWrite.Enabled)
                                         Assert.Equal(Format(24.5, "0.000"), f.txtInputRead1.Text)
                                         ' The 0.3 s pause lets a request already in flight be
                                         ' logged before the quiet window starts.
                                         Dim dtFine As DateTime = Now.AddSeconds(0.3)
                                         Attendi(Function() Now > dtFine)
                                         iDa = Log().Length
                                         dtFine = Now.AddSeconds(1.5)
                                         Attendi(Function() Now > dtFine)
                                         ' No frame at all in the 1.5 s after the pause proves
                                         ' that polling stopped with the second click.
                                         Assert.Empty(Log(iDa))
                                     End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub Un_EK_FREQ_rilegge_l_instradamento_scritto_e_resta_al_suo_indirizzo()
        Esegui(Sub()
                   Dim frm As frmMain = FinestraPrincipale(5, 5)
                   Configura(frm, 5, Sub(f)
                                         ' Baud rate, parity and address are shown as read from
                                         ' the converter at address 5.
                                         Assert.Equal({"9600", "None", "5"}, {f.cmbConfigBaudRate.Text, f.cmbConfigParita.Text, f.txtConfigModbusAddress.Text})
                                         Assert.Equal({"Gate", "Frequenza", "Processo", Format(50, "0.000")}, {f.lblInput1.Text, f.lblInput2.Text, f.lblInput3.Text, f.txtInputRead2.Text})

                                         f.cmbIngressoSelezionato1.SelectedItem = "Frequenza 0-1 kHz"
                                         f.txtInizioScala1.Text = "10"
                                         f.txtOutputCurrIS1.Text = "4000"
                                         f.cmbOutputInversCurr1.SelectedIndex = 1
                                         f.cmbOutputInversTens1.SelectedIndex = 0
                                         f.txtIsteresi.Text = "300"
                                         f.txtOutputTensIS1.Text = "1000"
                                         f.cmdDoWrite.PerformClick()
                                         Assert.Equal({Testo("0027"), Testo("0043"), Testo("0099")}, Messaggi)

                                         f.cmbIngressoSelezionato1.SelectedIndex = 0
                                         f.txtOutputCurrIS1.Text = ""
                                         f.cmbOutputInversCurr1.SelectedIndex = 0
                                         f.cmbOutputInversTens1.SelectedIndex = 1
                                         f.txtIsteresi.Text = ""
                                         f.txtOutputTensIS1.Text = ""
                                         f.cmdDoRead.PerformClick()
                                         ' The values expected back differ in part from those
                                         ' typed: the hysteresis typed as 300 is expected as 50,
                                         ' and two fields never typed are expected as 1000 and
                                         ' 4001.
                                         Assert.Equal({"Frequenza 0-1 kHz", "10", "1000", "4000", "4001", "50", "1000"}, {f.cmbIngressoSelezionato1.Text, f.txtInizioScala1.Text, f.txtFondoScala1.Text, f.txtOutputCurrIS1.Text, f.txtOutputCurrFS1.Text, f.txtIsteresi.Text, f.txtOutputTensIS1.Text})
                                         ' The inversion boxes were set to the opposite indexes
                                         ' before the read, so {1, 0} must come from the
                                         ' instrument.
                                         Assert.Equal({1, 0}, {f.cmbOutputInversCurr1.SelectedIndex, f.cmbOutputInversTens1.SelectedIndex})
                                     End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub Un_EK_FREQ_passa_all_indirizzo_scritto_e_vi_risponde()
        Esegui(Sub()
                   Dim frm As frmMain = FinestraPrincipale(5, 5)
                   ' The old address is 13 minus the new one, so the first round moves 5 to 8 and
                   ' the second moves 8 back to 5, leaving the simulator as it was found.
                   For Each iNuovo As Integer In {8, 5}
                       Dim iVecchio As Integer = 13 - iNuovo, iDa As Integer = Log().Length
                       SelezionaRiga(frm, iVecchio)
                       ApriDialogo(frm.cmdConfigura, Sub(f As frmConfigConvertitore)
                                                         Assert.Equal(CStr(iVecchio), f.txtConfigModbusAddress.Text)
                                                         f.txtConfigModbusAddress.Text = iNuovo
                                                         f.cmdDoWrite.PerformClick()
                                                     End Sub)
                       Dim sRichieste As String = String.Join(vbLf, Log(iDa))
                       ' Both frames are function 6 writes to holding registers 1 and 2 at the old
                       ' address; the single "0" prefix works only because both addresses have one
                       ' digit.
                       Assert.Contains("<- 0" & iVecchio & " 06 00 01 00 04", sRichieste)
                       ' The simulator moves an EK_FREQ to the address in holding register 2 when
                       ' coil 1 is set, so this write is what makes it answer at the new address.
                       Assert.Contains("<- 0" & iVecchio & " 06 00 02 00 0" & iNuovo, sRichieste)
                       ' The grid row must follow the converter to its new address, or later
                       ' requests would go to the old one.
                       Assert.Equal(CStr(iNuovo), CStr(frm.grdStrumenti.CurrentRow.Cells(frm.colIndirizzo.Index).Value))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub La_calibrazione_di_servizio_si_apre_con_la_password_e_raggiunge_lo_strumento()
        Esegui(Sub()
                   Dim frm As frmMain = FinestraPrincipale(4, 4)
                   Dim iDa As Integer = Log().Length
                   Dim bAperta As Boolean = False
                   Configura(frm, 4, Sub(f)
                                         ' Both handlers are registered before the double clicks
                                         ' below open the windows; the password window gets the
                                         ' expected password.
                                         AllApertura(Of frmPassword)(Sub(p)
                                                                         p.txtPassword.Text = "qpzm"
                                                                         p.OK.PerformClick()
                                                                     End Sub, False)
                                         AllApertura(Of frmEpikCalibration)(Sub(c)
                                                                                bAperta = True
                                                                                c.txtOffsetI1.Text = "-7"
                                                                                c.cmdOffsetI1.PerformClick()
                                                                                c.txtGainI1.Text = "1234"
                                                                                c.cmdGainI1.PerformClick()
                                                                                c.chkCompensGiuntoFreddo.Checked = True
                                                                                c.chkMisuraRes2fili.Checked = False
                                                                                c.cmdWriteCJC2W.PerformClick()
                                                                                c.cmbInputType.SelectedItem = "PT100"
                                                                                c.cmdScriviTipoIngresso.PerformClick()

                                                                                c.txtOffsetI1.Text = ""
                                                                                c.txtGainI1.Text = ""
                                                                                c.chkCompensGiuntoFreddo.Checked = False
                                                                                c.cmbInputType.SelectedIndex = 0
                                                                                c.cmdTuttiOG.PerformClick()
                                                                                c.cmdLeggiTipoIngresso.PerformClick()
                                                                                c.cmdTuttiFloat.PerformClick()
                                                                                c.cmdTemp.PerformClick()
                                                                                ' Every field was cleared or reset before the reads,
                                                                                ' so these values must come back from the
                                                                                ' instrument; the first float is expected as 1.5 and
                                                                                ' the second as 0.
                                                                                Assert.Equal({"-7", "1234", "PT100", Format(1.5, "0.###"), "0", Format(24.5, "0.###"), "OK"},
                                                                                             {c.txtOffsetI1.Text, c.txtGainI1.Text, c.cmbInputType.Text, c.txtAnalogFloatRead1.Text, c.txtAnalogFloatRead2.Text, c.txtTemp.Text, c.lblLastActionOutcome.Text})
                                                                                Assert.True(c.chkCompensGiuntoFreddo.Checked)

                                                                                c.cmdAvviaCalib.PerformClick()
                                                                                ' The calibration status goes from "In Calib." to
                                                                                ' "OK" after the offset and gain steps and to
                                                                                ' "Fermo" after stopping.
                                                                                Assert.Equal("In Calib.", c.lblCalibStatus.Text)
                                                                                c.cmdAnaOffset1.PerformClick()
                                                                                c.cmdAnaGain1.PerformClick()
                                                                                Assert.Equal("OK", c.lblCalibStatus.Text)
                                                                                c.cmdFermaCalib.PerformClick()
                                                                                Assert.Equal("Fermo", c.lblCalibStatus.Text)
                                                                                c.cmdResetStrumento.PerformClick()
                                                                            End Sub)
                                         ' Three right double clicks on the status label are what
                                         ' ask for the password here.
                                         For i As Integer = 1 To 3
                                             DoppioClic(f.lblCommStatus, MouseButtons.Right)
                                         Next
                                     End Sub)
                   Assert.True(bAperta)
                   Dim sLog() As String = Log(iDa)
                   ' Each frame is a function 5 write at address 4: coils 10, 11 and 19 set, coil
                   ' 10 cleared, and coil 1 set; they are looked for anywhere in the log, not in
                   ' order.
                   For Each sFrame As String In {"04 05 00 0A FF 00", "04 05 00 0B FF 00", "04 05 00 13 FF 00", "04 05 00 0A 00 00", "04 05 00 01 FF 00"}
                       Assert.Contains(sLog, Function(l) l.Contains("<- " & sFrame))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Offset_e_guadagno_dell_analogico_5_di_un_modello_slim_raggiungono_i_loro_coil()
        Esegui(Sub()
                   Dim objCOM As New clsCOMHandler(Porta, 9600, IO.Ports.Parity.None, False, 300)
                   ' The calibration window is built directly, without the main window, with its
                   ' address, model and port set before Setup.
                   Dim c As New frmEpikCalibration With {.InstrumentNumber = 4, .InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKA_SLIM}
                   c.PassCommObj(objCOM)
                   c.Setup()
                   c.Show()
                   Dim iDa As Integer = Log().Length
                   c.cmdAnaOffset5.PerformClick()
                   c.cmdAnaGain5.PerformClick()
                   ' Disposed before the log is read so that no request is still open.
                   objCOM.Dispose()
                   ' Skipping "<- " and taking 17 characters keeps the six bytes of each request;
                   ' Equal on the sequence means exactly two requests, for coils 23 and 24, in
                   ' this order.
                   Assert.Equal({"04 05 00 17 FF 00", "04 05 00 18 FF 00"}, Log(iDa).Select(Function(l) l.Substring(l.IndexOf("<- ") + 3, 17)))
               End Sub)
    End Sub

    <Fact>
    Public Sub Senza_la_password_giusta_la_calibrazione_non_si_apre()
        Esegui(Sub()
                   Dim frm As frmMain = FinestraPrincipale(4, 4)
                   Dim iRichieste As Integer = 0
                   Configura(frm, 4, Sub(f)
                                         ' The returned timer is kept so the trap that fails on a
                                         ' calibration window can be disposed before the dialog
                                         ' closes.
                                         Dim tmrCalibrazione As Timer = AllApertura(Of frmEpikCalibration)(Sub(c) Throw New Exception("la calibrazione non deve aprirsi"))
                                         For Each bAnnulla As Boolean In {True, False}
                                             AllApertura(Of frmPassword)(Sub(p)
                                                                             iRichieste += 1
                                                                             ' A password that differs from the expected one by a
                                                                             ' single character, so both Cancel and OK must leave
                                                                             ' calibration closed.
                                                                             p.txtPassword.Text = "qpzn"
                                                                             If bAnnulla Then p.Cancel.PerformClick() Else p.OK.PerformClick()
                                                                         End Sub, False)
                                             DoppioClic(f.lblCommStatus, MouseButtons.Left)
                                             DoppioClic(f.lblCommStatus, MouseButtons.Right)
                                             DoppioClic(f.lblCommStatus, MouseButtons.Right)
                                             ' A left double click followed by two right ones does
                                             ' not ask for the password; the next right one does,
                                             ' in both rounds.
                                             Assert.Equal(If(bAnnulla, 0, 1), iRichieste)
                                             DoppioClic(f.lblCommStatus, MouseButtons.Right)
                                             Assert.Equal(If(bAnnulla, 1, 2), iRichieste)
                                         Next
                                         tmrCalibrazione.Dispose()
                                     End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub Ogni_convertitore_trova_i_suoi_tipi_di_ingresso_per_nome_e_per_codice()
        ' Reads the XML directly, with no window or instrument involved.
        CaricaDatiStrumenti(Path.Combine(Application.StartupPath, "Data", "Strumenti.xml"))
        For Each sModello As String In {"EK2U", "EK2U_NDP", "EK1U_LP", "EK1U_LP_NDP", "EK2U_AC", "EK2U_AC_NDP", "EK2R", "EK2T", "EK2A", "EKD_R", "EKD_T", "EKD_A",
                                         "EK_FREQ", "EKR_SLIM", "EKT_SLIM", "EKA_SLIM", "EK1NR_SLIM", "EK1NR_LP_SLIM"}
            Dim oModello As tagHWCODE_EpikInstrument = [Enum].Parse(GetType(tagHWCODE_EpikInstrument), "HWCODE_" & sModello)
            Dim lstIngressi As List(Of clsTipoIngresso) = Dict_FetchInputs(oModello)
            ' The loader turns Lettura rows into RIC_AI and Tipo rows into RIC_LINEARIZED_VALUE,
            ' so each model needs at least one row of each kind in its Ingressi groups.
            Assert.Contains(lstIngressi, Function(o) o.IngressoDaLeggere = tagHWCODE_IN8.RIC_AI)
            Assert.Contains(lstIngressi, Function(o) o.IngressoDaLeggere <> tagHWCODE_IN8.RIC_AI)
            For Each o As clsTipoIngresso In lstIngressi
                ' Same, not Equal: the lookup by name must return the very object in the list, so
                ' names must be unique within a model.
                Assert.Same(o, Dict_FetchInputByName(oModello, o.NomeIngresso))
                Assert.Equal(o.NomeIngresso, Dict_CODICESCRITTURA_to_NOMEINGRESSO(oModello, o.CodiceScrittura))
                ' The write code must fit in one byte.
                Assert.InRange(o.CodiceScrittura, 0S, 255S)
                If o.IngressoDaLeggere <> tagHWCODE_IN8.RIC_AI Then
                    Assert.True(o.FondoScalaDEFAULT > o.InizioScalaDEFAULT, sModello & " " & o.NomeIngresso)
                    ' GiuntoO2Fili comes from the Giunto attribute through Val, so a missing
                    ' attribute gives 0.
                    Assert.InRange(CInt(o.GiuntoO2Fili), 0, 2)
                    If o.GiuntoO2Fili = tagGiuntoFreddo.COMPENSAZIONE_GIUNTO Then Assert.Contains(o.NomeIngresso, g_sTCTypes)
                    If o.GiuntoO2Fili = tagGiuntoFreddo.RESISTENZA_2_FILI Then Assert.Contains(o.NomeIngresso, g_sRTypes)
                End If
            Next
        Next
    End Sub

    <Fact>
    Public Sub Gli_ingressi_dell_EK_FREQ_e_i_tipi_di_allarme_hanno_le_loro_chiavi()
        CaricaDatiStrumenti(Path.Combine(Application.StartupPath, "Data", "Strumenti.xml"))
        ' Input types are keyed 0, 1, 2... in file order, with one key for each model named in Hw,
        ' so these enum values pin where the EK_FREQ rows sit in the file; adding or reordering
        ' rows ahead of them breaks this test.
        For Each oChiave As tagFreqAssignOutputInput In {tagFreqAssignOutputInput.DOUT_1_GATE, tagFreqAssignOutputInput.DOUT_2_FREQ, tagFreqAssignOutputInput.DOUT_3_PROC}
            Dim o As clsTipoIngresso = g_dictTipoIngressoConvertitore(CUShort(oChiave))
            Assert.Equal(tagHWCODE_EpikInstrument.HWCODE_EK_FREQ, o.TipoStrumento)
            Assert.Equal(CByte(tagHWCODE_IN8.RIC_AI), o.IngressoDaLeggere)
        Next
        ' The alarm codes must be exactly these seven, and the next check requires seven different
        ' texts for them.
        Assert.Equal({0US, 1US, 10US, 11US, 20US, 21US, 255US}, g_dictTipoAllarmeRelayConvertitore.Keys.OrderBy(Function(k) k))
        Assert.Equal(7, g_dictTipoAllarmeRelayConvertitore.Values.Distinct().Count())
    End Sub

End Class

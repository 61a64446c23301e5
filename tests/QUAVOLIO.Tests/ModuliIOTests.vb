Imports System.Drawing
Imports System.IO.Ports

''' <summary>Issue 3: the I/O modules' configuration window, opened from the main window, over serial.</summary>
Public Class ModuliIOTests

    Private Shared Sub Clicca(ByVal pct As PictureBox)
        ' OnClick is protected, so reflection raises Click on the picture as a user's click would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pct, {EventArgs.Empty})
    End Sub

    Private Shared Sub Scrivi(ByVal iIndirizzo As Short, ByVal iRegistro As Integer, ByVal oValore As Object, ByVal oTipo As tagTipoRegistroModbus)
        Dim objCOM As New clsCOMHandler(Porta, 9600, Parity.None, False, 300)
        ' Each helper opens its own 9600 None connection and asserts a status of 0, so a failed
        ' exchange fails the test at that call.
        Assert.Equal(0, objCOM.EseguiScrittura(iIndirizzo, iRegistro, oValore, oTipo))
        objCOM.Dispose()
    End Sub

    Private Shared Function Leggi(ByVal iIndirizzo As Short, ByVal iRegistro As Integer, ByVal oTipo As tagTipoRegistroModbus) As Object
        Dim objCOM As New clsCOMHandler(Porta, 9600, Parity.None, False, 300)
        Dim oValore As Object = Nothing
        Assert.Equal(0, objCOM.EseguiRichiesta(oValore, iIndirizzo, iRegistro, oTipo))
        objCOM.Dispose()
        Return oValore
    End Function

    <Fact>
    Public Sub La_configurazione_generale_di_un_modulo_analogico_viene_scritta_e_riletta_e_i_reset_lo_raggiungono()
        Esegui(Sub()
            ' Coil 2 is cleared first, so reading 1 after the error-count reset proves the reset
            ' reached the instrument.
            Scrivi(1, 2, 0, tagTipoRegistroModbus.COIL)
            Dim frm As frmMain = FinestraPrincipale(1, 1)
            SelezionaRiga(frm, 1)
            ApriDialogo(Of frmConfigStrumento)(frm.cmdConfigura, Sub(f)
                Assert.Empty(Messaggi)
                Assert.Equal(Format(1.25, "0.###"), f.txtAnalogFloatRead1.Text)
                f.cmbConfigBaudRate.Text = "19200"
                f.txtCostTempoFiltroIIR.Text = "250"
                f.chkAnalogLimit.Checked = True
                f.cmdConfigScrivi.PerformClick()
                ' The three configuration changes are written with one click and produce three
                ' messages.
                Assert.Equal({Testo("0027"), Testo("0081"), Testo("0098")}, Messaggi)
            End Sub)
            ' After the dialog closes, the grid row shows the new baud rate 19200.
            Assert.Equal({"1", "19200", "None"}, {frm.colIndirizzo, frm.colBaud, frm.colParita}.Select(Function(c) CStr(frm.grdStrumenti.CurrentRow.Cells(c.Index).Value)))

            ApriDialogo(Of frmConfigStrumento)(frm.cmdConfigura, Sub(f)
                Assert.Empty(Messaggi)
                ' Reopening the dialog reads the configuration back, so these values come from the
                ' instrument.
                Assert.Equal("19200", f.cmbConfigBaudRate.Text)
                Assert.Equal("250", f.txtCostTempoFiltroIIR.Text)
                Assert.True(f.chkAnalogLimit.Checked)
                f.cmdResetErrorCount.PerformClick()
                Assert.Equal({Testo("0041")}, Messaggi)
                Assert.Equal(1, Leggi(1, 2, tagTipoRegistroModbus.COIL))
                ' Coil 1 is cleared before the instrument reset, so reading it as 1 afterwards
                ' shows the reset wrote it.
                Scrivi(1, 1, 0, tagTipoRegistroModbus.COIL)
                f.cmdResetStrumento.PerformClick()
                Assert.Equal(1, Leggi(1, 1, tagTipoRegistroModbus.COIL))

                f.txtAnalogFloatRead2.Text = ""
                f.cmdDoContinuousRead.PerformClick()
                Attendi(Function() f.txtAnalogFloatRead2.Text = Format(2.5, "0.###"), 10)
                f.cmdDoContinuousRead.PerformClick()
                ' Stopping continuous read turns its timer off, enables single reads again and
                ' leaves the status at OK.
                Assert.False(f.tmrLetturaContinua.Enabled)
                Assert.True(f.cmdDoRead.Enabled)
                Assert.Equal("OK", f.lblCommStatus.Text)
            End Sub)
            ' Still only 0041 after the dialog closes: the instrument reset added no message.
            Assert.Equal({Testo("0041")}, Messaggi)
            frm.cmdAvviaScansione.PerformClick()
            Attendi(Function() frm.cmdAvviaScansione.Enabled)
            Assert.Equal(1, frm.grdStrumenti.Rows.Count)
        End Sub)
    End Sub

    <Fact>
    Public Sub I_dati_di_un_modulo_digitale_vengono_scritti_e_l_uscita_cliccata_si_accende()
        Esegui(Sub()
            Dim frm As frmMain = FinestraPrincipale(2, 2)
            SelezionaRiga(frm, 2)
            ApriDialogo(Of frmConfigStrumento)(frm.cmdConfigura, Sub(f)
                Assert.Empty(Messaggi)
                ' The colours of inputs 1 to 3 reflect the simulator's input states.
                Assert.Equal({Color.Green, Color.Red, Color.Green}, {f.pctDigitalInputValue1, f.pctDigitalInputValue2, f.pctDigitalInputValue3}.Select(Function(p) p.BackColor))
                Assert.False(f.chkCJC.Enabled)
                f.txtCounter1.Text = "17"
                f.cmbFronteInput2.SelectedIndex = 1
                f.chkReadReset1.Checked = True
                f.chkOutputStartState9.Checked = True
                f.cmdDoWrite.PerformClick()
                Assert.Equal({Testo("0099")}, Messaggi)

                Assert.Equal(Color.Red, f.pctDigitalInputValue10.BackColor)
                ' The output picture turns from Red to Green at once, without waiting for a read.
                Clicca(f.pctDigitalInputValue10)
                Assert.Equal(Color.Green, f.pctDigitalInputValue10.BackColor)

                f.cmdDoContinuousRead.PerformClick()
                Clicca(f.pctDigitalInputValue11)
                ' During continuous read, a clicked output must turn Green within the wait.
                Attendi(Function() f.pctDigitalInputValue11.BackColor = Color.Green, 10)
            End Sub)
            ' The two clicked outputs are checked at coils 13 and 14.
            Assert.Equal({1, 1}, {13, 14}.Select(Function(i) CInt(Leggi(2, i, tagTipoRegistroModbus.COIL))))
            ' The counter value 17 is expected in holding register 9.
            Assert.Equal(17.0, Leggi(2, 9, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER))
            ' Each register must hold exactly one bit set by these choices: 16384 is bit 14 of
            ' register 3, 32768 is bit 15 of register 4, and 128 is bit 7 of register 5.
            Assert.Equal(16384.0, Leggi(2, 3, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER))
            Assert.Equal(32768.0, Leggi(2, 4, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER))
            Assert.Equal(128.0, Leggi(2, 5, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER))
        End Sub)
    End Sub

    <Fact>
    Public Sub I_fronti_e_l_azzeramento_degli_ingressi_9_16_occupano_il_byte_basso()
        Esegui(Sub()
            Dim frm As frmMain = FinestraPrincipale(6, 6)
            SelezionaRiga(frm, 6)
            ApriDialogo(Of frmConfigStrumento)(frm.cmdConfigura, Sub(f)
                f.cmbFronteInput13.SelectedIndex = 1
                f.chkReadReset9.Checked = True
                f.cmdDoWrite.PerformClick()
            End Sub)
            ' The edge setting of input 13 gives 8 (bit 3) and the reset of input 9 gives 128 (bit
            ' 7), both within the low byte.
            Assert.Equal(8.0, Leggi(6, 3, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER))
            Assert.Equal(128.0, Leggi(6, 4, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER))
        End Sub)
    End Sub

End Class

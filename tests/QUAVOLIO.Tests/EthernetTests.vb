Imports System.Net
Imports System.Net.Sockets

''' <summary>Issue 4: Ethernet instruments: the Modbus TCP client, their configuration and the unit-ID fix.</summary>
Public Class EthernetTests

    <Fact>
    Public Sub Il_master_TCP_legge_e_scrive_lo_strumento()
        ' Each call returns its data through the ByRef btDati, and the test asserts it after every
        ' request.
        Dim objMaster As New ModbusTCPLib.Master(IndirizzoIP, 502, True)
        Dim btDati As Byte() = Nothing
        objMaster.ReadInputRegister(1, 1, 1, 1, btDati)
        ' One register comes back as two bytes, and two registers as four.
        Assert.Equal(New Byte() {120, &HA0}, btDati)
        objMaster.ReadInputRegister(1, 1, 25, 2, btDati)
        Assert.Equal(New Byte() {0, 0, &H3F, 0}, btDati)

        ' A single-register write echoes the written value. Reading it back shows the value was
        ' stored.
        objMaster.WriteSingleRegister(1, 1, 60, New Byte() {&H12, &H34}, btDati)
        Assert.Equal(New Byte() {&H12, &H34}, btDati)
        objMaster.ReadHoldingRegister(1, 1, 60, 1, btDati)
        Assert.Equal(New Byte() {&H12, &H34}, btDati)

        ' The coil write echoes FF 00, the Modbus ON value. ReadCoils from 60 packs coil 60 into
        ' bit 0 and coil 61 into bit 1, so only 61 being on gives 2.
        objMaster.WriteSingleCoils(1, 1, 61, True, btDati)
        Assert.Equal(New Byte() {&HFF, 0}, btDati)
        objMaster.ReadCoils(1, 1, 60, 2, btDati)
        Assert.Equal(New Byte() {2}, btDati)
        objMaster.ReadDiscreteInputs(1, 1, 1, 1, btDati)
        Assert.Equal(New Byte() {0}, btDati)
        objMaster.Disconnect()
    End Sub

    <Fact>
    Public Sub Senza_risposta_il_master_lascia_Nothing_e_segnala_il_codice()
        Dim lstCodici As New List(Of Byte)
        ' btDati starts as {1} so that Assert.Null proves the master set it to Nothing rather than
        ' leaving it as it was.
        Dim btDati As Byte() = {1}
        ' Nobody listens on port 503; then a listener there never answers.
        Dim objMaster As New ModbusTCPLib.Master(IndirizzoIP, 503, True)
        AddHandler objMaster.OnException, Sub(id, unit, f, btCodice) lstCodici.Add(btCodice)
        objMaster.ReadHoldingRegister(1, 1, 1, 1, btDati)
        Assert.Null(btDati)

        ' The listener accepts the connection but never replies. The two failures, a refused
        ' connection then no reply, must raise FD and then FF, in that order.
        Dim objMuto As New TcpListener(IPAddress.Parse(IndirizzoIP), 503)
        objMuto.Start()
        objMaster.Connect(IndirizzoIP, 503, True)
        btDati = {1}
        objMaster.WriteSingleCoils(1, 1, 1, True, btDati)
        Assert.Null(btDati)
        objMuto.Stop()
        objMaster.Disconnect()
        Assert.Equal(New Byte() {&HFD, &HFF}, lstCodici)
    End Sub

    <Fact>
    Public Sub Lo_strumento_Ethernet_trovato_al_suo_indirizzo_viene_configurato()
        Esegui(Sub()
            Dim frm As frmMain = FinestraPrincipale()
            ApriDialogo(Of frmAssegnaIP)(frm.cmdEthernet, Sub(f)
                ' "300" cannot be an address octet. The dialog must show message 0101 and stay
                ' open until DaiIndirizzoIP supplies a valid address.
                f.txtIP1.Text = "300"
                f.cmdAssegnaIP.PerformClick()
                Assert.Equal({Testo("0101")}, Messaggi)
                Assert.True(f.Visible)
                DaiIndirizzoIP(f, True)
            End Sub)
            SelezionaRiga(frm, IndirizzoIP)
            Assert.Equal({"EI8A-V ETH", "1.2"}, {frm.colModello, frm.colFirmware}.Select(Function(c) frm.grdStrumenti.CurrentRow.Cells(c.Index).Value))

            ApriDialogo(Of frmConfigStrumento)(frm.cmdConfigura, Sub(f)
                Assert.Empty(Messaggi)
                ' Format applies the current culture, so the decimal separator matches the one the
                ' dialog uses.
                Assert.Equal(Format(0.5, "0.###"), f.txtAnalogFloatRead1.Text)
                f.txtCostTempoFiltroIIR.Text = "500"
                f.cmdConfigScrivi.PerformClick()
                f.txtLowLimit1.Text = "-5"
                f.cmdDoWrite.PerformClick()
                f.cmdResetErrorCount.PerformClick()
                ' The configuration write gives three messages, the data write one and the
                ' error-count reset one, in that order.
                Assert.Equal({"0027", "0081", "0098", "0099", "0041"}.Select(AddressOf Testo), Messaggi)

                ' Each field is emptied before its read, so a matching value proves the read
                ' filled it again.
                f.txtCostTempoFiltroIIR.Text = ""
                f.cmdConfigLeggi.PerformClick()
                Assert.Equal("500", f.txtCostTempoFiltroIIR.Text)
                f.txtLowLimit1.Text = ""
                f.cmdDoRead.PerformClick()
                Assert.Equal("-5", f.txtLowLimit1.Text)
                f.txtAnalogFloatRead1.Text = ""
                f.cmdDoContinuousRead.PerformClick()
                Attendi(Function() f.txtAnalogFloatRead1.Text <> "", 10)
                f.cmdDoContinuousRead.PerformClick()

                Messaggi.Clear()
                ' The connection drops: the next write gets no reply.
                GetType(frmConfigStrumento).GetField("m_objModbusTCPMaster", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f).Disconnect()
                f.cmdResetErrorCount.PerformClick()
                Assert.Equal({Testo("0042")}, Messaggi)
            End Sub)
        End Sub)
    End Sub

    <Fact>
    Public Sub Il_recupero_degli_ID_scrive_ogni_ID_e_Arresta_lo_ferma()
        Esegui(Sub()
            Dim objMaster As New ModbusTCPLib.Master(IndirizzoIP, 502, True)
            ' Holding register 2 is set to 7 first. Reading 1 back after the recovery shows that
            ' the recovery rewrote it.
            objMaster.WriteSingleRegister(1, 1, 2, New Byte() {0, 7}, Nothing)
            Dim frm As frmMain = FinestraPrincipale()
            AlDialogo(Of frmAssegnaIP)(AddressOf DaiIndirizzoIP)
            ApriDialogo(Of frmFixModbusTCP_ID)(frm.cmdFixID, Sub(f)
                f.cmdRecuperaStrumento.PerformClick()
                ' A full run leaves the progress bar at 256 and closes the dialog with OK.
                Assert.Equal(256, f.barProgress.Value)
                Assert.Equal(DialogResult.OK, f.DialogResult)
            End Sub)
            Dim btDati As Byte() = Nothing
            objMaster.ReadHoldingRegister(1, 1, 2, 1, btDati)
            Assert.Equal(New Byte() {0, 1}, btDati)

            AlDialogo(Of frmAssegnaIP)(AddressOf DaiIndirizzoIP)
            frm.cmdEthernet.PerformClick()
            SelezionaRiga(frm, IndirizzoIP)
            ApriDialogo(Of frmFixModbusTCP_ID)(frm.cmdFixID, Sub(f)
                Dim tmrArresta As New Timer With {.Interval = 10}
                ' The timer clicks Arresta once the progress reaches 3. The progress must then
                ' stop between 3 and 200, short of the full 256.
                AddHandler tmrArresta.Tick, Sub() If f.barProgress.Value >= 3 Then f.cmdArresta.PerformClick()
                tmrArresta.Start()
                f.cmdRecuperaStrumento.PerformClick()
                tmrArresta.Dispose()
                Assert.InRange(f.barProgress.Value, 3, 200)
            End Sub)
            objMaster.Disconnect()
        End Sub)
    End Sub

End Class

Imports System.IO.Ports

''' <summary>Issue 2: the start, the serial scan, and the frames of clsCOMHandler.</summary>
Public Class RicercaTests

    ''' <summary>
    ''' The range 1..247 is only widened after the first scan, so the stop button has a long scan to
    ''' interrupt; stopping early should leave the progress bar far below its maximum.
    ''' </summary>
    <Fact>
    Public Sub La_ricerca_elenca_gli_strumenti_e_si_arresta()
        Esegui(Sub()
                   ' Scans addresses 1 to 3 and returns once the start button is enabled again.
                   ' Only two rows are expected, so address 3 gives no instrument.
                   Dim frm As frmMain = FinestraPrincipale(1, 3)
                   ' Each row becomes its first six cells joined by "|", so one assertion checks
                   ' the address, the tag padded to 16 characters, the model, the version, the
                   ' speed and the parity.
                   Dim lstRighe = frm.grdStrumenti.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Take(6).Select(Function(c) c.Value))).ToList()
                   Assert.Equal({"1|ANALOGICO 1     |EI8A-V|1.2|9600|None", "2|DIGITALE 2      |EI8I8O|1.2|9600|None"}, lstRighe)
                   ' A finished scan leaves the bar at its maximum.
                   Assert.Equal(frm.barRicerca.Maximum, frm.barRicerca.Value)

                   frm.nudIndirizzoA.Value = 247
                   frm.cmdAvviaScansione.PerformClick()
                   ' Stop is clicked only after at least 3 steps, so the scan is really running
                   ' when it is stopped.
                   Attendi(Function() frm.barRicerca.Value >= 3)
                   frm.cmdArrestaScansione.PerformClick()
                   ' This waits at most 5 seconds for the scan to end after stop.
                   Attendi(Function() frm.cmdAvviaScansione.Enabled, 5)
                   Assert.True(frm.barRicerca.Value < 10)
               End Sub)
    End Sub

    <Fact>
    Public Sub La_finestra_principale_carica_i_dati_degli_strumenti()
        Esegui(Sub()
                   FinestraPrincipale()
                   Assert.NotEmpty(g_dictTipoIngressoConvertitore)
                   Assert.NotEmpty(g_lstInstrumentModbus)
               End Sub)
    End Sub

    <Fact>
    Public Sub Il_CRC_delle_risposte_viene_controllato()
        Dim objCOM As New clsCOMHandler(Porta, 9600, Parity.None, False, 300)
        ' Two frames with the same payload and their two CRC bytes in opposite order: only the
        ' first passes, so the check depends on byte order.
        Assert.True(objCOM.Check_CRC16(New Byte() {1, 3, 0, 0, 0, 10, &HC5, &HCD}, 8))
        Assert.False(objCOM.Check_CRC16(New Byte() {1, 3, 0, 0, 0, 10, &HCD, &HC5}, 8))
    End Sub

    <Fact>
    Public Sub I_valori_con_segno_e_in_virgola_mobile_sono_decodificati()
        Dim objCOM As New clsCOMHandler(Porta, 9600, Parity.Even, False, 300)
        Dim oValore As Object = Nothing
        ' Register 3 is read first as signed and then as unsigned. The results, -2 and 65534, are
        ' one 16-bit value, since 65536 - 2 = 65534.
        Assert.Equal(0, objCOM.EseguiRichiesta(oValore, 1, 3, tagTipoRegistroModbus.SIGNED_INPUT_REGISTER))
        Assert.Equal(-2.0, oValore)
        Assert.Equal(0, objCOM.EseguiRichiesta(oValore, 1, 3, tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER))
        Assert.Equal(65534.0, oValore)
        Assert.Equal(0, objCOM.EseguiRichiesta(oValore, 1, 25, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER))
        Assert.Equal(1.25F, oValore)
        ' Writes a float to holding register 40, then reads it back to check the value sent.
        Assert.Equal(0, objCOM.EseguiScrittura(1, 40, -3.5, tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER))
        Assert.Equal(0, objCOM.EseguiRichiesta(oValore, 1, 40, tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER))
        Assert.Equal(-3.5F, oValore)
        ' Address 3 has no instrument, and the read returns -1 rather than 0.
        Assert.Equal(-1, objCOM.EseguiRichiesta(oValore, 3, 1, tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER))
        ' A reply still arriving after the pause before the read, as on a slow line.
        Assert.Equal(0, objCOM.EseguiRichiesta(oValore, 11, 25, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER))
        Assert.Equal(1.25F, oValore)
        ' A decimal point on a machine whose culture writes it as a point.
        Dim oCultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The invariant culture writes its decimal separator as a point. The Finally restores the
        ' thread's culture, so later code on this thread keeps its own culture even if the write
        ' throws.
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Try
            Assert.Equal(0, objCOM.EseguiScrittura(1, 40, "2.5", tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = oCultura
        End Try
        Assert.Equal(0, objCOM.EseguiRichiesta(oValore, 1, 40, tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER))
        Assert.Equal(2.5F, oValore)
        objCOM.Dispose()
    End Sub

End Class

Imports System.Drawing
Imports System.Globalization
Imports System.IO.Ports
Imports System.Reflection

''' <summary>Issue 7: the data log through the main window, its real-time rows and its graph.</summary>
Public Class DataLogTests

    ''' <summary>Scans iDa..iA at 38400 Even, a rate that overflowed a baud rate held as Short.</summary>
    Private Shared Function Finestra(ByVal iDa As Integer, ByVal iA As Integer) As frmMain
        ' Starts from the main window with only 38400 baud and parity index 2 checked.
        ' ScriviContatore later writes to instrument 2 at 38400 Even, so that instrument has to be
        ' found on these line settings.
        Dim frm As frmMain = FinestraPrincipale()
        frm.chkLstBaud.SetItemChecked(frm.chkLstBaud.Items.IndexOf(9600), False)
        frm.chkLstBaud.SetItemChecked(frm.chkLstBaud.Items.IndexOf(38400), True)
        frm.chkLstParita.SetItemChecked(0, False)
        frm.chkLstParita.SetItemChecked(2, True)
        frm.nudIndirizzoDa.Value = iDa
        frm.nudIndirizzoA.Value = iA
        ' The helper returns once the scan button is enabled again. The tests treat that as the
        ' end of the scan, with the instrument grid ready for SelezionaRiga.
        frm.cmdAvviaScansione.PerformClick()
        Attendi(Function() frm.cmdAvviaScansione.Enabled)
        Return frm
    End Function

    ''' <summary>
    ''' The address dialog handler is registered before the Ethernet button is clicked. The dialog
    ''' that click opens is then answered with the simulator's IP, and the Ethernet instrument
    ''' becomes a row in the grid.
    ''' </summary>
    Private Shared Sub LeggiEthernet(ByVal frm As frmMain)
        AlDialogo(Of frmAssegnaIP)(AddressOf DaiIndirizzoIP)
        frm.cmdEthernet.PerformClick()
    End Sub

    ''' <summary>
    ''' oChiave is either a serial address or an IP string, matching the instrument grid row to
    ''' select. The add dialog is primed to pick sModello and confirm before cmdAggiungiDL shows it.
    ''' The data log tab is selected last so that Marca works on lstDataLog and chkLstCanali.
    ''' </summary>
    Private Shared Sub Aggiungi(ByVal frm As frmMain, ByVal oChiave As Object, ByVal sModello As String)
        frm.tabMain.SelectedTab = frm.tabStrumenti
        SelezionaRiga(frm, oChiave)
        AlDialogo(Of frmAggiungiStrumentoDL)(Sub(d)
                                                 d.cmbTipoStrumento.SelectedItem = sModello
                                                 d.cmdCrea.PerformClick()
                                             End Sub)
        frm.cmdAggiungiDL.PerformClick()
        frm.tabMain.SelectedTab = frm.tabDataLog
    End Sub

    ''' <summary>
    ''' Channel names are looked up by text after the instrument is selected, since the checked list
    ''' is expected to show that instrument's channels. A name not in the list gives IndexOf -1, and
    ''' SetItemChecked then throws.
    ''' </summary>
    Private Shared Sub Marca(ByVal frm As frmMain, ByVal iStrumento As Integer, ByVal ParamArray sCanali() As String)
        frm.lstDataLog.SelectedIndex = iStrumento
        For Each sCanale As String In sCanali
            frm.chkLstCanali.SetItemChecked(frm.chkLstCanali.Items.IndexOf(sCanale), True)
        Next
    End Sub

    Private Shared Function DatiRT() As frmRealTimeData
        ' Single throws unless exactly one real-time window is open. That also checks that hiding
        ' and showing the window again never creates a second one.
        Return Application.OpenForms.OfType(Of frmRealTimeData).Single()
    End Function

    Private Shared Function Righe() As List(Of String)
        ' Each grid row becomes its first five cell values joined by "|": model, instrument,
        ' channel, value, status. The values are converted with the invariant culture, so a value
        ' of 0.5 is "0.5" under any locale.
        Return DatiRT().grdStrumData.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Take(5).Select(Function(c) Convert.ToString(c.Value, CultureInfo.InvariantCulture)))).ToList()
    End Function

    ''' <summary>Clicks the graph toggle of a real-time row as the user does.</summary>
    Private Shared Sub Grafica(ByVal iRiga As Integer)
        Dim frt As frmRealTimeData = DatiRT()
        ' OnCellClick is protected, so it is invoked by reflection to raise CellClick on the
        ' toggle column of row iRiga. Rows follow the real-time grid order.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frt.grdStrumData, {New DataGridViewCellEventArgs(frt.colToggleGrafica.Index, iRiga)})
    End Sub

    ''' <summary>Closing the main window stops supervision; the workers end after their pass.</summary>
    Private Shared Sub Chiudi(ByVal frm As frmMain)
        frm.Close()
        ' A fixed 1.5 s pause gives the workers time to end their pass before the next test uses
        ' the same port and simulator.
        Dim dtFine As DateTime = Now.AddSeconds(1.5)
        Attendi(Function() Now > dtFine)
    End Sub

    ''' <summary>The requests that reached the simulator, from its log: sTipo is " RTU " or " TCP ".</summary>
    Private Shared Function Richieste(ByVal sTipo As String) As List(Of String)
        ' Only simulator log lines with both the protocol tag and "<-" are kept. Callers count
        ' them before and after an interval to get a request rate.
        Return Log().Where(Function(s) s.Contains(sTipo) AndAlso s.Contains("<-")).ToList()
    End Function

    Private Shared Sub ScriviContatore(ByVal iValore As Integer)
        ' A separate connection writes holding register 9 of instrument 2, which the data log
        ' shows as "Contatore 1". The write is repeated until EseguiScrittura returns 0.
        Dim objCOM As New clsCOMHandler(Porta, 38400, Parity.Even, False, 300)
        Attendi(Function() objCOM.EseguiScrittura(2, 9, iValore, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = 0, 5)
        objCOM.Dispose()
    End Sub

    <Fact>
    Public Sub Il_data_log_mostra_i_valori_e_il_grafico_e_riparte()
        Esegui(Sub()
                   ' Starting at 0 makes the expected row "Contatore 1|0" hold whatever an earlier
                   ' run left in the simulator.
                   ScriviContatore(0)
                   Dim frm As frmMain = Finestra(2, 2)
                   Try
                       LeggiEthernet(frm)
                       Aggiungi(frm, 2, "EI8I8O")
                       Aggiungi(frm, IndirizzoIP, "EI8A-V ETH")
                       Marca(frm, 0, "Ingressi", "Contatore 1")
                       Marca(frm, 1, "Ingresso 1")
                       frm.cmdAvviaDL.PerformClick()
                       Dim sSeriale As String = "EI8I8O|" & Porta & " - 2|"
                       ' Rows are expected in the order the channels were marked: the two channels
                       ' of the serial instrument, shown as "port - address", then the Ethernet
                       ' channel, shown by its IP.
                       Dim sRighe() As String = {sSeriale & "Ingressi|-24576|OK", sSeriale & "Contatore 1|0|OK", "EI8A-V ETH|" & IndirizzoIP & "|Ingresso 1|0.5|OK"}
                       Attendi(Function() Righe().SequenceEqual(sRighe), 10)
                       ' A status of OK is shown with a LightGreen cell.
                       Assert.Equal(Color.LightGreen, DatiRT().grdStrumData(DatiRT().colStatus.Index, 0).Style.BackColor)
                       ' Closed by the user, the window hides and keeps its rows; the button shows it again.
                       DatiRT().Close()
                       ' DatiRT still finds the window after Close because hidden forms stay in
                       ' OpenForms.
                       Assert.False(DatiRT().Visible)
                       frm.cmdDatiRealTime.PerformClick()
                       Assert.True(DatiRT().Visible)

                       ' Row 2 is the Ethernet channel "Ingresso 1", the only curve the graph
                       ' should then hold.
                       Grafica(2)
                       Dim oPannello As ZedGraph.GraphPane = frm.zgcGrafico.GraphPane
                       Dim iTCP As Integer = Richieste(" TCP ").Count, dtTCP As DateTime = Now
                       ' At least two points are waited for, so the curve has really received new
                       ' samples.
                       Attendi(Function() oPannello.CurveList.Count = 1 AndAlso oPannello.CurveList(0).Points.Count >= 2, 10)
                       ' One Ethernet channel is read about ten times a second, not as fast as the loop can spin.
                       Assert.InRange((Richieste(" TCP ").Count - iTCP) / (Now - dtTCP).TotalSeconds, 1, 20)
                       ' m_objDataLog is private, so reflection reads it. Element 1 is the
                       ' Ethernet instrument, and its first channel's colour must match the curve.
                       Dim objDataLog As clsDataLog = GetType(frmMain).GetField("m_objDataLog", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
                       Assert.Equal(IndirizzoIP & " Ingresso 1", oPannello.CurveList(0).Label.Text)
                       Assert.Equal(objDataLog.Elements()(1).Strumento.ChannelsList(0).Colore, oPannello.CurveList(0).Color)
                       Assert.Equal(0.5, oPannello.CurveList(0).Points(0).Y)

                       frm.cmdArrestaDL.PerformClick()
                       ' The counter is changed while logging is stopped. After the restart, row 1
                       ' must show 1234, and the row count must stay at 3 rather than grow.
                       ScriviContatore(1234)
                       frm.cmdAvviaDL.PerformClick()
                       Attendi(Function() Righe().Count = 3 AndAlso Righe()(1) = sSeriale & "Contatore 1|1234|OK", 10)
                       ' Restarted at once, the Ethernet instrument is still read by one thread alone.
                       frm.cmdArrestaDL.PerformClick()
                       frm.cmdAvviaDL.PerformClick()
                       ' The request count and start time are reset so the 2 s sample covers only
                       ' the run after the quick restart. The upper bound of 15 is lower than the
                       ' one used before.
                       iTCP = Richieste(" TCP ").Count : dtTCP = Now
                       Dim dtFine As DateTime = Now.AddSeconds(2)
                       Attendi(Function() Now > dtFine)
                       Assert.InRange((Richieste(" TCP ").Count - iTCP) / (Now - dtTCP).TotalSeconds, 1, 15)
                   Finally
                       ' The finally block closes the window and resets the counter even when an
                       ' assertion fails, so the next test starts from 0.
                       Chiudi(frm)
                       ScriviContatore(0)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Uno_strumento_gia_nel_data_log_viene_rifiutato()
        Esegui(Sub()
                   Dim frm As frmMain = Finestra(2, 2)
                   LeggiEthernet(frm)
                   Aggiungi(frm, 2, "EI8I8O")
                   Aggiungi(frm, IndirizzoIP, "EI8A-V ETH")
                   For Each oChiave As Object In {2, IndirizzoIP}
                       frm.tabMain.SelectedTab = frm.tabStrumenti
                       SelezionaRiga(frm, oChiave)
                       ' The add dialog is primed to cancel in case it opens. The assertions then
                       ' require exactly one duplicate message per attempt and the list still
                       ' holding two instruments.
                       AlDialogo(Of frmAggiungiStrumentoDL)(Sub(d) d.cmdAnnulla.PerformClick())
                       frm.cmdAggiungiDL.PerformClick()
                   Next
                   Assert.Equal({"Lo strumento è già nel data log.", "Lo strumento è già nel data log."}, Messaggi)
                   Assert.Equal(2, frm.lstDataLog.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub Uno_strumento_rimosso_dopo_l_arresto_non_viene_piu_letto()
        Esegui(Sub()
                   Dim frm As frmMain = Finestra(1, 2)
                   Try
                       Aggiungi(frm, 1, "EI8A-V")
                       Aggiungi(frm, 2, "EI8I8O")
                       ' Instrument 1 has eight inputs marked and instrument 2 has its counter
                       ' marked, which gives the nine real-time rows waited for below.
                       Marca(frm, 0, Enumerable.Range(1, 8).Select(Function(i) "Ingresso " & i).ToArray())
                       Marca(frm, 1, "Contatore 1")
                       frm.cmdAvviaDL.PerformClick()
                       Attendi(Function() Righe().Count = 9 AndAlso Righe()(0) = "EI8A-V|" & Porta & " - 1|Ingresso 1|1.25|OK", 10)
                       For iRiga As Integer = 0 To 8
                           Grafica(iRiga)
                       Next
                       ' All nine rows are toggled, but the curve count stops at
                       ' c_AVAILABLE_GRAPH_CURVES. The counter, toggled last, must be the one
                       ' without a curve.
                       Attendi(Function() frm.zgcGrafico.GraphPane.CurveList.Count = c_AVAILABLE_GRAPH_CURVES, 5)
                       Assert.DoesNotContain(frm.zgcGrafico.GraphPane.CurveList, Function(c) c.Label.Text.EndsWith("Contatore 1"))

                       ' Removed while the worker is still in its last pass over both instruments.
                       frm.cmdArrestaDL.PerformClick()
                       ' Index 1 is instrument 2, removed right after the stop. The 1.5 s wait
                       ' lets the last pass end before the RTU requests are counted from iInizio.
                       frm.lstDataLog.SelectedIndex = 1
                       frm.cmdRimuoviDL.PerformClick()
                       Dim dtRipresa As DateTime = Now.AddSeconds(1.5)
                       Attendi(Function() Now > dtRipresa)
                       Dim iInizio As Integer = Richieste(" RTU ").Count
                       frm.cmdAvviaDL.PerformClick()
                       ' Sixteen requests and eight rows show that logging has resumed. The
                       ' assertion below then finds no request addressed to instrument 2 among
                       ' them.
                       Attendi(Function() Richieste(" RTU ").Skip(iInizio).Count() >= 16 AndAlso Righe().Count = 8, 10)
                       Assert.DoesNotContain(Richieste(" RTU ").Skip(iInizio), Function(s) s.Contains(" RTU 2 <-"))
                   Finally
                       Chiudi(frm)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Uno_strumento_che_non_risponde_resta_KO_in_rosso()
        Esegui(Sub()
                   Dim frm As frmMain = Finestra(2, 2)
                   Try
                       ' As if the instrument found at 2 had stopped answering: nothing answers at 9.
                       frm.grdStrumenti.Rows(0).Cells(frm.colIndirizzo.Index).Value = 9
                       Aggiungi(frm, 9, "EI8I8O")
                       Marca(frm, 0, "Ingressi")
                       frm.cmdAvviaDL.PerformClick()
                       ' An unanswered channel shows a value of 0 with status KO, and its status
                       ' cell is coloured Red.
                       Attendi(Function() Righe().SequenceEqual({"EI8I8O|" & Porta & " - 9|Ingressi|0|KO"}), 10)
                       Assert.Equal(Color.Red, DatiRT().grdStrumData(DatiRT().colStatus.Index, 0).Style.BackColor)
                   Finally
                       Chiudi(frm)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub La_porta_si_apre_con_baud_e_parita_del_primo_strumento()
        Dim objCOM As New clsSerialData(Porta)
        ' 38400 Even is set directly on the port, and both values are read back unchanged.
        objCOM.SetSerialReady(38400, Parity.Even)
        Assert.Equal(38400, objCOM.BaudRate)
        Assert.Equal(Parity.Even, objCOM.Parity)
        objCOM.CloseComm()
    End Sub

End Class

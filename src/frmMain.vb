Imports System.IO.Ports
Imports System.Threading
Imports ZedGraph

Public Class frmMain

    ''' <summary>
    ''' Set when a scan starts and cleared to Nothing in EndScan, so a value other than Nothing
    ''' means a scan is still running; FermaRicerca polls this field to learn when the scan has
    ''' ended.
    ''' </summary>
    Private m_objScanner As clsScanner
    ''' <summary>
    ''' Holds the instruments chosen for logging; lstDataLog is filled in the order of Elements(),
    ''' so a list index is also an index into Elements().
    ''' </summary>
    Private m_objDataLog As New clsDataLog
    ''' <summary>
    ''' Created once in Load and reused; each start of logging clears its rows and shows it again
    ''' rather than building a new form.
    ''' </summary>
    Private m_frmRealTimeData As frmRealTimeData
    ''' <summary>
    ''' The time origin of the graph: each timer tick plots elapsed seconds since this moment on the
    ''' X axis.
    ''' </summary>
    Private m_dtInizioAcquisizione As DateTime
    ''' <summary>
    ''' Channel colours are picked by checked-list index modulo 8, so the ninth channel (index 8)
    ''' gets Red again.
    ''' </summary>
    Private m_oColori() As Color = {Color.Red, Color.Blue, Color.Green, Color.Orange, Color.Magenta, Color.Brown, Color.DarkCyan, Color.Black}

    ''' <summary>
    ''' The resource key is g_sLanguage followed directly by the code, so each code needs one entry
    ''' for every language prefix in use.
    ''' </summary>
    Private Function Testo(ByVal sCodice As String) As String
        Return My.Resources.ResourceManager.GetString(g_sLanguage & sCodice)
    End Function

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Instrument data are loaded from Data\Strumenti.xml under the startup folder before any
        ' control is set up.
        CaricaDatiStrumenti(IO.Path.Combine(Application.StartupPath, "Data", "Strumenti.xml"))

        Me.Text = Testo("0001") & " " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
        tabStrumenti.Text = Testo("0021")
        tabDataLog.Text = Testo("0022")
        grpScansione.Text = Testo("0002")
        lblPorta.Text = Testo("0003")
        lblBaud.Text = Testo("0004")
        lblParita.Text = Testo("0005")
        lblIndirizzi.Text = Testo("0006")
        cmdAvviaScansione.Text = Testo("0009")
        cmdArrestaScansione.Text = Testo("0010")
        cmdConfigura.Text = Testo("0011")
        cmdTag.Text = Testo("0012")
        cmdEthernet.Text = Testo("0013")
        cmdFixID.Text = Testo("0014")
        cmdAggiungiDL.Text = Testo("0015")
        lblNumeroSerie.Text = Testo("0016")
        cmdNuovoIndirizzo.Text = Testo("0187")
        cmdRimuoviDL.Text = Testo("0018")
        cmdAvviaDL.Text = Testo("0019")
        cmdArrestaDL.Text = Testo("0020")
        cmdDatiRealTime.Text = Testo("0139")
        colIndirizzo.HeaderText = Testo("0206")
        colTag.HeaderText = Testo("0207")
        colModello.HeaderText = Testo("0208")
        colFirmware.HeaderText = Testo("0209")
        colBaud.HeaderText = Testo("0004")
        colParita.HeaderText = Testo("0005")
        colStato.HeaderText = Testo("0210")
        colIP.HeaderText = Testo("0211")
        colPorta.HeaderText = Testo("0003")
        zgcGrafico.GraphPane.Title.Text = Testo("0139")
        zgcGrafico.GraphPane.XAxis.Title.Text = "s"
        zgcGrafico.GraphPane.YAxis.Title.Text = Testo("0212")

        ' Ports are read once at load, so a port added later does not appear; the first port is
        ' preselected only when at least one exists.
        cmbPorta.Items.AddRange(SerialPort.GetPortNames())
        If cmbPorta.Items.Count > 0 Then cmbPorta.SelectedIndex = 0
        For Each iBaud As Integer In {1200, 2400, 4800, 9600, 14400, 19200, 38400, 57600, 115200, 230400}
            ' Every rate is listed but only 9600 starts checked; likewise only Parity.None starts
            ' checked below.
            chkLstBaud.Items.Add(iBaud, iBaud = 9600)
        Next
        For Each oParity As Parity In {Parity.None, Parity.Odd, Parity.Even}
            chkLstParita.Items.Add(oParity, oParity = Parity.None)
        Next

        m_frmRealTimeData = New frmRealTimeData
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Logging is stopped, then any scan is stopped and awaited, so the serial port is released
        ' before the form closes.
        m_objDataLog.StopSupervision()
        FermaRicerca()
    End Sub

#Region "Ricerca strumenti"

    Private Sub cmdAvviaScansione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAvviaScansione.Click
        ' A scan tries every checked baud with every checked parity and every address in the
        ' range, e.g. 2 bauds × 1 parity × addresses 1 to 10 gives 20 tries, which becomes the
        ' progress bar maximum.
        Dim lstBaud As New List(Of Integer)
        Dim lstParity As New List(Of Parity)
        Dim lstAddress As New List(Of Int16)

        For Each iBaud As Integer In chkLstBaud.CheckedItems
            lstBaud.Add(iBaud)
        Next
        For Each oParity As Parity In chkLstParita.CheckedItems
            lstParity.Add(oParity)
        Next
        ' The range includes both ends; when From is greater than To nothing is added and the
        ' check below exits.
        For iAddress As Int16 = nudIndirizzoDa.Value To nudIndirizzoA.Value
            lstAddress.Add(iAddress)
        Next
        ' Any empty list makes the product zero, so a scan with nothing to try never starts.
        If cmbPorta.Text = "" OrElse lstBaud.Count * lstParity.Count * lstAddress.Count = 0 Then Exit Sub

        ' Rows found earlier on this port are replaced by the new scan.
        For Each oRiga As DataGridViewRow In grdStrumenti.Rows.Cast(Of DataGridViewRow).ToList()
            ' Only serial rows (empty IP) on the same port are dropped; Ethernet rows and rows
            ' from other ports stay.
            If oRiga.Cells(colIP.Index).Value = "" AndAlso oRiga.Cells(colPorta.Index).Value = cmbPorta.Text Then grdStrumenti.Rows.Remove(oRiga)
        Next

        barRicerca.Value = 0
        barRicerca.Maximum = lstBaud.Count * lstParity.Count * lstAddress.Count
        ' Matched by Enabler(True, ...) with the same controls in EndScan, once the scan is over.
        Enabler(False, grpAzioni, cmdAvviaScansione, cmdAvviaDL)
        cmdArrestaScansione.Enabled = True

        m_objScanner = New clsScanner(Me, cmbPorta.Text, 100, lstBaud, lstParity, lstAddress)
        m_objScanner.COMMStart()
    End Sub

    Private Sub cmdArrestaScansione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdArrestaScansione.Click
        ' Only asks the scanner to stop; the form is put back into its idle state by EndScan, not
        ' here.
        m_objScanner.COMMStop()
    End Sub

    ''' <summary>
    ''' Stops a scan in progress and waits until the scanner has closed its port.
    ''' </summary>
    Private Sub FermaRicerca()
        If m_objScanner Is Nothing Then Exit Sub
        m_objScanner.COMMStop()
        ' EndScan, when called from another thread, runs through Invoke on the UI thread; DoEvents
        ' lets that call run while this loop waits, and it ends the loop by clearing m_objScanner.
        Do While m_objScanner IsNot Nothing
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    Public Sub ScanSearchUpdateBaud(ByVal iBaud As Integer)
        ' Baud, parity and address go to parts 0, 1 and 2 of the status label.
        AggiornaStatoRicerca(0, iBaud)
    End Sub

    Public Sub ScanSearchUpdateParity(ByVal sParity As String)
        AggiornaStatoRicerca(1, sParity)
    End Sub

    Public Sub ScanSearchUpdateAddress(ByVal iAddress As Int16)
        AggiornaStatoRicerca(2, iAddress)
    End Sub

    ''' <summary>
    ''' The status label shows baud, parity and address in this order; iParte picks the one to set.
    ''' </summary>
    Private Sub AggiornaStatoRicerca(ByVal iParte As Integer, ByVal oValore As Object)
        If InvokeRequired Then
            Invoke(New Action(Of Integer, Object)(AddressOf AggiornaStatoRicerca), iParte, oValore)
            Exit Sub
        End If
        ' Appending "||" gives at least three parts even when the label is empty, e.g. "" becomes
        ' three empty parts; any extra parts past the third are dropped on rebuild.
        Dim sParti() As String = (lblStatoRicerca.Text & "||").Split("|"c)
        ' Only the address part gets the text with code 0206 before the value; e.g. part 1 with
        ' None becomes " None ".
        sParti(iParte) = If(iParte = 2, " " & Testo("0206") & " " & oValore & " ", " " & oValore & " ")
        lblStatoRicerca.Text = sParti(0) & "|" & sParti(1) & "|" & sParti(2)
    End Sub

    Public Sub GrdStrumentiUpdate(ByVal iIndirizzo As Int16, ByVal sTag As String, ByVal sModello As String, ByVal sFirmware As String,
                                  ByVal oBaud As Object, ByVal sParita As String, ByVal bStato As Boolean,
                                  ByVal sIndirizzoIP As String, ByVal sPorta As String, ByVal iHWCode As Int16)
        ' Invoke blocks the calling thread until the grid has been changed on the UI thread.
        If InvokeRequired Then
            Invoke(New Action(Of Int16, String, String, String, Object, String, Boolean, String, String, Int16)(AddressOf GrdStrumentiUpdate),
                   iIndirizzo, sTag, sModello, sFirmware, oBaud, sParita, bStato, sIndirizzoIP, sPorta, iHWCode)
            Exit Sub
        End If
        ' A port of Nothing is taken from the scanner, so callers pass Nothing only while a
        ' scanner exists.
        If sPorta Is Nothing Then sPorta = m_objScanner.AssociatedCOM
        ' Rows.Add and SetValues fill cells by position, so this order must match the grid's
        ' column order: address, tag, model, firmware, baud, parity, status, IP, port, hardware
        ' code.
        Dim oValori() As Object = {iIndirizzo, sTag, sModello, sFirmware, oBaud, sParita, bStato, sIndirizzoIP, sPorta, iHWCode}

        ' An Ethernet instrument keeps one row for its address.
        For Each oRiga As DataGridViewRow In grdStrumenti.Rows
            ' Rows with an empty IP are never matched, so every serial result is appended as a new
            ' row.
            If sIndirizzoIP <> "" AndAlso oRiga.Cells(colIP.Index).Value = sIndirizzoIP Then
                oRiga.SetValues(oValori)
                Exit Sub
            End If
        Next
        grdStrumenti.Rows.Add(oValori)
    End Sub

    Public Sub UpdateBarSearch()
        If InvokeRequired Then
            Invoke(New MethodInvoker(AddressOf UpdateBarSearch))
            Exit Sub
        End If
        ' Extra calls after the maximum is reached are ignored instead of setting a value past
        ' Maximum.
        If barRicerca.Value < barRicerca.Maximum Then barRicerca.Value += 1
    End Sub

    Public Sub EndScan()
        If InvokeRequired Then
            Invoke(New MethodInvoker(AddressOf EndScan))
            Exit Sub
        End If
        ' Clearing the field marks the scan as over and lets the wait loop in FermaRicerca finish.
        m_objScanner = Nothing
        Enabler(True, grpAzioni, cmdAvviaScansione, cmdAvviaDL)
        cmdArrestaScansione.Enabled = False
    End Sub

#End Region

#Region "Azioni sullo strumento selezionato"

    Private Function RigaSelezionata() As DataGridViewRow
        ' With no current row nothing happens and a running scan is left alone; otherwise the scan
        ' is stopped and awaited so the action can use the port.
        If grdStrumenti.CurrentRow Is Nothing Then Return Nothing
        FermaRicerca()
        Return grdStrumenti.CurrentRow
    End Function

    Private Sub cmdConfigura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfigura.Click
        Dim oRiga As DataGridViewRow = RigaSelezionata()
        If oRiga Is Nothing Then Exit Sub

        Dim iHWCode As Integer = oRiga.Cells(colHWCode.Index).Value
        Dim frm As Object
        ' The I/O modules have the codes 128 to 135, &H90 to &H9B and &HA0 to &HA7; the others are converters.
        If (iHWCode >= 128 AndAlso iHWCode <= 135) OrElse (iHWCode >= &H90 AndAlso iHWCode <= &H9B) OrElse (iHWCode >= &HA0 AndAlso iHWCode <= &HA7) Then
            frm = New frmConfigStrumento
            If oRiga.Cells(colIP.Index).Value <> "" Then
                frm.isEthernetInstrument = True
                frm.InstrumentIP = oRiga.Cells(colIP.Index).Value
            End If
        Else
            frm = New frmConfigConvertitore
        End If
        frm.InstrumentType = CType(iHWCode, tagHWCODE_EpikInstrument)
        ' The firmware text is read as a number times 100, rounded: "1.23" becomes 123, "2.5"
        ' becomes 250.
        frm.InstrumentVersion = CShort(Math.Round(Val(oRiga.Cells(colFirmware.Index).Value) * 100))
        frm.InstrumentNumber = oRiga.Cells(colIndirizzo.Index).Value
        frm.InstrumentPort = oRiga.Cells(colPorta.Index).Value
        frm.InstrumentBaud = Val(oRiga.Cells(colBaud.Index).Value)
        frm.InstrumentParity = StringToIOParity(oRiga.Cells(colParita.Index).Value)
        frm.ShowDialog(Me)

        ' For serial rows the grid takes back the address, baud and parity the form holds after
        ' closing; Ethernet rows keep their cells.
        If oRiga.Cells(colIP.Index).Value = "" Then
            oRiga.Cells(colIndirizzo.Index).Value = frm.InstrumentNumber
            oRiga.Cells(colBaud.Index).Value = frm.InstrumentBaud
            oRiga.Cells(colParita.Index).Value = IOParityToString(frm.InstrumentParity)
        End If
        frm.Dispose()
    End Sub

    Private Sub cmdTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTag.Click
        Dim oRiga As DataGridViewRow = RigaSelezionata()
        If oRiga Is Nothing Then Exit Sub

        Dim frm As New frmTagStrumento
        frm.TagValue(oRiga.Cells(colTag.Index).Value)
        If frm.ShowDialog(Me) = DialogResult.OK Then
            ' The tag becomes eight registers, written to holding registers 121 to 128.
            Dim arrReg As UInt16() = frm.ConvertTagToRegisters()
            Dim iRet As Integer = 0

            If oRiga.Cells(colIP.Index).Value <> "" Then
                ' 502 is the standard Modbus TCP port.
                Dim objMaster As New ModbusTCPLib.Master(oRiga.Cells(colIP.Index).Value, 502, True)
                Dim btRisultato As Byte() = Nothing
                For iIdx As Integer = 0 To 7
                    ' Each register goes high byte first: 16706 (&H4142) becomes {65, 66}.
                    objMaster.WriteSingleRegister(0, 1, 121 + iIdx, New Byte() {arrReg(iIdx) \ 256, arrReg(iIdx) Mod 256}, btRisultato)
                    ' A missing reply sets iRet to -1 but the loop still writes the remaining
                    ' registers; the serial loop below skips every write after its first failure.
                    If btRisultato Is Nothing Then iRet = -1
                Next
                objMaster.Disconnect()
            Else
                Dim objCOM As New clsCOMHandler(oRiga.Cells(colPorta.Index).Value, oRiga.Cells(colBaud.Index).Value,
                                                StringToIOParity(oRiga.Cells(colParita.Index).Value), False, 300)
                For iIdx As Integer = 0 To 7
                    If iRet = 0 Then iRet = EseguiScritturaUniversale(objCOM, oRiga.Cells(colIndirizzo.Index).Value, 121 + iIdx, arrReg(iIdx), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
                Next
                objCOM.Dispose()
            End If

            If iRet = 0 Then
                ' The grid tag is rebuilt from the registers only when every write succeeded.
                oRiga.Cells(colTag.Index).Value = TagFromHex(arrReg)
            Else
                MsgBox(Testo("0024"), MsgBoxStyle.Critical, Testo("0017"))
            End If
        End If
        frm.Dispose()
    End Sub

    Private Sub cmdNuovoIndirizzo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovoIndirizzo.Click
        ' Only the first checked baud and the first checked parity are used, e.g. 9600 and None
        ' with the defaults.
        If cmbPorta.Text = "" OrElse chkLstBaud.CheckedItems.Count = 0 OrElse chkLstParita.CheckedItems.Count = 0 Then Exit Sub
        FermaRicerca()

        Dim sSeriale As String = txtNumeroSerie.Text.Trim()
        Dim iRisposta As Short = 0
        Dim objCOM As New clsCOMHandler(cmbPorta.Text, chkLstBaud.CheckedItems(0), chkLstParita.CheckedItems(0), False, 300)
        objCOM.OpenPort()
        Try
            ' Discovery is addressed by the serial number typed by the user; any nonzero return is
            ' shown as no answer.
            If objCOM.EseguiComandoBM(iRisposta, sSeriale, tagTipoComandoBM.BLACK_MAGIC_DISCOVERY, 0) <> 0 Then
                MsgBox(Testo("0023"), MsgBoxStyle.Exclamation, Testo("0017"))
            Else
                Dim frm As New frmNuovoIndirizzoBM
                If frm.ShowDialog(Me) = DialogResult.OK Then
                    ' The read-back runs only if setting the address succeeded, and the message
                    ' shows iRisposta as it stands after the read-back call.
                    If objCOM.EseguiComandoBM(iRisposta, sSeriale, tagTipoComandoBM.BLACK_MAGIC_SET_ADDRESS, frm.NuovoIndirizzo) = 0 AndAlso
                       objCOM.EseguiComandoBM(iRisposta, sSeriale, tagTipoComandoBM.BLACK_MAGIC_GET_ADDRESS, 0) = 0 Then
                        MsgBox(Testo("0204") & " " & iRisposta, MsgBoxStyle.Information, Testo("0017"))
                    Else
                        MsgBox(Testo("0024"), MsgBoxStyle.Critical, Testo("0017"))
                    End If
                End If
                frm.Dispose()
            End If
        Catch ex As Exception
            ' Any exception is reported as no answer; the port is disposed after the Try block in
            ' both cases.
            MsgBox(Testo("0023"), MsgBoxStyle.Exclamation, Testo("0017"))
        End Try
        objCOM.Dispose()
    End Sub

    Private Sub cmdEthernet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEthernet.Click
        Dim sIndirizzoIP As String = ChiediIndirizzoIP()
        If sIndirizzoIP <> "" Then LeggiStrumentoEthernet(sIndirizzoIP)
    End Sub

    ''' <summary>
    ''' The address given in frmAssegnaIP, or "" when it is cancelled.
    ''' </summary>
    Private Function ChiediIndirizzoIP() As String
        Dim sIndirizzoIP As String = ""
        Dim frm As New frmAssegnaIP
        If frm.ShowDialog(Me) = DialogResult.OK Then sIndirizzoIP = frm.IPCifra1 & "." & frm.IPCifra2 & "." & frm.IPCifra3 & "." & frm.IPCifra4
        frm.Dispose()
        Return sIndirizzoIP
    End Function

    ''' <summary>
    ''' Reads an Ethernet instrument's identity, status and tag as the scan does over serial.
    ''' </summary>
    Private Sub LeggiStrumentoEthernet(ByVal sIndirizzoIP As String)
        Dim objMaster As New ModbusTCPLib.Master(sIndirizzoIP, 502, True)
        Dim btCodici As Byte() = Nothing
        Dim btStato As Byte() = Nothing
        Dim btTag As Byte() = Nothing

        ' One input register; its byte 0 is used below as the firmware code and byte 1 as the
        ' hardware code. No reply leaves the array Nothing.
        objMaster.ReadInputRegister(1, 1, 1, 1, btCodici)
        If btCodici Is Nothing Then
            MsgBox(Testo("0205") & " " & sIndirizzoIP, MsgBoxStyle.Critical, Testo("0017"))
        Else
            objMaster.ReadDiscreteInputs(1, 1, 1, 1, btStato)
            ' Status and tag are read even if the other fails: a missing tag becomes "" and a
            ' missing status becomes False.
            objMaster.ReadHoldingRegister(1, 1, 121, 8, btTag)
            ' Ethernet rows get address 1, empty baud and parity and port text "502";
            ' GrdStrumentiUpdate replaces an earlier row with the same IP.
            GrdStrumentiUpdate(1, If(btTag Is Nothing, "", TagFromByteArray(btTag)), HWCodeToString(btCodici(1)), FormatFWCode(btCodici(0)),
                               "", "", btStato IsNot Nothing AndAlso btStato(0) <> 0, sIndirizzoIP, "502", btCodici(1))
        End If
        objMaster.Disconnect()
    End Sub

    Private Sub cmdFixID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFixID.Click
        Dim oRiga As DataGridViewRow = RigaSelezionata()
        Dim sIndirizzoIP As String = ""
        ' The selected row's IP is used when it has one; serial rows and no selection fall back to
        ' asking for an address.
        If oRiga IsNot Nothing Then sIndirizzoIP = oRiga.Cells(colIP.Index).Value

        If sIndirizzoIP = "" Then sIndirizzoIP = ChiediIndirizzoIP()
        If sIndirizzoIP = "" Then Exit Sub

        Dim frm As New frmFixModbusTCP_ID
        frm.IndirizzoTCP = sIndirizzoIP
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

#End Region

#Region "Data log"

    Private Sub cmdAggiungiDL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAggiungiDL.Click
        Dim oRiga As DataGridViewRow = RigaSelezionata()
        If oRiga Is Nothing Then Exit Sub

        Dim sIndirizzoIP As String = oRiga.Cells(colIP.Index).Value
        Dim sPorta As String = oRiga.Cells(colPorta.Index).Value
        ' The grid address is stored as Byte in the log.
        Dim iIndirizzo As Byte = oRiga.Cells(colIndirizzo.Index).Value

        ' Duplicates are found by IP for Ethernet rows and by port plus address for serial ones,
        ' and are refused.
        If If(sIndirizzoIP <> "", m_objDataLog.SearchByIP(sIndirizzoIP), m_objDataLog.SearchByRTUAddr(sPorta, iIndirizzo)) Then
            MsgBox(Testo("0025"), MsgBoxStyle.Exclamation, Testo("0017"))
            Exit Sub
        End If

        Dim frm As New frmAggiungiStrumentoDL
        If frm.ShowDialog(Me) = DialogResult.OK Then
            ' The second argument is True exactly when the row has an IP.
            m_objDataLog.AddInstrument(frm.InstrumentCode, sIndirizzoIP <> "", sIndirizzoIP, iIndirizzo, sPorta,
                                       Val(oRiga.Cells(colBaud.Index).Value), StringToIOParity(oRiga.Cells(colParita.Index).Value))
            AggiornaListaDL()
        End If
        frm.Dispose()
    End Sub

    Private Sub cmdRimuoviDL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRimuoviDL.Click
        Dim oElemento As clsDataLogElement = ElementoDLSelezionato()
        If oElemento Is Nothing Then Exit Sub

        If oElemento.isEthernetInstrument Then
            m_objDataLog.RemoveInstrument(oElemento.Strumento.HWCode, oElemento.IPAddress)
        Else
            ' A serial instrument is identified by hardware code, address, port, baud and parity;
            ' an Ethernet one only by hardware code and IP.
            m_objDataLog.RemoveInstrument(oElemento.Strumento.HWCode, oElemento.RTUAddr, oElemento.COMPort, oElemento.BaudRate, oElemento.Parity)
        End If
        AggiornaListaDL()
    End Sub

    Private Function ElementoDLSelezionato() As clsDataLogElement
        If lstDataLog.SelectedIndex < 0 Then Return Nothing
        ' Valid because AggiornaListaDL adds items in Elements() order, with no sorting in
        ' between.
        Return m_objDataLog.Elements()(lstDataLog.SelectedIndex)
    End Function

    Private Function DescrizioneElementoDL(ByVal oElemento As clsDataLogElement) As String
        If oElemento.isEthernetInstrument Then Return oElemento.IPAddress
        Return oElemento.COMPort & " - " & oElemento.RTUAddr
    End Function

    Private Sub AggiornaListaDL()
        lstDataLog.Items.Clear()
        For Each oElemento As clsDataLogElement In m_objDataLog.Elements()
            lstDataLog.Items.Add(oElemento.TipoStrumento & " (" & DescrizioneElementoDL(oElemento) & ")")
        Next
        ' Clearing the list drops the selection, so the channel list is emptied to match.
        chkLstCanali.Items.Clear()
    End Sub

    Private Sub lstDataLog_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDataLog.SelectedIndexChanged
        Dim oElemento As clsDataLogElement = ElementoDLSelezionato()
        chkLstCanali.Items.Clear()
        If oElemento Is Nothing Then Exit Sub
        For Each oCanale As clsModbusChannel In oElemento.Strumento.ChannelsList
            ' Each channel starts with the checked state stored in its Aggiunto flag.
            chkLstCanali.Items.Add(oCanale.NomeValore, oCanale.Aggiunto)
        Next
    End Sub

    Private Sub chkLstCanali_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstCanali.ItemCheck
        Dim oElemento As clsDataLogElement = ElementoDLSelezionato()
        If oElemento Is Nothing Then Exit Sub
        ' ItemCheck fires before the state changes, so e.NewValue, not the item's current state,
        ' gives the choice; the colour is index modulo 8.
        oElemento.Strumento.MarkChannel(chkLstCanali.Items(e.Index), m_oColori(e.Index Mod m_oColori.Length), e.NewValue = CheckState.Checked)
    End Sub

    Private Sub cmdAvviaDL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAvviaDL.Click
        FermaRicerca()
        ' The channel list stays locked while logging, so the real-time rows, which are matched to
        ' channels by position in the tick handler, keep their meaning.
        Enabler(False, cmdAvviaDL, cmdRimuoviDL, chkLstCanali, grpScansione, grpAzioni)
        cmdArrestaDL.Enabled = True
        zgcGrafico.GraphPane.CurveList.Clear()
        m_frmRealTimeData.grdStrumData.Rows.Clear()
        ' The time origin is set before supervision starts, so the first tick plots a time near
        ' zero.
        m_dtInizioAcquisizione = Now
        m_objDataLog.StartSupervision()
        tmrDataLog.Enabled = True
        m_frmRealTimeData.Show()
    End Sub

    Private Sub cmdArrestaDL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdArrestaDL.Click
        m_objDataLog.StopSupervision()
        tmrDataLog.Enabled = False
        Enabler(True, cmdAvviaDL, cmdRimuoviDL, chkLstCanali, grpScansione, grpAzioni)
        cmdArrestaDL.Enabled = False
    End Sub

    Private Sub cmdDatiRealTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDatiRealTime.Click
        m_frmRealTimeData.Show()
        m_frmRealTimeData.BringToFront()
    End Sub

    ''' <summary>
    ''' One real-time row per polled channel, in the order of the instruments and their channels;
    ''' the rows ticked for the graph add a point to their curve, up to c_AVAILABLE_GRAPH_CURVES.
    ''' </summary>
    Private Sub tmrDataLog_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrDataLog.Tick
        Dim iRiga As UInt16 = 0
        ' Elapsed seconds since logging started, e.g. 2.5 s later gives X = 2.5.
        Dim dTempo As Double = (Now - m_dtInizioAcquisizione).TotalSeconds
        Dim lstCurve As New List(Of String)
        Dim oPannello As GraphPane = zgcGrafico.GraphPane

        For Each oElemento As clsDataLogElement In m_objDataLog.Elements()
            For Each oCanale As clsModbusChannel In oElemento.Strumento.ChannelsList
                If oCanale.Aggiunto Then
                    ' iRiga counts only added channels across all elements: element A with added
                    ' channels 1 and 3 and element B with added channel 2 use rows 0, 1 and 2.
                    m_frmRealTimeData.GrdStrumentiUpdate(New Object() {oElemento.TipoStrumento, DescrizioneElementoDL(oElemento), oCanale.NomeValore, oCanale.Valore, oCanale.Status}, iRiga)

                    ' Once the curve limit is reached, further ticked rows get no point this tick,
                    ' and their curves are removed below.
                    If m_frmRealTimeData.isCheckedForGraph(iRiga) AndAlso lstCurve.Count < c_AVAILABLE_GRAPH_CURVES Then
                        Dim sCurva As String = DescrizioneElementoDL(oElemento) & " " & oCanale.NomeValore
                        ' Curves are found by label, description plus channel name, so the same
                        ' channel keeps its curve from tick to tick.
                        Dim oCurva As CurveItem = oPannello.CurveList(sCurva)
                        If oCurva Is Nothing Then oCurva = oPannello.AddCurve(sCurva, New PointPairList(), oCanale.Colore, SymbolType.None)
                        oCurva.AddPoint(dTempo, oCanale.Valore)
                        lstCurve.Add(sCurva)
                    End If
                    iRiga += 1US
                End If
            Next
        Next

        ' A curve not refreshed this tick is removed with all its points, so a row unticked for
        ' the graph loses its history and starts afresh when ticked again.
        oPannello.CurveList.RemoveAll(Function(oCurva) Not lstCurve.Contains(oCurva.Label.Text))
        ' AxisChange rescales the axes to the new points; Invalidate makes the control redraw.
        zgcGrafico.AxisChange()
        zgcGrafico.Invalidate()
    End Sub

#End Region

End Class

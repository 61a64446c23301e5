' Handles the digital section of the instrument configuration form. It toggles single coils,
' either writing them straight away or queuing them for the continuous-read timer. It also packs
' the per-channel combo and checkbox settings into bit masks and writes them, with the counters,
' to holding registers chosen by instrument type. Counter fields are normalised before they are
' converted to integers.
Partial Public Class frmConfigStrumento

#Region "Funzioni di scrittura dati digitale"
    ' Determina il colore sul Pict del digitale e scrive sullo strumento
    Private Sub SwitchColor_Write_Digital(ByRef pctDInput As PictureBox, ByVal iCoil As Byte)

        ' Scrive sullo strumento, se la lettura asincrona non è in corso
        If tmrLetturaContinua.Enabled = True Then
            ' A red picture requests coil value 1 and any other colour requests 0. While
            ' continuous reading runs, the write is only queued, and the colour is left unchanged
            ' here.
            If pctDInput.BackColor = Color.Red Then
                ' The lock guards the output list, which is shared with whoever drains the queue
                ' while the timer is enabled.
                SyncLock m_objSyncOutputList
                    m_lstOutput.Add(New clsDelayedWriting(pctDInput, iCoil, 1))
                End SyncLock
            Else
                SyncLock m_objSyncOutputList
                    m_lstOutput.Add(New clsDelayedWriting(pctDInput, iCoil, 0))
                End SyncLock
            End If
        Else
            If pctDInput.BackColor = Color.Red Then
                ' The colour flips only when the write returns 0, so a failed write leaves the
                ' picture showing the old state: red becomes green after writing 1.
                If EseguiScritturaUniversale(iCoil, 1, tagTipoRegistroModbus.COIL, False) = 0 Then
                    pctDInput.BackColor = Color.Green
                End If
            Else
                ' A successful write of 0 turns the picture red again, which completes the toggle.
                If EseguiScritturaUniversale(iCoil, 0, tagTipoRegistroModbus.COIL, False) = 0 Then
                    pctDInput.BackColor = Color.Red
                End If
            End If
        End If

    End Sub
#End Region

    Private Sub cmdDigitalWrite_Click(sender As System.Object, e As System.EventArgs)
        ' Dichiarazione di variabili
        Dim iFronteInput As Int16 = 0
        ' Each mask gives input 1 the top bit (128) and input 8 bit 0. For example, with only
        ' reset boxes 1 and 8 checked, iReadReset = 128 + 1 = 129.
        Dim iReadReset As Int16 = 0
        Dim iOutputStartState As Int16 = 0
        Dim iReleInitialStatus As Int16 = 0

        ' Controllo qui che i controlli di testo abbiano un valore
        If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM Or InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM Then
            ' This must run before the CType conversions below, so that empty or non-numeric
            ' counter text becomes "0" rather than failing to convert.
            ControlloCampiContatore()
        End If

        ' Stato frontiera
        iFronteInput = _
            SlopeToInt(cmbFronteInput1.Text) * 128 + SlopeToInt(cmbFronteInput2.Text) * 64 + _
            SlopeToInt(cmbFronteInput3.Text) * 32 + SlopeToInt(cmbFronteInput4.Text) * 16 + _
            SlopeToInt(cmbFronteInput5.Text) * 8 + SlopeToInt(cmbFronteInput6.Text) * 4 + _
            SlopeToInt(cmbFronteInput7.Text) * 2 + SlopeToInt(cmbFronteInput8.Text)
        ' Seleziona lettura e azzeramento
        iReadReset = _
            chkReadReset1.CheckState * 128 + chkReadReset2.CheckState * 64 + _
            chkReadReset3.CheckState * 32 + chkReadReset4.CheckState * 16 + _
            chkReadReset5.CheckState * 8 + chkReadReset6.CheckState * 4 + _
            chkReadReset7.CheckState * 2 + chkReadReset8.CheckState
        ' Stato uscite dopo la chiusura dall'applicazione
        iOutputStartState = _
            chkOutputStartState1.CheckState * 128 + chkOutputStartState2.CheckState * 64 + _
            chkOutputStartState3.CheckState * 32 + chkOutputStartState4.CheckState * 16 + _
            chkOutputStartState5.CheckState * 8 + chkOutputStartState6.CheckState * 4 + _
            chkOutputStartState7.CheckState * 2 + chkOutputStartState8.CheckState
        ' Only two relays are packed here: relay 1 is worth 2 and relay 2 is worth 1.
        iReleInitialStatus = chkReleInitialStatus1.CheckState * 2 + chkReleInitialStatus2.CheckState

        ' Scrittura dati
        If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM Or InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM Then
            ' Stato
            EseguiScritturaUniversale(3, iFronteInput, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False)
            ' Read&Reset
            EseguiScritturaUniversale(4, iReadReset, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False)
            ' Aggiunta scrittura contatori
            EseguiScritturaUniversale(9, CType(txtCounter1.Text, Integer), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False)
            ' Counters 1 to 4 map to registers 9 to 12, one register per counter.
            EseguiScritturaUniversale(10, CType(txtCounter2.Text, Integer), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False)
            EseguiScritturaUniversale(11, CType(txtCounter3.Text, Integer), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False)
            EseguiScritturaUniversale(12, CType(txtCounter4.Text, Integer), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False)
            ' Only the eight-input model has counters 5 to 8, in registers 13 to 16.
            If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM Then
                EseguiScritturaUniversale(13, CType(txtCounter5.Text, Integer), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False)
                EseguiScritturaUniversale(14, CType(txtCounter6.Text, Integer), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False)
                EseguiScritturaUniversale(15, CType(txtCounter7.Text, Integer), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False)
                EseguiScritturaUniversale(16, CType(txtCounter8.Text, Integer), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False)
            End If
        End If
        ' Register 5 (output start state) is written only for models with outputs, while register
        ' 6 below is written for every model.
        If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM Or InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM Then
            EseguiScritturaUniversale(5, iOutputStartState, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False)
        End If
        ' Start status delle uscite
        EseguiScritturaUniversale(6, iReleInitialStatus, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False)
    End Sub


    ' Controlla i valori dei campi del contatore
    ' nel caso siano vuoti li riempie con '0'
    Private Sub ControlloCampiContatore()
        ' Only direct children of grpDigitali are scanned, so counter boxes nested in inner
        ' containers are not checked.
        For Each cntr As Control In grpDigitali.Controls
            ' Matching is by name prefix, so any control whose name starts with "txtCounter" is
            ' normalised.
            If Microsoft.VisualBasic.Left(cntr.Name, 10) = "txtCounter" Then
                If Trim(cntr.Text) = "" OrElse Not IsNumeric(Trim(cntr.Text)) Then
                    cntr.Text = "0"
                End If
            End If
        Next
    End Sub

    Private Function SlopeToInt(ByVal sValue As String) As Byte
        ' Only the exact text "Salita" maps to SALITA; empty or any other text yields DISCESA.
        If sValue = "Salita" Then
            SlopeToInt = tagFronteDigitale.SALITA
        Else
            SlopeToInt = tagFronteDigitale.DISCESA
        End If
    End Function

    ''' <summary>
    ''' Writes the Long into the shared converter and reads the result back through its Single
    ''' member. Clearing SingleValue first means the returned value comes only from this call's
    ''' LongValue.
    ''' </summary>
    Private Function FloatFromLong(ByVal lValue As Long) As Single
        m_oConverter.SingleValue = 0
        m_oConverter.LongValue = lValue
        Return m_oConverter.SingleValue
    End Function

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees that the base form is disposed even if disposing the component
        ' container throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

' Writes the form's general settings to the instrument over Modbus, one holding register at a
' time, and opens the calibration dialogs. EseguiScritturaGenerale runs a chain of
' EseguiScritturaUniversale calls and stops at the first nonzero result, showing an error box and
' returning False. Which registers it writes depends on InstrumentType, and WireBreakSelection and
' CalcolaCodiceBaudParità supply encoded values. After the writes it calls the reset handler, and
' for EK_FREQ it then takes on the new address, baud rate and parity. DoCalibration and the
' status-label handler give the shared port object, instrument number and type to the calibration
' forms.
Partial Public Class frmConfigConvertitore

    ''' <summary>
    ''' Returns True only when every write gives zero; the result of the reset handler is not
    ''' checked.
    ''' </summary>
    Private Function EseguiScritturaGenerale() As Boolean
        Dim bData As Byte = 0
        ' For these six types register 11 holds one flag for channel 1, chosen by the GiuntoO2Fili
        ' kind of the selected input. If the input is neither kind, bData stays 0 and 0 is
        ' written.
        If Me.InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U OrElse Me.InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U_NDP OrElse Me.InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1U_LP OrElse Me.InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1U_LP_NDP OrElse Me.InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U_AC OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U_AC_NDP Then
            Dim objTipoIngresso As clsTipoIngresso = Dict_FetchInputByName(Me.InstrumentType, Me.cmbIngressoSelezionato1.Text)
            ' Cold-junction inputs write 1 when compensation is checked and 0 otherwise.
            If objTipoIngresso.GiuntoO2Fili = tagGiuntoFreddo.COMPENSAZIONE_GIUNTO Then
                bData = 0 'setta giunto internamente
                If Me.chkCompensGiuntoFreddo1.Checked Then
                    bData = 1
                End If
            End If
            ' The two-wire flag is inverted: 1 by default and 0 when the two-wire box is checked.
            If objTipoIngresso.GiuntoO2Fili = tagGiuntoFreddo.RESISTENZA_2_FILI Then 'resistenza
                bData = 1
                If Me.chkMisuraRes2fili1.Checked Then
                    bData = 0
                End If
            End If
            ' Each EseguiScritturaUniversale call here is treated as failed when it returns
            ' anything other than zero.
            If EseguiScritturaUniversale(m_objCOMPort, Me.InstrumentNumber, 11, bData, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then
                MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0170"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                Return False
            End If
        End If

        ' These types store channel-1 compensation in register 12; only EK2T also writes channel
        ' 2, to register 13.
        If Me.InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM OrElse Me.InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2T OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKDT_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKU_SLIM Then
            If Me.chkCompensGiuntoFreddo1.Checked Then
                bData = 1
            Else
                bData = 0
            End If
            If EseguiScritturaUniversale(m_objCOMPort, Me.InstrumentNumber, 12, bData, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then
                MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0170"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                Return False
            End If
            If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2T Then
                If Me.chkCompensGiuntoFreddo2.Checked Then
                    bData = 1
                Else
                    bData = 0
                End If
                If EseguiScritturaUniversale(m_objCOMPort, Me.InstrumentNumber, 13, bData, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then
                    MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0170"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                    Return False
                End If
            End If
        End If
        ' Register 66 is written for every instrument type with the value from WireBreakSelection.
        If EseguiScritturaUniversale(m_objCOMPort, Me.InstrumentNumber, 66, WireBreakSelection, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then
            MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0183"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
            Return False
        End If
        Dim dValue As Double = EmaCInt(Me.txtTempoFiltroAntirimbalzo.Text)
        ' Out-of-range input is replaced by 0, not clamped: 300 becomes 0 and 120 stays 120.
        If dValue < 0 OrElse dValue > 250 Then dValue = 0
        If EseguiScritturaUniversale(m_objCOMPort, Me.InstrumentNumber, m_btRegistroAntirimbalzo, CInt(dValue), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then
            MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0154"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
            Return False
        End If

        ' The entered time is divided by 25 with integer division and then clamped to 2..120. For
        ' example 1000 gives 40, 30 gives 1 and is raised to 2, and 4000 gives 160 and is cut to
        ' 120.
        Dim iFreq As Integer = EmaCInt(txtCostTempoFiltroIIR.Text) \ 25
        If iFreq < 2 Then iFreq = 2
        If iFreq > 120 Then iFreq = 120

        If EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, m_btRegistroIIR, iFreq, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then
            MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0082"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
            Return False
        End If

        ' The reset comes only after every register write, and all those writes still go to the
        ' old address. Only EK_FREQ fills the address, baud rate and parity controls, written to
        ' registers 1 and 2; the form takes them only after the reset, so later traffic uses them.
        If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK_FREQ Then
            If EseguiScritturaUniversale(m_objCOMPort, Me.InstrumentNumber, 1, CalcolaCodiceBaudParità(), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then
                MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0029"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                Return False
            End If
            ' CInt throws on non-numeric address text, and nothing here catches it.
            If EseguiScritturaUniversale(m_objCOMPort, Me.InstrumentNumber, 2, CInt(Me.txtConfigModbusAddress.Text), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) <> 0 Then
                MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0030"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                Return False
            End If
        End If
        cmdResetStrumento_Click(Nothing, Nothing)
        If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK_FREQ Then
            InstrumentNumber = CShort(CInt(Me.txtConfigModbusAddress.Text))
            InstrumentBaud = CInt(Me.cmbConfigBaudRate.Text)
            InstrumentParity = StringToIOParity(Me.cmbConfigParita.Text)
        End If
        Return True
    End Function

    ''' <summary>
    ''' The first list entry maps to 1; every other index, including -1 when nothing is selected,
    ''' maps to 0.
    ''' </summary>
    Private Function WireBreakSelection() As Byte
        If cmbWireBreak.SelectedIndex = 0 Then
            Return 1
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' The parity index goes above the low four bits (index × 16), and the baud code 1..10 fills
    ''' the low four bits. For example parity index 2 at 9600 gives 32 + 4 = 36. A baud rate not in
    ''' the list adds nothing.
    ''' </summary>
    Private Function CalcolaCodiceBaudParità() As Int16
        Dim iRet As Int16 = 0
        'IIII PP SSSS
        iRet = cmbConfigParita.SelectedIndex * 16
        Select Case CInt(cmbConfigBaudRate.Text)
            Case 1200
                iRet += 1
            Case 2400
                iRet += 2
            Case 4800
                iRet += 3
            Case 9600
                iRet += 4
            Case 14400
                iRet += 5
            Case 19200
                iRet += 6
            Case 38400
                iRet += 7
            Case 57600
                iRet += 8
            Case 115200
                iRet += 9
            Case 230400
                iRet += 10
        End Select
        Return iRet
    End Function

    ''' <summary>
    ''' The sender's Name picks the input or output calibration form. fDlg is declared Object, so
    ''' its members are late-bound. The port, number and type must be set before
    ''' SetGUIByInstrumentType.
    ''' </summary>
    Private Sub DoCalibration(sender As Object, e As EventArgs)
        Dim fDlg As Object = Nothing
        If MessageBox.Show(My.Resources.ResourceManager.GetString(g_sLanguage & "0163"), My.Resources.ResourceManager.GetString(g_sLanguage & "0017"), MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            If sender.Name = "cmdCalibraIngressi" Then
                fDlg = New QUAVOLIO.frmCalibrazione
            Else
                fDlg = New QUAVOLIO.frmCalibrazioneUscite
            End If
            fDlg.PassCommObj(m_objCOMPort)
            fDlg.InstrumentNumber = Me.InstrumentNumber
            fDlg.InstrumentType = Me.InstrumentType
            fDlg.SetGUIByInstrumentType()

            fDlg.ShowDialog(Me)
            fDlg.Dispose()
            fDlg = Nothing

        End If
    End Sub


    ''' <summary>
    ''' Only right-button double-clicks are counted, and other buttons leave the count as it is. On
    ''' the third one the password dialog opens, and the count goes back to 0 whether or not the
    ''' password is accepted.
    ''' </summary>
    Private Sub lblCommStatus_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblCommStatus.MouseDoubleClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            m_btRCCount += CType(1, Byte)
            If m_btRCCount = 3 Then
                Dim dlgPW As New frmPassword
                If dlgPW.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' The calibration form gets the same port object and instrument identity, and
                    ' Setup runs before it is shown.
                    Dim dlgCalibration As New frmEpikCalibration
                    dlgCalibration.PassCommObj(m_objCOMPort)
                    dlgCalibration.InstrumentNumber = Me.InstrumentNumber
                    dlgCalibration.InstrumentType = Me.InstrumentType
                    dlgCalibration.Setup()
                    dlgCalibration.ShowDialog(Me)
                    dlgCalibration.Dispose()
                End If
                dlgPW.Dispose()
                m_btRCCount = 0
            End If
        End If
    End Sub

End Class

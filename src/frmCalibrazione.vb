' Runs a step-by-step instrument calibration from a dialog over a Modbus-style port wrapper. The
' caller sets InstrumentType and InstrumentNumber, hands over the port with PassCommObj and calls
' SetGUIByInstrumentType, which fills the address tables that every later request uses. The start
' button and six step buttons form a chain: each click in DoWork writes one or more coils, pauses,
' moves a lime highlight from one label to the next and makes only the next button visible, so
' steps can only be taken in order. A failed write goes to FAIL, which shows the start button
' again. cmdLeggi reads the live float inputs so the operator can check values between steps.
Option Explicit On

Public Class frmCalibrazione

    ''' <summary>
    ''' Chooses the address tables in SetGUIByInstrumentType, the input label texts in SetLanguage
    ''' and the extra writes in step 1, so it must be set before the form loads.
    ''' </summary>
    Public Property InstrumentType As tagHWCODE_EpikInstrument
    ''' <summary>
    ''' Passed as the device number in every read and write this form sends.
    ''' </summary>
    Public Property InstrumentNumber As Int16

    ''' <summary>
    ''' Only assigned by PassCommObj; any read or step click before that call fails with a null
    ''' reference.
    ''' </summary>
    Dim m_objCOMPort As clsCOMHandler
    ''' <summary>
    ''' Float input register addresses read by cmdLeggi, one per analog input; index 3 stays 0 for
    ''' the three-input frequency model.
    ''' </summary>
    Dim m_btRegistriLetture(3) As Byte
    ''' <summary>
    ''' Offset coil addresses, written with 1 for every valid input in step 2; the gain table below
    ''' is written one input per step in steps 3 to 6.
    ''' </summary>
    Dim m_btIndirizzoCoilOffset(3) As Byte
    Dim m_btIndirizzoCoilGain(3) As Byte
    ''' <summary>
    ''' Coil set to 1 in step 1 and back to 0 in step 6; it is 2 for the frequency model and 10
    ''' otherwise.
    ''' </summary>
    Dim m_btIndirizzoCoilCalibrazione As Byte
    ''' <summary>
    ''' Number of valid entries in the three tables above, either 3 or 4; while it stays 0, before
    ''' SetGUIByInstrumentType, the read loop does nothing and step 2 writes no offset coils.
    ''' </summary>
    Dim m_iRegistriLetturaValidi As Byte = 0

    ''' <summary>
    ''' All six step buttons share DoWork, which tells them apart by the last two characters of the
    ''' button name.
    ''' </summary>
    Private Sub frmCalibrazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SetLanguage()
        AddHandler cmdProcedi01.Click, AddressOf DoWork
        AddHandler cmdProcedi02.Click, AddressOf DoWork
        AddHandler cmdProcedi03.Click, AddressOf DoWork
        AddHandler cmdProcedi04.Click, AddressOf DoWork
        AddHandler cmdProcedi05.Click, AddressOf DoWork
        AddHandler cmdProcedi06.Click, AddressOf DoWork

    End Sub

    ''' <summary>
    ''' Texts are looked up by the current language prefix plus a fixed resource key, so the same
    ''' key gives a different string per language.
    ''' </summary>
    Private Sub SetLanguage()

        ' The title carries the running assembly version, for example a base title followed by
        ' 1.2.0.0.
        Me.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0093") & Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString
        lblFasiOperazione.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0095")

        lblCalibration01.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0084")
        lblCalibration02.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0085")
        lblCalibration03.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0086")
        lblCalibration04.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0087")
        lblCalibration05.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0088")
        lblCalibration06.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0089") & " 1"
        lblCalibration07.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0090") & " 1"
        lblCalibration08.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0089") & " 2"
        lblCalibration09.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0090") & " 2"
        lblCalibration10.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0089") & " 3"
        lblCalibration11.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0090") & " 3"
        lblCalibration12.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0089") & " 4"
        lblCalibration13.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0090") & " 4"
        lblCalibration14.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0091")
        lblCalibration15.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0092")

        cmdAvviaCalib.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0007")
        cmdProcedi01.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0094")
        cmdProcedi02.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0094")
        cmdProcedi03.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0094")
        cmdProcedi04.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0094")
        cmdProcedi05.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0094")
        cmdProcedi06.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0094")

        cmdLeggi.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0052")
        lblFasiOperazione.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0095")
        lblReading.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0064") & " (FLOAT)"

        ' The frequency model has three inputs named from the converter input dictionary, so the
        ' fourth label and its reading box are disabled.
        If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK_FREQ Then
            lblAnalog1.Text = g_dictTipoIngressoConvertitore(CUShort(tagFreqAssignOutputInput.DOUT_1_GATE)).NomeIngresso
            lblAnalog2.Text = g_dictTipoIngressoConvertitore(CUShort(tagFreqAssignOutputInput.DOUT_2_FREQ)).NomeIngresso
            lblAnalog3.Text = g_dictTipoIngressoConvertitore(CUShort(tagFreqAssignOutputInput.DOUT_3_PROC)).NomeIngresso
            lblAnalog4.Enabled = False
            txtAnalogFloatRead4.Enabled = False
        Else
            lblAnalog1.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 1"
            lblAnalog2.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 2"
            lblAnalog3.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 3"
            lblAnalog4.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 4"
        End If

    End Sub

    ''' <summary>
    ''' Keeps a reference to the caller's port object; the form only uses it and does not open or
    ''' close it.
    ''' </summary>
    Public Sub PassCommObj(ByRef myPort As clsCOMHandler)

        m_objCOMPort = myPort

    End Sub

    ''' <summary>
    ''' Fills the address tables for the current InstrumentType; it must run after InstrumentType is
    ''' set and before any read or step, since DoWork and cmdLeggi index these tables.
    ''' </summary>
    Public Sub SetGUIByInstrumentType()

        Select Case InstrumentType

            Case tagHWCODE_EpikInstrument.HWCODE_EK_FREQ

                ' The frequency model reads registers 3, 5 and 7, two addresses apart; its gain
                ' coils are 19 to 21.
                m_btRegistriLetture(0) = 3
                m_btRegistriLetture(1) = 5
                m_btRegistriLetture(2) = 7

                m_btIndirizzoCoilOffset(0) = 11
                m_btIndirizzoCoilOffset(1) = 12
                m_btIndirizzoCoilOffset(2) = 13

                m_btIndirizzoCoilGain(0) = 19
                m_btIndirizzoCoilGain(1) = 20
                m_btIndirizzoCoilGain(2) = 21

                ' The input count also chooses whether step 5 jumps straight into step 6.
                m_iRegistriLetturaValidi = 3
                m_btIndirizzoCoilCalibrazione = 2

            Case Else

                ' All other models read four registers, 17 to 23, with offset coils 11 to 14 and
                ' gain coils 15 to 18.
                m_btRegistriLetture(0) = 17
                m_btRegistriLetture(1) = 19
                m_btRegistriLetture(2) = 21
                m_btRegistriLetture(3) = 23

                m_btIndirizzoCoilOffset(0) = 11
                m_btIndirizzoCoilOffset(1) = 12
                m_btIndirizzoCoilOffset(2) = 13
                m_btIndirizzoCoilOffset(3) = 14

                m_btIndirizzoCoilGain(0) = 15
                m_btIndirizzoCoilGain(1) = 16
                m_btIndirizzoCoilGain(2) = 17
                m_btIndirizzoCoilGain(3) = 18

                m_iRegistriLetturaValidi = 4
                m_btIndirizzoCoilCalibrazione = 10

        End Select

    End Sub

    ''' <summary>
    ''' Reads each valid input in turn and shows it with three decimals, for example 12.3456 as
    ''' 12.346.
    ''' </summary>
    Private Sub cmdLeggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLeggi.Click

        Dim dRetLettura As Double = 0
        Dim iRetVal As Int16

        For iCount = 0 To m_iRegistriLetturaValidi - 1

            ' The code treats a return of 0 as success; the value comes back through dRetLettura.
            iRetVal = m_objCOMPort.EseguiRichiesta(dRetLettura, InstrumentNumber, m_btRegistriLetture(iCount), tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)

            If iRetVal = 0 Then
                Select Case iCount
                    Case 0
                        txtAnalogFloatRead1.Text = Format(dRetLettura, "0.000")
                    Case 1
                        txtAnalogFloatRead2.Text = Format(dRetLettura, "0.000")
                    Case 2
                        txtAnalogFloatRead3.Text = Format(dRetLettura, "0.000")
                    Case 3
                        txtAnalogFloatRead4.Text = Format(dRetLettura, "0.000")
                End Select
            Else
                ' The first failed read stops the loop, so boxes for earlier inputs keep their new
                ' values and later ones keep their old values.
                MsgBox("Timeout", MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                Exit For
            End If

        Next

    End Sub

    ''' <summary>
    ''' Runs one calibration step per button click; each step hides its own button, then shows the
    ''' next one only after every write has succeeded.
    ''' </summary>
    Private Sub DoWork(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim iScrittura As Int16 = 0
        ' The step number comes from the name, for example cmdProcedi03 gives 03 and so 3;
        ' renaming a button breaks this.
        Dim iNumeroPasso As Byte = CByte(CInt(Microsoft.VisualBasic.Right(CType(sender, Button).Name, 2)))

        Select Case iNumeroPasso

            Case 1

                ' Hiding the button first keeps the step from being clicked twice while the thread
                ' sleeps below.
                cmdProcedi01.Visible = False

                ' For the two slim model families, step 1 first writes a model-specific value to
                ' holding register 12, then 1 to coil 1, and waits 2 s before calibration starts.
                If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4R_SLIM Then

                    If m_objCOMPort.EseguiScrittura(InstrumentNumber, 12, 7, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) = 0 Then

                        m_objCOMPort.EseguiScrittura(InstrumentNumber, 1, 1, tagTipoRegistroModbus.COIL, False)

                        System.Threading.Thread.Sleep(2000)

                    Else
                        FAIL()
                        Exit Sub
                    End If

                End If

                If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM Then

                    If m_objCOMPort.EseguiScrittura(InstrumentNumber, 12, 8, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) = 0 Then

                        m_objCOMPort.EseguiScrittura(InstrumentNumber, 1, 1, tagTipoRegistroModbus.COIL, False)

                        System.Threading.Thread.Sleep(2000)

                    Else
                        FAIL()
                        Exit Sub
                    End If

                End If

                ' SE EI4T O EI4R IMPOSTO TIPO ANALOGICO A MV O OHM

                lblCalibration02.BackColor = System.Drawing.Color.White
                lblCalibration03.BackColor = System.Drawing.Color.Lime

                ' The handler runs on the UI thread and sleeps, so each label is repainted at once
                ' with Refresh; otherwise the highlight would only change after the handler
                ' returns.
                lblCalibration02.Refresh()
                lblCalibration03.Refresh()

                ' SCRIVO 1 SU COIL CALIBRAZIONE
                If m_objCOMPort.EseguiScrittura(InstrumentNumber, m_btIndirizzoCoilCalibrazione, 1, tagTipoRegistroModbus.COIL, False) <> 0 Then
                    FAIL()
                    Exit Sub
                End If

                ' This one-second pause after each coil write gives the instrument time before the
                ' next step; it blocks the whole form.
                System.Threading.Thread.Sleep(1000)

                lblCalibration03.BackColor = System.Drawing.Color.White
                lblCalibration04.BackColor = System.Drawing.Color.Lime

                lblCalibration03.Refresh()
                lblCalibration04.Refresh()

                ' CONFERMARE 0 SU TUTTI GLI INGRESSI
                cmdProcedi02.Visible = True

            Case 2

                cmdProcedi02.Visible = False

                lblCalibration04.BackColor = System.Drawing.Color.White
                lblCalibration05.BackColor = System.Drawing.Color.Lime

                lblCalibration04.Refresh()
                lblCalibration05.Refresh()

                ' SCRIVO 1 SU TUTTI I COIL OFFSET
                iScrittura = 0

                ' Writes 1 to each valid offset coil, for example 11, 12 and 13 on the frequency
                ' model; after the first nonzero result the remaining coils are skipped and that
                ' result is kept.
                For iCount = 0 To m_iRegistriLetturaValidi - 1

                    If iScrittura = 0 Then
                        iScrittura = m_objCOMPort.EseguiScrittura(InstrumentNumber, m_btIndirizzoCoilOffset(iCount), 1, tagTipoRegistroModbus.COIL, False)
                    End If

                Next

                ' One check after the loop sends any failed offset write to FAIL.
                If iScrittura <> 0 Then
                    FAIL()
                    Exit Sub
                End If

                System.Threading.Thread.Sleep(1000)
                cmdProcedi03.Visible = True

                lblCalibration05.BackColor = System.Drawing.Color.White
                lblCalibration06.BackColor = System.Drawing.Color.Lime

                lblCalibration05.Refresh()
                lblCalibration06.Refresh()

                ' Conferma valore ingresso 1 come fondo scala
            Case 3

                cmdProcedi03.Visible = False

                lblCalibration06.BackColor = System.Drawing.Color.White
                lblCalibration07.BackColor = System.Drawing.Color.Lime

                lblCalibration06.Refresh()
                lblCalibration07.Refresh()

                ' SCRIVO 1 SU COIL GAIN PER INGRESSO 1
                If m_objCOMPort.EseguiScrittura(InstrumentNumber, m_btIndirizzoCoilGain(0), 1, tagTipoRegistroModbus.COIL, False) = 0 Then

                    ' Each gain step writes one input's gain coil: step 3 uses index 0, step 4
                    ' index 1 and step 5 index 2.
                    System.Threading.Thread.Sleep(1000)

                    ' Conferma valore ingresso 2 come fondo scala
                    cmdProcedi04.Visible = True

                    lblCalibration07.BackColor = System.Drawing.Color.White
                    lblCalibration08.BackColor = System.Drawing.Color.Lime

                    lblCalibration07.Refresh()
                    lblCalibration08.Refresh()
                Else
                    FAIL()
                    Exit Sub
                End If

            Case 4

                cmdProcedi04.Visible = False

                lblCalibration08.BackColor = System.Drawing.Color.White
                lblCalibration09.BackColor = System.Drawing.Color.Lime

                lblCalibration08.Refresh()
                lblCalibration09.Refresh()

                ' SCRIVO 1 SU COIL GAIN PER INGRESSO 2
                If m_objCOMPort.EseguiScrittura(InstrumentNumber, m_btIndirizzoCoilGain(1), 1, tagTipoRegistroModbus.COIL, False) = 0 Then

                    System.Threading.Thread.Sleep(1000)

                    ' Conferma valore ingresso 3 come fondo scala
                    cmdProcedi05.Visible = True

                    lblCalibration09.BackColor = System.Drawing.Color.White
                    lblCalibration10.BackColor = System.Drawing.Color.Lime

                    lblCalibration09.Refresh()
                    lblCalibration10.Refresh()
                Else
                    FAIL()
                    Exit Sub
                End If

            Case 5

                cmdProcedi05.Visible = False

                lblCalibration10.BackColor = System.Drawing.Color.White
                lblCalibration11.BackColor = System.Drawing.Color.Lime

                lblCalibration10.Refresh()
                lblCalibration11.Refresh()

                ' SCRIVO 1 SU COIL GAIN PER INGRESSO 3
                If m_objCOMPort.EseguiScrittura(InstrumentNumber, m_btIndirizzoCoilGain(2), 1, tagTipoRegistroModbus.COIL, False) = 0 Then

                    System.Threading.Thread.Sleep(1000)

                    ' With three inputs there is no fourth gain step, so step 5 calls DoWork
                    ' directly as if step 6's button were clicked, and step 6 then skips the
                    ' fourth gain write.
                    If m_iRegistriLetturaValidi = 3 Then
                        lblCalibration11.BackColor = System.Drawing.Color.White
                        DoWork(cmdProcedi06, e)
                    Else
                        cmdProcedi06.Visible = True

                        lblCalibration11.BackColor = System.Drawing.Color.White
                        lblCalibration12.BackColor = System.Drawing.Color.Lime

                        lblCalibration11.Refresh()
                        lblCalibration12.Refresh()
                    End If

                Else
                    FAIL()
                    Exit Sub
                End If

            Case 6

                ' The fourth gain coil is written only when four inputs are valid; either way the
                ' step goes on to clear the calibration coil.
                If m_iRegistriLetturaValidi = 4 Then

                    ' Conferma valore ingresso 4 come fondo scala
                    cmdProcedi06.Visible = False

                    lblCalibration12.BackColor = System.Drawing.Color.White
                    lblCalibration13.BackColor = System.Drawing.Color.Lime

                    lblCalibration12.Refresh()
                    lblCalibration13.Refresh()

                    ' SCRIVO 1 SU COIL GAIN PER INGRESSO 4
                    If m_objCOMPort.EseguiScrittura(InstrumentNumber, m_btIndirizzoCoilGain(3), 1, tagTipoRegistroModbus.COIL, False) = 0 Then

                        System.Threading.Thread.Sleep(1000)

                    Else
                        FAIL()
                        Exit Sub
                    End If

                End If

                ' Both paths of step 6 meet here to end calibration.
                lblCalibration13.BackColor = System.Drawing.Color.White
                lblCalibration14.BackColor = System.Drawing.Color.Lime

                lblCalibration13.Refresh()
                lblCalibration14.Refresh()

                ' SCRIVO 0 SU COIL CALIBRAZIONE
                If m_objCOMPort.EseguiScrittura(InstrumentNumber, m_btIndirizzoCoilCalibrazione, 0, tagTipoRegistroModbus.COIL, False) = 0 Then

                    ' Once the calibration coil is back at 0, coil 1 is written with 1 again, as
                    ' in step 1 for the slim models; its result is not checked.
                    System.Threading.Thread.Sleep(1000)

                    m_objCOMPort.EseguiScrittura(InstrumentNumber, 1, 1, tagTipoRegistroModbus.COIL, False)

                    lblCalibration14.BackColor = System.Drawing.Color.White
                    lblCalibration15.BackColor = System.Drawing.Color.Lime

                    lblCalibration14.Refresh()
                    lblCalibration15.Refresh()

                    ' After the 2 s pause the highlight goes back to the first label and the start
                    ' button reappears, so a new run can begin.
                    System.Threading.Thread.Sleep(2000)

                    lblCalibration15.BackColor = System.Drawing.Color.White
                    lblCalibration01.BackColor = System.Drawing.Color.Lime

                    lblCalibration15.Refresh()
                    lblCalibration01.Refresh()

                    cmdAvviaCalib.Visible = True
                Else
                    FAIL()
                    Exit Sub
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Common failure path: shows the localized error box, marks the first label and shows the
    ''' start button again; the step button that was just hidden stays hidden, so the run can only
    ''' be restarted.
    ''' </summary>
    Private Sub FAIL()

        MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0096"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))

        lblCalibration15.BackColor = System.Drawing.Color.White
        lblCalibration01.BackColor = System.Drawing.Color.Lime

        lblCalibration15.Refresh()
        lblCalibration01.Refresh()

        cmdAvviaCalib.Visible = True

    End Sub

    ''' <summary>
    ''' Starts a run: hides itself, moves the highlight from label 1 to label 2 and shows only the
    ''' step 1 button.
    ''' </summary>
    Private Sub cmdAvviaCalib_Click(sender As Object, e As EventArgs) Handles cmdAvviaCalib.Click

        cmdAvviaCalib.Visible = False

        lblCalibration01.BackColor = System.Drawing.Color.White
        lblCalibration02.BackColor = System.Drawing.Color.Lime

        lblCalibration01.Refresh()
        lblCalibration02.Refresh()

        cmdProcedi01.Visible = True

    End Sub

End Class

''' <summary>
''' Lets the user read and write the calibration registers of one Epik instrument through
''' EseguiRichiestaUniversale and EseguiScritturaUniversale, over the handler passed to PassCommObj.
''' The caller sets InstrumentNumber and InstrumentType, passes the handler and calls Setup, which
''' fills the combo of input types and the register address tables. Until Setup runs, and for any
''' instrument type it does not list, every address in those tables stays 0. On load the form
''' disables the rows that slim models lack and routes the "Write" and "Read" buttons to
''' DoWriteAction and DoReadAction. Those two handlers use the button's Name to choose a register
''' and a textbox. Each action reports its outcome in lblLastActionOutcome, except DoWriteAction and
''' the calibration start and stop buttons, which use lblCalibStatus.
''' </summary>
Public Class frmEpikCalibration

    ''' <summary>
    ''' Handler used by every read and write. This class only stores it through PassCommObj and
    ''' never opens or closes it.
    ''' </summary>
    Private m_objCOMPort As clsCOMHandler

    ''' <summary>
    ''' Addresses of the eight current and voltage calibration registers, in the order offset I1,
    ''' gain I1, offset V1, gain V1, offset I2, gain I2, offset V2, gain V2. DoWriteAction and
    ''' cmdTuttiOG both index them in this order.
    ''' </summary>
    Private m_btReg_IVGainOffset(7) As Byte
    ''' <summary>
    ''' Loop bound for cmdTuttiOG. It stays 0 until Setup sets it to 8.
    ''' </summary>
    Private m_btNumIVGainOffset As Byte
    ''' <summary>
    ''' Register address that selects cold-junction compensation (value 1) or two-wire resistance
    ''' measurement (value 0).
    ''' </summary>
    Private m_btRegCJC_2W As Byte
    ''' <summary>
    ''' Coil address that SwitchCalib writes to start or stop calibration.
    ''' </summary>
    Private m_btRegCalibControl As Byte
    ''' <summary>
    ''' Float input register addresses for the read buttons. Index 1 and index 2 serve analog rows 1
    ''' and 2, index 3 serves frequency 1, and every other read button uses index 0.
    ''' </summary>
    Private m_btAnalogTempFreq(11) As Byte
    Private m_btNumAnalogTempFreq As Byte
    ''' <summary>
    ''' Analog calibration addresses: indices 0 to 3 are the offsets of channels 1 to 4 and indices
    ''' 4 to 7 are their gains. Slim models add index 8 and index 9 for channel 5.
    ''' </summary>
    Private m_btReg_AnalogGainOffset(7) As Byte
    Private m_btNumAnalogGainOffset As Byte

    ''' <summary>
    ''' Modbus address of the instrument, passed to every read and write.
    ''' </summary>
    Private _InstrumentNumber As Int16
    ''' <summary>
    ''' Model code that Load and Setup branch on. It must be set before the form loads and before
    ''' Setup is called.
    ''' </summary>
    Private _InstrumentType As tagHWCODE_EpikInstrument

    Public Property InstrumentNumber() As Int16
        Get
            Return _InstrumentNumber
        End Get
        Set(ByVal value As Int16)
            _InstrumentNumber = value
        End Set
    End Property

    Public Property InstrumentType() As tagHWCODE_EpikInstrument
        Get
            Return _InstrumentType
        End Get
        Set(ByVal value As tagHWCODE_EpikInstrument)
            _InstrumentType = value
        End Set
    End Property

    ''' <summary>
    ''' For the five slim models, passes the second-channel current and voltage rows, analog rows 2
    ''' to 8 and frequency 1 to Enabler with False, and grpAnal5 with True. It then attaches the
    ''' shared handlers so that one routine serves each group of buttons.
    ''' </summary>
    Private Sub frmEpikCalibration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKA_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKR_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1NR_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1NR_LP_SLIM) Then
            Enabler(False, lblOffsetV1, txtOffsetV1, cmdOffsetV1, lblGainV1, txtGainV1, cmdGainV1, lblOffsetI2, txtOffsetI2, cmdOffsetI2, lblGainI2, txtGainI2, cmdGainI2, lblOffsetV2, txtOffsetV2, cmdOffsetV2, lblGainV2, txtGainV2, cmdGainV2, lblAnalog2, txtAnalogFloatRead2, cmdAnalogFloatRead2, lblAnalog3, txtAnalogFloatRead3, cmdAnalogFloatRead3, lblAnalog4, txtAnalogFloatRead4, cmdAnalogFloatRead4, lblAnalog5, txtAnalogFloatRead5, cmdAnalogFloatRead5, lblAnalog6, txtAnalogFloatRead6, cmdAnalogFloatRead6, lblAnalog7, txtAnalogFloatRead7, cmdAnalogFloatRead7, lblAnalog8, txtAnalogFloatRead8, cmdAnalogFloatRead8, lblFreq1, txtFreq1, cmdFreq1)
            Enabler(True, grpAnal5)
        End If

        ' Adding the same event handlers for the "Write" buttons
        AddHandler cmdOffsetI1.Click, AddressOf DoWriteAction
        AddHandler cmdGainI1.Click, AddressOf DoWriteAction
        AddHandler cmdOffsetV1.Click, AddressOf DoWriteAction
        AddHandler cmdGainV1.Click, AddressOf DoWriteAction
        AddHandler cmdOffsetI2.Click, AddressOf DoWriteAction
        AddHandler cmdGainI2.Click, AddressOf DoWriteAction
        AddHandler cmdOffsetV2.Click, AddressOf DoWriteAction
        AddHandler cmdGainV2.Click, AddressOf DoWriteAction

        ' Analog offset and gain buttons also go to DoWriteAction. There they keep its default
        ' value and register type.
        AddHandler cmdAnaOffset1.Click, AddressOf DoWriteAction
        AddHandler cmdAnaOffset2.Click, AddressOf DoWriteAction
        AddHandler cmdAnaOffset3.Click, AddressOf DoWriteAction
        AddHandler cmdAnaOffset4.Click, AddressOf DoWriteAction
        AddHandler cmdAnaOffset5.Click, AddressOf DoWriteAction
        AddHandler cmdAnaOffset6.Click, AddressOf DoWriteAction
        AddHandler cmdAnaOffset7.Click, AddressOf DoWriteAction
        AddHandler cmdAnaOffset8.Click, AddressOf DoWriteAction

        AddHandler cmdAnaGain1.Click, AddressOf DoWriteAction
        AddHandler cmdAnaGain2.Click, AddressOf DoWriteAction
        AddHandler cmdAnaGain3.Click, AddressOf DoWriteAction
        AddHandler cmdAnaGain4.Click, AddressOf DoWriteAction
        AddHandler cmdAnaGain5.Click, AddressOf DoWriteAction
        AddHandler cmdAnaGain6.Click, AddressOf DoWriteAction
        AddHandler cmdAnaGain7.Click, AddressOf DoWriteAction
        AddHandler cmdAnaGain8.Click, AddressOf DoWriteAction

        ' Adding the same event handlers for the "Read" buttons

        AddHandler cmdAnalogFloatRead1.Click, AddressOf DoReadAction
        AddHandler cmdAnalogFloatRead2.Click, AddressOf DoReadAction
        AddHandler cmdAnalogFloatRead3.Click, AddressOf DoReadAction
        AddHandler cmdAnalogFloatRead4.Click, AddressOf DoReadAction
        AddHandler cmdAnalogFloatRead5.Click, AddressOf DoReadAction
        AddHandler cmdAnalogFloatRead6.Click, AddressOf DoReadAction
        AddHandler cmdAnalogFloatRead7.Click, AddressOf DoReadAction
        AddHandler cmdAnalogFloatRead8.Click, AddressOf DoReadAction
        AddHandler cmdAnalogFloatRead5.Click, AddressOf DoReadAction
        AddHandler cmdAnalogFloatRead6.Click, AddressOf DoReadAction
        AddHandler cmdAnalogFloatRead7.Click, AddressOf DoReadAction
        AddHandler cmdAnalogFloatRead8.Click, AddressOf DoReadAction


        ' The temperature button shares DoReadAction and reads the index-0 address.
        AddHandler cmdTemp.Click, AddressOf DoReadAction


        AddHandler cmdFreq1.Click, AddressOf DoReadAction
        AddHandler cmdFreq2.Click, AddressOf DoReadAction
        AddHandler cmdFreq3.Click, AddressOf DoReadAction

    End Sub

    ''' <summary>
    ''' Keeps the caller's handler for later requests. Nothing is sent here, so the handler must be
    ''' ready before any button is pressed.
    ''' </summary>
    Public Sub PassCommObj(ByRef myPort As clsCOMHandler)
        m_objCOMPort = myPort
    End Sub

    ''' <summary>
    ''' Only the listed models get a combo list and register addresses. For any other model the
    ''' combo stays empty and every action targets address 0.
    ''' </summary>
    Public Sub Setup()

        Select Case InstrumentType
            Case tagHWCODE_EpikInstrument.HWCODE_EK2U, _
            tagHWCODE_EpikInstrument.HWCODE_EK2U_NDP, _
            tagHWCODE_EpikInstrument.HWCODE_EK1U_LP, _
            tagHWCODE_EpikInstrument.HWCODE_EK1U_LP_NDP, _
            tagHWCODE_EpikInstrument.HWCODE_EK2U_AC, _
            tagHWCODE_EpikInstrument.HWCODE_EK2U_AC_NDP, _
            tagHWCODE_EpikInstrument.HWCODE_EKR_SLIM, _
            tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM, _
            tagHWCODE_EpikInstrument.HWCODE_EKA_SLIM, _
            tagHWCODE_EpikInstrument.HWCODE_EK1NR_SLIM, _
            tagHWCODE_EpikInstrument.HWCODE_EK1NR_LP_SLIM

                ' Only inputs with IngressoDaLeggere RIC_LINEARIZED_VALUE or None are offered.
                ' Items are appended, so calling Setup twice lists each one twice.
                For Each objTipoIng As clsTipoIngresso In Dict_FetchInputs(Me.InstrumentType)
                    If objTipoIng.IngressoDaLeggere = tagHWCODE_IN8.RIC_LINEARIZED_VALUE Or objTipoIng.IngressoDaLeggere = tagHWCODE_IN8.None Then
                        cmbInputType.Items.Add(objTipoIng.NomeIngresso)
                    End If
                Next

                ' Example: cmdGainV1 uses index 3, so it writes register 28. cmdOffsetI2 uses
                ' index 4, so it writes register 29.
                m_btReg_IVGainOffset = New Byte() {25, 26, 27, 28, 29, 30, 31, 32}
                m_btNumIVGainOffset = 8
                m_btRegCJC_2W = 11
                m_btRegCalibControl = 10
                ' Example: cmdAnalogFloatRead1 uses index 1 and reads register 5, cmdFreq1 uses
                ' index 3 and reads register 16, and cmdTemp uses index 0 and reads register 3.
                m_btAnalogTempFreq = New Byte() {3, 5, 7, 16, 0, 0, 0, 0, 0, 0, 0, 0}
                m_btNumAnalogTempFreq = 3
                m_btReg_AnalogGainOffset = New Byte() {11, 12, 13, 14, 19, 20, 21, 22}
                m_btNumAnalogGainOffset = 4

                If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKA_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKR_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1NR_SLIM OrElse InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1NR_LP_SLIM) Then
                    ' Slim models get ten analog entries and a count of 5. DoWriteAction reads
                    ' indices 0 to 3 and 8 for the offset buttons, 4 to 7 and 9 for the gain
                    ' buttons.
                    m_btReg_AnalogGainOffset = New Byte() {11, 12, 13, 14, 19, 20, 21, 22, 23, 24}
                    m_btNumAnalogGainOffset = 5
                End If

        End Select


    End Sub

    ''' <summary>
    ''' Picks the textbox and float input register that match the clicked button, asks the
    ''' instrument for the value, and shows either the number or "ERR". Each call replaces
    ''' lblLastActionOutcome, so a batch read leaves only the last outcome visible.
    ''' </summary>
    Private Sub DoReadAction(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim bi As Button = CType(sender, Button)
        Dim mytextbox As TextBox = Nothing
        Dim mydbl As Double = 0.0
        Dim myBtCode As Integer = 0

        Select Case bi.Name

            Case cmdAnalogFloatRead1.Name
                mytextbox = txtAnalogFloatRead1
                myBtCode = m_btAnalogTempFreq(1)
            Case cmdAnalogFloatRead2.Name
                mytextbox = txtAnalogFloatRead2
                myBtCode = m_btAnalogTempFreq(2)
            Case cmdAnalogFloatRead3.Name
                mytextbox = txtAnalogFloatRead3
                myBtCode = m_btAnalogTempFreq(0)
            Case cmdAnalogFloatRead4.Name
                mytextbox = txtAnalogFloatRead4
                myBtCode = m_btAnalogTempFreq(0)
            Case cmdAnalogFloatRead5.Name
                mytextbox = txtAnalogFloatRead5
                myBtCode = m_btAnalogTempFreq(0)

            Case cmdAnalogFloatRead6.Name
                mytextbox = txtAnalogFloatRead6
                myBtCode = m_btAnalogTempFreq(0)

            Case cmdAnalogFloatRead7.Name
                mytextbox = txtAnalogFloatRead7
                myBtCode = m_btAnalogTempFreq(0)
            Case cmdAnalogFloatRead8.Name
                mytextbox = txtAnalogFloatRead8
                myBtCode = m_btAnalogTempFreq(0)

            Case cmdTemp.Name
                mytextbox = txtTemp
                myBtCode = m_btAnalogTempFreq(0)

            Case cmdFreq1.Name
                mytextbox = txtFreq1
                myBtCode = m_btAnalogTempFreq(3)

            Case cmdFreq2.Name
                mytextbox = txtFreq2
                myBtCode = m_btAnalogTempFreq(0)
            Case cmdFreq3.Name
                mytextbox = txtFreq3
                myBtCode = m_btAnalogTempFreq(0)

        End Select

        ' Only a return value of 0 counts as success. The number shown is mydbl as it stands after
        ' the call.
        Dim myRetVal As Int16 = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, mydbl, myBtCode, tagTipoRegistroModbus.FLOAT_INPUT_REGISTER)

        If myRetVal = 0 Then
            ' The format keeps at most three decimals and drops trailing zeros. Example: 12.34567
            ' shows as "12.346" and 5.5 shows as "5.5".
            mytextbox.Text = Format(mydbl, "0.###")
            lblLastActionOutcome.Text = "OK"
            lblLastActionOutcome.BackColor = System.Drawing.Color.Lime
        Else
            mytextbox.Text = "ERR"
            lblLastActionOutcome.Text = "ERROR"
            lblLastActionOutcome.BackColor = System.Drawing.Color.Red
        End If


    End Sub

    ''' <summary>
    ''' Writes one calibration value chosen by the clicked button. Current and voltage offsets go to
    ''' signed holding registers and gains go to unsigned holding registers, each taking its value
    ''' from the matching textbox. Analog buttons set only the address, so they write the value 1 as
    ''' a coil. The outcome goes to lblCalibStatus, not to lblLastActionOutcome.
    ''' </summary>
    Private Sub DoWriteAction(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim bi As Button = CType(sender, Button)

        Dim btCode As Byte = 0
        Dim regType As tagTipoRegistroModbus = tagTipoRegistroModbus.COIL
        Dim myVal As Integer = 1


        Select Case bi.Name

            Case cmdOffsetI1.Name
                ' The text is converted to Integer implicitly. "12" becomes 12 and "1.6" rounds to
                ' 2. Non-numeric text throws an exception before anything is sent.
                myVal = txtOffsetI1.Text
                regType = tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER
                btCode = m_btReg_IVGainOffset(0)

            Case cmdGainI1.Name
                myVal = txtGainI1.Text
                regType = tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER
                btCode = m_btReg_IVGainOffset(1)

            Case cmdOffsetV1.Name
                myVal = txtOffsetV1.Text
                regType = tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER
                btCode = m_btReg_IVGainOffset(2)

            Case cmdGainV1.Name
                myVal = txtGainV1.Text
                regType = tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER
                btCode = m_btReg_IVGainOffset(3)

            Case cmdOffsetI2.Name
                myVal = txtOffsetI2.Text
                regType = tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER
                btCode = m_btReg_IVGainOffset(4)

            Case cmdGainI2.Name
                myVal = txtGainI2.Text
                regType = tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER
                btCode = m_btReg_IVGainOffset(5)

            Case cmdOffsetV2.Name
                myVal = txtOffsetV2.Text
                regType = tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER
                btCode = m_btReg_IVGainOffset(6)

            Case cmdGainV2.Name
                myVal = txtGainV2.Text
                regType = tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER
                btCode = m_btReg_IVGainOffset(7)

            ' Example for a slim model: cmdAnaOffset5 uses index 8 and writes coil 23, and
            ' cmdAnaGain5 uses index 9 and writes coil 24.
            Case cmdAnaOffset1.Name
                btCode = m_btReg_AnalogGainOffset(0)

            Case cmdAnaOffset2.Name
                btCode = m_btReg_AnalogGainOffset(1)

            Case cmdAnaOffset3.Name
                btCode = m_btReg_AnalogGainOffset(2)

            Case cmdAnaOffset4.Name
                btCode = m_btReg_AnalogGainOffset(3)

            Case cmdAnaOffset5.Name
                btCode = m_btReg_AnalogGainOffset(8)

            Case cmdAnaOffset6.Name

            Case cmdAnaOffset7.Name

            Case cmdAnaOffset8.Name


            Case cmdAnaGain1.Name
                btCode = m_btReg_AnalogGainOffset(4)

            Case cmdAnaGain2.Name
                btCode = m_btReg_AnalogGainOffset(5)

            Case cmdAnaGain3.Name
                btCode = m_btReg_AnalogGainOffset(6)

            Case cmdAnaGain4.Name
                btCode = m_btReg_AnalogGainOffset(7)

            Case cmdAnaGain5.Name
                btCode = m_btReg_AnalogGainOffset(9)

            Case cmdAnaGain6.Name

            Case cmdAnaGain7.Name

            Case cmdAnaGain8.Name

        End Select

        Dim myRetVal As Int16 = EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, btCode, myVal, regType, False)

        If myRetVal = 0 Then
            lblCalibStatus.Text = "OK"
            lblCalibStatus.BackColor = System.Drawing.Color.Lime
        Else
            lblCalibStatus.Text = "Errore!"
            lblCalibStatus.BackColor = System.Drawing.Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Writes 1 to coil 1 with the final flag set to True. The return value is ignored, so no
    ''' status label changes whatever the result.
    ''' </summary>
    Private Sub cmdResetStrumento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdResetStrumento.Click

        EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 1, 1, tagTipoRegistroModbus.COIL, True)

    End Sub

    Private Sub cmdAvviaCalib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAvviaCalib.Click

        SwitchCalib(1)

    End Sub

    Private Sub cmdFermaCalib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFermaCalib.Click

        SwitchCalib(0)

    End Sub

    ''' <summary>
    ''' A value of 1 starts calibration and 0 stops it. The final write flag is True only for the
    ''' start command. On success, lblCalibStatus shows the new state.
    ''' </summary>
    Private Sub SwitchCalib(ByVal btValue As Byte)

        Dim multiCoilSetup As Boolean = True
        If btValue = 0 Then
            multiCoilSetup = False
        End If

        Dim myRetVal As Int16 = EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, m_btRegCalibControl, btValue, tagTipoRegistroModbus.COIL, multiCoilSetup)

        If myRetVal = 0 Then
            If btValue = 1 Then
                lblCalibStatus.Text = "In Calib."
            Else
                lblCalibStatus.Text = "Fermo"
            End If

            lblCalibStatus.BackColor = System.Drawing.Color.Lime
        Else
            lblCalibStatus.Text = "Errore!"
            lblCalibStatus.BackColor = System.Drawing.Color.Red
        End If

    End Sub

    Private Sub cmdTuttiFloat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTuttiFloat.Click
        ' Reads every enabled analog row through its own "Leggi" handler.
        For Each bi As Button In New Button() {cmdAnalogFloatRead1, cmdAnalogFloatRead2, cmdAnalogFloatRead3, cmdAnalogFloatRead4, cmdAnalogFloatRead5, cmdAnalogFloatRead6, cmdAnalogFloatRead7, cmdAnalogFloatRead8}
            ' Disabled rows are skipped, so on slim models only row 1 is read.
            If bi.Enabled Then DoReadAction(bi, e)
        Next
    End Sub

    ''' <summary>
    ''' Reads the eight current and voltage calibration registers into their textboxes, then reads
    ''' the cold-junction/two-wire register and updates both checkboxes. lblLastActionOutcome ends
    ''' up showing only the outcome of the final read.
    ''' </summary>
    Private Sub cmdTuttiOG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTuttiOG.Click

        Dim myVal As Integer

        ' This relies on m_btReg_IVGainOffset alternating offset and gain: even indices are read
        ' as signed and odd ones as unsigned. The Select below and DoWriteAction use the same
        ' index-to-textbox order. Until Setup runs m_btNumIVGainOffset is 0, so the loop reads
        ' nothing.
        For i As Int32 = 0 To m_btNumIVGainOffset - 1

            Dim myTag As tagTipoRegistroModbus
            If (i Mod 2 = 0) Then
                myTag = tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER
            Else
                myTag = tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER
            End If

            ' myVal is shared by every iteration and by the later selector read. After a failed
            ' read the textbox shows "ERR", not a stale number.
            Dim myRetVal As Int16 = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, myVal, m_btReg_IVGainOffset(i), myTag)

            Dim myTxtVal As String
            If myRetVal = 0 Then
                ' The Integer is converted to its decimal text, so 1500 shows as "1500".
                myTxtVal = myVal
                lblLastActionOutcome.Text = "OK"
                lblLastActionOutcome.BackColor = System.Drawing.Color.Lime
            Else
                myTxtVal = "ERR"
                lblLastActionOutcome.Text = "ERROR"
                lblLastActionOutcome.BackColor = System.Drawing.Color.Red
            End If

            Select Case i

                Case 0
                    txtOffsetI1.Text = myTxtVal
                Case 1
                    txtGainI1.Text = myTxtVal
                Case 2
                    txtOffsetV1.Text = myTxtVal
                Case 3
                    txtGainV1.Text = myTxtVal

                Case 4
                    txtOffsetI2.Text = myTxtVal
                Case 5
                    txtGainI2.Text = myTxtVal
                Case 6
                    txtOffsetV2.Text = myTxtVal
                Case 7
                    txtGainV2.Text = myTxtVal

            End Select

        Next

        ' Aggiornamento del valore nei due controlli correlati
        Dim retVal As Int16 = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, myVal, m_btRegCJC_2W, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)

        ' A value of 1 checks cold-junction compensation and clears two-wire. Any other value does
        ' the reverse, so exactly one box ends up checked. If the read fails, neither box is
        ' changed.
        If retVal = 0 Then
            If myVal = 1 Then
                chkCompensGiuntoFreddo.Checked = True
                chkMisuraRes2fili.Checked = False
            Else
                chkCompensGiuntoFreddo.Checked = False
                chkMisuraRes2fili.Checked = True
            End If

            lblLastActionOutcome.Text = "OK"
            lblLastActionOutcome.BackColor = System.Drawing.Color.Lime
        Else
            lblLastActionOutcome.Text = "ERROR"
            lblLastActionOutcome.BackColor = System.Drawing.Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Looks up the write code for the input name shown in the combo and for this instrument type,
    ''' then writes it to holding register 2. Single throws if there is no match, which happens for
    ''' example with empty combo text, and it also throws if more than one entry matches.
    ''' </summary>
    Private Sub cmdScriviTipoIngresso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScriviTipoIngresso.Click

        ' Codice brutto ma necessario per adattamento di compatibilità con vecchio firmware
        ' per il quale non c'era corrispondenza 1-1 tra codice acquisizione e codice scrittura
        Dim iCodice As Integer = (From kp As KeyValuePair(Of UInt16, clsTipoIngresso) In g_dictTipoIngressoConvertitore _
        Where kp.Value.NomeIngresso = cmbInputType.Text And kp.Value.TipoStrumento = InstrumentType Select kp.Value.CodiceScrittura).Single

        ' Register 2 is also the register that cmdLeggiTipoIngresso reads back.
        Dim myRetVal As Int16 = EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, 2, iCodice, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False)

        If myRetVal = 0 Then
            lblLastActionOutcome.Text = "OK"
            lblLastActionOutcome.BackColor = System.Drawing.Color.Lime
        Else
            lblLastActionOutcome.Text = "ERROR"
            lblLastActionOutcome.BackColor = System.Drawing.Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Reads the input-type code from holding register 2 and shows the input name that this
    ''' instrument type maps the code to. CShort throws for codes above 32767.
    ''' </summary>
    Private Sub cmdLeggiTipoIngresso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLeggiTipoIngresso.Click

        Dim iCode As Integer

        Dim myRetVal As Int16 = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, iCode, 2, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)

        If myRetVal = 0 Then
            ' Setting Text selects the combo entry with that name when one exists, so a later
            ' write uses the name read back here.
            cmbInputType.Text = Dict_CODICESCRITTURA_to_NOMEINGRESSO(Me.InstrumentType, CShort(iCode))
            lblLastActionOutcome.Text = "OK"
            lblLastActionOutcome.BackColor = System.Drawing.Color.Lime
        Else
            lblLastActionOutcome.Text = "ERROR"
            lblLastActionOutcome.BackColor = System.Drawing.Color.Red
        End If

    End Sub

    Private Sub cmdWriteCJC2W_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWriteCJC2W.Click

        ' 0 is the default, so leaving both boxes clear writes 0. If both boxes are checked the
        ' two-wire test runs last, so 0 is written.
        Dim myVal As Byte = 0

        ' Codice "compensazione giunto freddo"
        If chkCompensGiuntoFreddo.Checked Then
            myVal = 1
        End If

        ' Codice "misura res a 2 fili"
        If chkMisuraRes2fili.Checked Then
            myVal = 0
        End If

        ' The value goes to the same register that cmdTuttiOG reads back into the two checkboxes.
        Dim myRetVal As Int16 = EseguiScritturaUniversale(m_objCOMPort, InstrumentNumber, m_btRegCJC_2W, myVal, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False)

        If myRetVal = 0 Then
            lblLastActionOutcome.Text = "OK"
            lblLastActionOutcome.BackColor = System.Drawing.Color.Lime
        Else
            lblLastActionOutcome.Text = "ERROR"
            lblLastActionOutcome.BackColor = System.Drawing.Color.Red
        End If

    End Sub

End Class

''' <summary>
''' Calibrates an instrument's outputs over a Modbus link held by a serial-port handler. The caller
''' must pass the port with PassCommObj and set InstrumentNumber and InstrumentType before calling
''' SetGUIByInstrumentType. That call enables the matching controls, fills the register table and
''' reads the current register values into the text boxes. All confirm buttons share one click
''' handler that writes the matching text box value to the register chosen by the button's Tag.
''' Disposing the form sends two coil writes to the instrument, one second apart.
''' </summary>
Public Class frmCalibrazioneUscite

#Region "Members"

    Private m_objCOMPort As clsCOMHandler

    ''' <summary>
    ''' Register addresses indexed by each confirm button's Tag; upper bound 5 gives six slots (0 to
    ''' 5), one per button. Slots never assigned hold 0.
    ''' </summary>
    Private m_btRegistriUscite(5) As Byte

    Private _InstrumentType As tagHWCODE_EpikInstrument
    Public Property InstrumentType() As tagHWCODE_EpikInstrument
        Get
            Return _InstrumentType
        End Get
        Set(ByVal value As tagHWCODE_EpikInstrument)
            _InstrumentType = value
        End Set
    End Property

    Private _InstrumentNumber As Short

    Public Property InstrumentNumber() As Short
        Get
            Return _InstrumentNumber
        End Get
        Set(ByVal Value As Short)
            _InstrumentNumber = Value
        End Set
    End Property

#End Region

#Region "Sub"
    ''' <summary>
    ''' Every read and write in the form goes through this object, so it must be passed before
    ''' SetGUIByInstrumentType runs or any confirm button is clicked.
    ''' </summary>
    Public Sub PassCommObj(ByRef myPort As clsCOMHandler)
        m_objCOMPort = myPort
    End Sub

#End Region

#Region "Events"
    Private Sub frmCalibrazioneUscite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetLanguage()

        ' The six buttons share ConfermaClick, which tells them apart by Name to pick the text box
        ' and by Tag to pick the register.
        AddHandler cmdConfermaCorrente1.Click, AddressOf ConfermaClick
        AddHandler cmdConfermaCorrente2.Click, AddressOf ConfermaClick
        AddHandler cmdConfermaCorrente3.Click, AddressOf ConfermaClick
        AddHandler cmdConfermaCorrente4.Click, AddressOf ConfermaClick
        AddHandler cmdConfermaTensione1.Click, AddressOf ConfermaClick
        AddHandler cmdConfermaTensione2.Click, AddressOf ConfermaClick

    End Sub

    Private Sub frmCalibrazioneUscite_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' Errors are ignored so that disposal finishes even if the port is unset or a write fails,
        ' and the second write is still tried.
        On Error Resume Next
        m_objCOMPort.EseguiScrittura(InstrumentNumber, 2, 0, tagTipoRegistroModbus.COIL, False)
        ' The order is fixed: coil 2 is written as 0, then after a one-second pause coil 1 is
        ' written as 1.
        System.Threading.Thread.Sleep(1000)
        m_objCOMPort.EseguiScrittura(InstrumentNumber, 1, 1, tagTipoRegistroModbus.COIL, False)
    End Sub
#End Region

#Region "Functions"
    Public Sub SetGUIByInstrumentType()

        ' Only HWCODE_EK_FREQ is handled; for any other type no control is enabled and nothing is
        ' read.
        Select Case InstrumentType
            Case tagHWCODE_EpikInstrument.HWCODE_EK_FREQ
                lblLetturaCorrente1.Enabled = True : txtLetturaCorrente1.Enabled = True : lblUMCurr1.Enabled = True : cmdConfermaCorrente1.Enabled = True
                lblLetturaTensione1.Enabled = True : txtLetturaTensione1.Enabled = True : lblUMTens1.Enabled = True : cmdConfermaTensione1.Enabled = True

                ' For this type, Tag 0 maps to register 20 and Tag 1 to register 22, so a button
                ' tagged 1 writes register 22.
                m_btRegistriUscite(0) = 20
                m_btRegistriUscite(1) = 22

                Dim iTemp As Integer = 0
                m_objCOMPort.EseguiRichiesta(iTemp, InstrumentNumber, m_btRegistriUscite(0), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
                txtLetturaCorrente1.Text = CStr(iTemp)
                m_objCOMPort.EseguiRichiesta(iTemp, InstrumentNumber, m_btRegistriUscite(1), tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
                txtLetturaTensione1.Text = CStr(iTemp)

        End Select
    End Sub
    Private Sub SetLanguage()

        ' Resource keys are the current language prefix followed by a four-digit code; the title
        ' ends with the running assembly's version.
        Me.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0093") & _
                                System.Reflection.Assembly.GetExecutingAssembly.GetName().Version.ToString()

        lblCalibrationStep.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0168")
        lblLetturaCorrente1.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0166") & " 1"
        lblLetturaCorrente2.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0166") & " 2"
        lblLetturaCorrente3.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0166") & " 3"
        lblLetturaCorrente4.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0166") & " 4"
        lblLetturaTensione1.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0167") & " 1"
        lblLetturaTensione2.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0167") & " 2"
        cmdConfermaCorrente1.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0165")
        cmdConfermaCorrente2.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0165")
        cmdConfermaCorrente3.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0165")
        cmdConfermaCorrente4.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0165")
        cmdConfermaTensione1.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0165")
        cmdConfermaTensione2.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0165")

    End Sub

    Private Sub ConfermaClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iVal As Integer = 0

        ' Name is resolved at run time through late binding; a sender matching no case leaves iVal
        ' at 0.
        Select Case sender.Name
            Case "cmdConfermaCorrente1" : iVal = EmaCInt(txtLetturaCorrente1.Text)
            Case "cmdConfermaCorrente2" : iVal = EmaCInt(txtLetturaCorrente2.Text)
            Case "cmdConfermaCorrente3" : iVal = EmaCInt(txtLetturaCorrente3.Text)
            Case "cmdConfermaCorrente4" : iVal = EmaCInt(txtLetturaCorrente4.Text)

            Case "cmdConfermaTensione1" : iVal = EmaCInt(txtLetturaTensione1.Text)
            Case "cmdConfermaTensione2" : iVal = EmaCInt(txtLetturaTensione2.Text)

        End Select

        ' Tag is used as an index into m_btRegistriUscite. A return value of 0 shows a
        ' confirmation, and any other value is reported as a timeout.
        If m_objCOMPort.EseguiScrittura(InstrumentNumber, m_btRegistriUscite(sender.Tag), iVal, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER, False) = 0 Then
            MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0098"), MsgBoxStyle.Information, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
        Else
            MsgBox("Timeout", MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
        End If

    End Sub

#End Region
End Class

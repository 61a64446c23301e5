' Partial form class holding the target instrument's connection settings and the setup and
' teardown of its communication channel. The caller fills the Instrument properties before the
' form is shown, because the Load handler reads them to choose between a Modbus TCP master and a
' serial COM handler. Load then resets the controls to defaults and runs the two reads. Change and
' click handlers are attached between those reads, and m_bInterfaceLock is cleared last. On
' dispose, whichever transport exists is closed and released.
Partial Public Class frmConfigStrumento

#Region "Variables"

    ''' <summary>
    ''' Pending clsDelayedWriting entries, kept alongside m_objSyncOutputList.
    ''' </summary>
    Private m_lstOutput As New List(Of clsDelayedWriting)
    ''' <summary>
    ''' A bare Object carries no data, so its only possible role is as an identity, such as a
    ''' SyncLock target for m_lstOutput.
    ''' </summary>
    Private m_objSyncOutputList As New Object
    ''' <summary>
    ''' Address string for the Ethernet instrument. Set it before the form loads.
    ''' </summary>
    Public Property InstrumentIP() As String
        Get
            Return _InstrumentIP
        End Get
        Set(ByVal value As String)
            _InstrumentIP = value
        End Set
    End Property


    ''' <summary>
    ''' Defaults to False, so unless the caller sets it, Load takes the serial branch and builds a
    ''' clsCOMHandler.
    ''' </summary>
    Private _isEthernetInstrument As Boolean = False
    Public Property isEthernetInstrument() As Boolean
        Get
            Return _isEthernetInstrument
        End Get
        Set(ByVal value As Boolean)
            _isEthernetInstrument = value
        End Set
    End Property


    ''' <summary>
    ''' Serial port name passed as the first argument to clsCOMHandler when the form loads. It is
    ''' ignored on the Ethernet path.
    ''' </summary>
    Public Property InstrumentPort() As String
        Get
            Return _InstrumentPort
        End Get
        Set(ByVal value As String)
            _InstrumentPort = value
        End Set
    End Property

    ''' <summary>
    ''' Instrument number as a Short. Nothing in this part of the form reads it.
    ''' </summary>
    Public Property InstrumentNumber() As Short
        Get
            Return _InstrumentNumber
        End Get
        Set(ByVal value As Short)
            _InstrumentNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Baud rate handed to clsCOMHandler at load. Changing it after Load does not reopen the port.
    ''' </summary>
    Public Property InstrumentBaud() As Integer
        Get
            Return _InstrumentBaud
        End Get
        Set(ByVal value As Integer)
            _InstrumentBaud = value
        End Set
    End Property

    ''' <summary>
    ''' Parity handed to clsCOMHandler at load, using the framework's System.IO.Ports.Parity
    ''' enumeration.
    ''' </summary>
    Public Property InstrumentParity() As IO.Ports.Parity
        Get
            Return _InstrumentParity
        End Get
        Set(ByVal value As IO.Ports.Parity)
            _InstrumentParity = value
        End Set
    End Property

    Public Property InstrumentVersion() As Short
        Get
            Return _InstrumentVersion
        End Get
        Set(ByVal value As Short)
            _InstrumentVersion = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by m_oInstrumentType rather than an underscore-prefixed field like the other
    ''' properties.
    ''' </summary>
    Public Property InstrumentType() As tagHWCODE_EpikInstrument
        Get
            Return m_oInstrumentType
        End Get
        Set(ByVal value As tagHWCODE_EpikInstrument)
            m_oInstrumentType = value
        End Set
    End Property

    ''' <summary>
    ''' 256 is 2 raised to the power held in m_iBitfixerLog (8), so the two fields express one
    ''' quantity as a value and as a bit count.
    ''' </summary>
    Private m_iBitfixer As UInt16 = 256
    Private m_iBitfixerLog As Byte = 8
    ''' <summary>
    ''' Upper bound 7, so the array holds eight bytes, indexes 0 through 7.
    ''' </summary>
    Private m_btFloatInputAddress(7) As Byte

    ''' <summary>
    ''' Starts True and stays True for the whole Load handler, including DoReadClick. It becomes
    ''' False only as Load's final step, so code that tests it can tell load-time control updates
    ''' from user edits.
    ''' </summary>
    Private m_bInterfaceLock As Boolean = True
#End Region

    ''' <summary>
    ''' InitializeComponent must run here so every control exists before the Load handler touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Metodi"
    Private Sub frmConfigStrumento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Applied first so the later steps work on controls that already carry their localized
        ' text.
        SetLanguage()

        ' Default selections are set before any change handler is attached, so these SelectedIndex
        ' assignments do not raise GeneralTextChanged or InstrumentTextChanged.
        DefaultGUI()

        ApriModelloSelezionato()

        ' Only one transport is created per form. The other field stays as it was, which is why
        ' Disposed checks both fields for Nothing.
        If isEthernetInstrument Then
            m_objModbusTCPMaster = New ModbusTCPLib.Master
            ' Exceptions raised by the TCP master are routed to OnExceptModbusTCP_SCAN instead of
            ' surfacing at the call site.
            AddHandler m_objModbusTCPMaster.OnException, AddressOf OnExceptModbusTCP_SCAN

        Else
            ' Built from the InstrumentPort, InstrumentBaud and InstrumentParity properties, so
            ' they must be set before Show.
            m_objCOMPort = New clsCOMHandler(InstrumentPort, InstrumentBaud, InstrumentParity, False, 300, Nothing)

        End If

        ' Runs after the transport exists and before any handler is attached, so control values it
        ' writes raise no change events here.
        EseguiLetturaGenerale()

        ' ClickOutput serves all 24 picture boxes (16 digital inputs, 8 relay outputs), so it can
        ' tell them apart only by its sender argument. The overload and init-state boxes get no
        ' click handler.
        AddHandler pctDigitalInputValue1.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue2.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue3.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue4.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue5.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue6.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue7.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue8.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue9.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue10.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue11.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue12.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue13.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue14.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue15.Click, AddressOf ClickOutput
        AddHandler pctDigitalInputValue16.Click, AddressOf ClickOutput
        AddHandler pctReleOutput1.Click, AddressOf ClickOutput
        AddHandler pctReleOutput2.Click, AddressOf ClickOutput
        AddHandler pctReleOutput3.Click, AddressOf ClickOutput
        AddHandler pctReleOutput4.Click, AddressOf ClickOutput
        AddHandler pctReleOutput5.Click, AddressOf ClickOutput
        AddHandler pctReleOutput6.Click, AddressOf ClickOutput
        AddHandler pctReleOutput7.Click, AddressOf ClickOutput
        AddHandler pctReleOutput8.Click, AddressOf ClickOutput


        ' General communication settings share GeneralTextChanged: three text boxes, two check
        ' boxes and three combo boxes.
        AddHandler txtConfigModbusAddress.TextChanged, AddressOf GeneralTextChanged
        AddHandler txtConfigIPAddress.TextChanged, AddressOf GeneralTextChanged
        AddHandler txtCostTempoFiltroIIR.TextChanged, AddressOf GeneralTextChanged
        AddHandler chkAnalogLimit.CheckedChanged, AddressOf GeneralTextChanged
        AddHandler chkCJC.CheckedChanged, AddressOf GeneralTextChanged
        AddHandler cmbConfigBaudRate.SelectedIndexChanged, AddressOf GeneralTextChanged
        AddHandler cmbConfigParita.SelectedIndexChanged, AddressOf GeneralTextChanged
        AddHandler cmbAnalogInputType.SelectedIndexChanged, AddressOf GeneralTextChanged

        ' Per-channel settings share InstrumentTextChanged. That covers 16 counters, 8 low and 8
        ' high limits, 16 front combos, 16 read-reset and 16 start-state checks, and 8 relay
        ' initial-state checks, whether raised by TextChanged, SelectedIndexChanged or
        ' CheckedChanged.
        AddHandler txtCounter1.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter2.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter3.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter4.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter5.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter6.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter7.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter8.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter9.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter10.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter11.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter12.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter13.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter14.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter15.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtCounter16.TextChanged, AddressOf InstrumentTextChanged

        AddHandler txtLowLimit1.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtLowLimit2.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtLowLimit3.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtLowLimit4.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtLowLimit5.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtLowLimit6.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtLowLimit7.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtLowLimit8.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtHighLimit1.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtHighLimit2.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtHighLimit3.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtHighLimit4.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtHighLimit5.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtHighLimit6.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtHighLimit7.TextChanged, AddressOf InstrumentTextChanged
        AddHandler txtHighLimit8.TextChanged, AddressOf InstrumentTextChanged

        AddHandler cmbFronteInput1.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput2.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput3.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput4.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput5.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput6.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput7.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput8.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput9.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput10.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput11.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput12.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput13.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput14.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput15.SelectedIndexChanged, AddressOf InstrumentTextChanged
        AddHandler cmbFronteInput16.SelectedIndexChanged, AddressOf InstrumentTextChanged

        AddHandler chkReadReset1.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset2.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset3.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset4.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset5.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset6.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset7.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset8.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset9.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset10.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset11.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset12.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset13.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset14.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset15.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReadReset16.CheckedChanged, AddressOf InstrumentTextChanged

        AddHandler chkOutputStartState1.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState2.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState3.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState4.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState5.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState6.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState7.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState8.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState9.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState10.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState11.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState12.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState13.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState14.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState15.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkOutputStartState16.CheckedChanged, AddressOf InstrumentTextChanged

        AddHandler chkReleInitialStatus1.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReleInitialStatus2.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReleInitialStatus3.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReleInitialStatus4.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReleInitialStatus5.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReleInitialStatus6.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReleInitialStatus7.CheckedChanged, AddressOf InstrumentTextChanged
        AddHandler chkReleInitialStatus8.CheckedChanged, AddressOf InstrumentTextChanged

        ' Runs after the handlers are attached but while m_bInterfaceLock is still True, so any
        ' control it updates does raise the change handlers during the lock.
        DoReadClick()

        ' Last step of Load. From here on, the interface is treated as unlocked.
        m_bInterfaceLock = False

    End Sub

    Private Sub frmConfigStrumento_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        ' With Resume Next, a failure in Disconnect or ClosePort does not skip the matching
        ' Dispose or the cleanup of the other transport.
        On Error Resume Next

        If Not (m_objModbusTCPMaster Is Nothing) Then
            ' The master is disconnected before it is disposed, so the session is closed while the
            ' object is still usable.
            m_objModbusTCPMaster.Disconnect()
            m_objModbusTCPMaster.Dispose()
        End If

        If Not (m_objCOMPort Is Nothing) Then
            ' The port is closed explicitly before Dispose, mirroring the TCP branch.
            m_objCOMPort.ClosePort()
            m_objCOMPort.Dispose()
        End If

    End Sub

    Private Sub DefaultGUI()
        ' Index 3 requires the baud combo to hold at least four items; otherwise the assignment
        ' throws ArgumentOutOfRangeException during Load.
        cmbConfigBaudRate.SelectedIndex = 3

        ' Parity and analog input type start at their first entries.
        cmbConfigParita.SelectedIndex = 0
        cmbAnalogInputType.SelectedIndex = 0

        ' All 16 front-selection combos reset to their first entry. Because no handler is attached
        ' yet, this does not raise InstrumentTextChanged.
        cmbFronteInput1.SelectedIndex = 0
        cmbFronteInput2.SelectedIndex = 0
        cmbFronteInput3.SelectedIndex = 0
        cmbFronteInput4.SelectedIndex = 0
        cmbFronteInput5.SelectedIndex = 0
        cmbFronteInput6.SelectedIndex = 0
        cmbFronteInput7.SelectedIndex = 0
        cmbFronteInput8.SelectedIndex = 0
        cmbFronteInput9.SelectedIndex = 0
        cmbFronteInput10.SelectedIndex = 0
        cmbFronteInput11.SelectedIndex = 0
        cmbFronteInput12.SelectedIndex = 0
        cmbFronteInput13.SelectedIndex = 0
        cmbFronteInput14.SelectedIndex = 0
        cmbFronteInput15.SelectedIndex = 0
        cmbFronteInput16.SelectedIndex = 0


        ' Called last so every indicator starts neutral after the combo defaults are in place.
        GrayoutPCTs()

    End Sub

    ''' <summary>
    ''' Paints 33 indicator boxes in the form's own background color: the init-state box, 8 relay
    ''' outputs, 8 analog overloads and 16 digital inputs. Any state color is then applied by other
    ''' code over a blank start.
    ''' </summary>
    Private Sub GrayoutPCTs()

        pctInitState.BackColor = Me.BackColor

        pctReleOutput1.BackColor = Me.BackColor
        pctReleOutput2.BackColor = Me.BackColor
        pctReleOutput3.BackColor = Me.BackColor
        pctReleOutput4.BackColor = Me.BackColor
        pctReleOutput5.BackColor = Me.BackColor
        pctReleOutput6.BackColor = Me.BackColor
        pctReleOutput7.BackColor = Me.BackColor
        pctReleOutput8.BackColor = Me.BackColor

        pctAnalogOverload1.BackColor = Me.BackColor
        pctAnalogOverload2.BackColor = Me.BackColor
        pctAnalogOverload3.BackColor = Me.BackColor
        pctAnalogOverload4.BackColor = Me.BackColor
        pctAnalogOverload5.BackColor = Me.BackColor
        pctAnalogOverload6.BackColor = Me.BackColor
        pctAnalogOverload7.BackColor = Me.BackColor
        pctAnalogOverload8.BackColor = Me.BackColor

        pctDigitalInputValue1.BackColor = Me.BackColor
        pctDigitalInputValue2.BackColor = Me.BackColor
        pctDigitalInputValue3.BackColor = Me.BackColor
        pctDigitalInputValue4.BackColor = Me.BackColor
        pctDigitalInputValue5.BackColor = Me.BackColor
        pctDigitalInputValue6.BackColor = Me.BackColor
        pctDigitalInputValue7.BackColor = Me.BackColor
        pctDigitalInputValue8.BackColor = Me.BackColor
        pctDigitalInputValue9.BackColor = Me.BackColor
        pctDigitalInputValue10.BackColor = Me.BackColor
        pctDigitalInputValue11.BackColor = Me.BackColor
        pctDigitalInputValue12.BackColor = Me.BackColor
        pctDigitalInputValue13.BackColor = Me.BackColor
        pctDigitalInputValue14.BackColor = Me.BackColor
        pctDigitalInputValue15.BackColor = Me.BackColor
        pctDigitalInputValue16.BackColor = Me.BackColor

    End Sub

#End Region

End Class

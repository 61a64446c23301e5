' Builds and drives a configuration window for one converter instrument. The caller fills the
' Instrument* properties, then Load fills captions, applies defaults, wires the combo events,
' reshapes the layout for the instrument type, opens the serial port and performs a first read.
' RoutingChange swaps the start-of-scale and full-scale boxes of an output row when its inversion
' combo toggles between even and odd indexes. InputAssign relabels input rows and fills the
' input-selection combos from the inputs listed for the type. The port opened in Load is closed
' again in the Disposed handler.
Imports System.IO.Ports


Partial Public Class frmConfigConvertitore

#Region " Window Management "

    ''' <summary>
    ''' Order matters here: SetLanguage adds the combo items that DefaultGUI then selects, and the
    ''' handlers are attached only afterwards, so the defaults do not run RoutingChange or
    ''' ChosenInputChange. The instrument properties must be set before the form is shown, because
    ''' the layout dispatch and the port constructor read them in this method.
    ''' </summary>
    Private Sub frmConfigConvertitore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Perform a GUI refresh
        SetLanguage()

        'Force Default Values
        DefaultGUI()

        'Assign handles for Calibration (for both Inputs and Outputs)
        AddHandler cmdCalibraIngressi.Click, AddressOf DoCalibration
        AddHandler cmdCalibraUscite.Click, AddressOf DoCalibration

        'Default Handles
        AddHandler cmbOutputInversCurr1.SelectedIndexChanged, AddressOf RoutingChange
        ' These six combos are exactly the names handled by the Select Case in RoutingChange, so
        ' every event raised through these handlers finds its pair of text boxes.
        AddHandler cmbOutputInversCurr2.SelectedIndexChanged, AddressOf RoutingChange
        AddHandler cmbOutputInversCurr3.SelectedIndexChanged, AddressOf RoutingChange
        AddHandler cmbOutputInversCurr4.SelectedIndexChanged, AddressOf RoutingChange
        AddHandler cmbOutputInversTens1.SelectedIndexChanged, AddressOf RoutingChange
        AddHandler cmbOutputInversTens2.SelectedIndexChanged, AddressOf RoutingChange

        'Handles to change fields in the main GUI
        AddHandler cmbIngressoSelezionato1.SelectedIndexChanged, AddressOf ChosenInputChange
        ' Both selection combos share one handler; they only have items once InputAssign has
        ' filled them.
        AddHandler cmbIngressoSelezionato2.SelectedIndexChanged, AddressOf ChosenInputChange

        'Open existing instrument
        ApriConvertitoreSelezionato()

        'Open COM Port
        m_objCOMPort = New clsCOMHandler(InstrumentPort, InstrumentBaud, InstrumentParity, False, 300, Nothing)
        ' The port is built from InstrumentPort, InstrumentBaud and InstrumentParity with fixed
        ' remaining arguments, and it is opened before DoRead so the first read has an open port.
        m_objCOMPort.OpenPort()

        'Initial Read
        DoRead()

    End Sub

    'Here we assign Input Routings: this is a mere dirty swap of labels we want an easier / faster approach.
    'We move the TextFS and TextFIS controls when a Routing is being changed
    Private Sub RoutingChange(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Only two X columns are used, 140 and 201, while Y is taken from the combo itself, so the
        ' text boxes always stay on the same row as the combo that moved them. Sender is late
        ' bound, so Location, Name and SelectedIndex are resolved at run time.
        Dim ControlLoc1 As New Point(140, sender.Location.Y)
        Dim ControlLoc2 As New Point(201, sender.Location.Y)
        Dim Control1 As TextBox = Nothing
        Dim Control2 As TextBox = Nothing

        ' The combo name picks the start-of-scale (IS) and full-scale (FS) text boxes that belong
        ' to the same output row.
        Select Case sender.Name
            Case "cmbOutputInversCurr1"
                Control1 = txtOutputCurrIS1
                Control2 = txtOutputCurrFS1
            Case "cmbOutputInversTens1"
                Control1 = txtOutputTensIS1
                Control2 = txtOutputTensFS1
            Case "cmbOutputInversCurr2"
                Control1 = txtOutputCurrIS2
                Control2 = txtOutputCurrFS2
            Case "cmbOutputInversTens2"
                Control1 = txtOutputTensIS2
                Control2 = txtOutputTensFS2
            Case "cmbOutputInversCurr3"
                Control1 = txtOutputCurrIS3
                Control2 = txtOutputCurrFS3
            Case "cmbOutputInversCurr4"
                Control1 = txtOutputCurrIS4
                Control2 = txtOutputCurrFS4
            ' No other name reaches this handler through the handlers added in Load.
            Case Else
                'Nothing to move...
        End Select

        'Assign Properly
        If (sender.SelectedIndex Mod 2) = 0 Then 'Even indexs are Without Inversion
            ' Example: index 0 leaves IS at X 140 and FS at X 201, while index 1 swaps them to 201
            ' and 140. A combo with no selection has index -1, and since -1 Mod 2 is -1 in VB, it
            ' takes the inverted branch.
            Control1.Location = ControlLoc1
            Control2.Location = ControlLoc2
        Else 'Inverted Outputs
            Control1.Location = ControlLoc2
            Control2.Location = ControlLoc1
        End If

        'Se siamo del tipo SLIM che gestisce SOLO TC, deve modificare in maniera 1:1 il TENS con Current
        If InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKA_SLIM OrElse _
        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKR_SLIM OrElse _
        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1NR_SLIM OrElse _
        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1NR_LP_SLIM OrElse _
        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM OrElse _
        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2A OrElse _
        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2R OrElse _
        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2T OrElse _
        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKD_R OrElse _
        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKD_A OrElse _
        InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKD_T Then
            ' For these types the voltage routing mirrors the current routing. Setting a Tens
            ' index raises this handler again for the Tens combo, which moves its boxes. The
            ' nested copy assigns an unchanged index, so no further event follows. A change made
            ' directly on a Tens combo is overwritten by the matching Curr value.
            cmbOutputInversTens1.SelectedIndex = cmbOutputInversCurr1.SelectedIndex
            cmbOutputInversTens2.SelectedIndex = cmbOutputInversCurr2.SelectedIndex
        End If

    End Sub

#End Region

#Region " Generics "


    ''' <summary>
    ''' This function sets the default aspect of the GUI for this form.
    ''' </summary>
    Private Sub DefaultGUI()
        ' Must run after SetLanguage: selecting index 0 on the inversion combos needs the items
        ' SetLanguage adds, otherwise the assignment throws.
        cmbConfigBaudRate.SelectedIndex = 3
        cmbConfigParita.SelectedIndex = 0

        ' Painting the overload indicators with the form's own background makes them look blank
        ' until something recolours them.
        pctOverload1.BackColor = BackColor
        pctOverload2.BackColor = BackColor
        pctOverload3.BackColor = BackColor
        pctOverload4.BackColor = BackColor
        pctOverload5.BackColor = BackColor
        pctOverload6.BackColor = BackColor

        ' Index 0 is the direct, non-inverted routing, matching the even-index rule in
        ' RoutingChange.
        cmbOutputInversCurr1.SelectedIndex = 0
        cmbOutputInversTens1.SelectedIndex = 0
        cmbOutputInversCurr2.SelectedIndex = 0
        cmbOutputInversTens2.SelectedIndex = 0
        cmbOutputInversCurr3.SelectedIndex = 0
        cmbOutputInversCurr4.SelectedIndex = 0
        cmbWireBreak.SelectedIndex = 0

        ' TabPages is zero based, so this disables the second input-configuration tab.
        tabConfigIngressi.TabPages(1).Enabled = False
    End Sub

    Private Sub frmConfigConvertitore_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' On Error Resume Next lets Dispose still run if ClosePort fails, and keeps any error from
        ' escaping the Disposed event.
        On Error Resume Next
        If m_objCOMPort IsNot Nothing Then
            m_objCOMPort.ClosePort()
            m_objCOMPort.Dispose()
        End If

    End Sub

#End Region

#Region " Converter Specific Tasks "

#Region " Language Management "

    'This function manages Language changes throught all objects.
    Private Sub SetLanguage()
        ' Resource keys are the current language prefix followed by a four-digit code; the window
        ' title also appends the executing assembly's version.
        Me.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0198") & " " & System.Reflection.Assembly.GetExecutingAssembly.GetName().Version.ToString

        'GeneralConfig
        grpGeneralConfig.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0049")
        lblParità.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0050")
        lblIndirizzoModbus.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0051")
        cmdResetStrumento.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0058")
        lblTempoFiltroAntiRimbalzo.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0155")
        lblCostTempoFiltroIIR.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0083")

        'Calibrazione
        lblIngressoSelezionato1.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0174")
        lblIngressoSelezionato2.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0174")

        cmdCalibraIngressi.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0151")
        cmdCalibraUscite.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0153")

        lblInput1.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 1"
        lblInput2.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 2"
        lblInput3.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 3"
        lblInput4.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 4"
        lblInput5.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 5"
        lblInput6.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 6"

        ' Items are appended, not replaced, so each combo ends up with direct at index 0 and
        ' inverted at index 1; RoutingChange's parity test relies on that order. Calling this
        ' method a second time would add duplicate entries.
        cmbOutputInversCurr1.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0141")) 'Diretta - Indice 0
        cmbOutputInversCurr1.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0140")) 'Invertita - Indice 1

        cmbOutputInversTens1.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0141")) 'Diretta - Indice 0
        cmbOutputInversTens1.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0140")) 'Invertita - Indice 1

        cmbOutputInversCurr2.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0141")) 'Diretta - Indice 0
        cmbOutputInversCurr2.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0140")) 'Invertita - Indice 1

        cmbOutputInversTens2.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0141")) 'Diretta - Indice 0
        cmbOutputInversTens2.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0140")) 'Invertita - Indice 1

        cmbOutputInversCurr3.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0141")) 'Diretta - Indice 0
        cmbOutputInversCurr3.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0140")) 'Invertita - Indice 1

        cmbOutputInversCurr4.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0141")) 'Diretta - Indice 0
        cmbOutputInversCurr4.Items.Add(My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0140")) 'Invertita - Indice 1

        lblOutputCurr1.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0144") & " 1"
        lblOutputTens1.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0145") & " 1"

        lblOutputCurr2.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0144") & " 2"
        lblOutputTens2.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0145") & " 2"

        lblOutputCurr3.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0144") & " 3"

        lblOutputCurr4.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0144") & " 4"

        '20-04-2015: NEW DIGITAL OUTPUT MODULE "FREQ" (Frequency to Current Module).-----------------------------------------------------
        lblOutputFreq.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0146")
        '---------------------------------------------------------------------------------------------------------------------------------

        'Ingressi
        lblLetturaFLOAT.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0064") & " (FLOAT)"

        lblInizioScala1.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0149")
        lblInizioScala2.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0149")
        lblInizioScalaMAT.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0149")
        lblFondoScala1.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0150")
        lblFondoScala2.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0150")
        lblFondoScalaMAT.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0150")

        cmdDoContinuousRead.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0067")
        cmdDoRead.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0068")
        cmdDoWrite.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0069")

        grpIngressi.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0151")
        tabCfgIn1.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0152") & " 1"
        tabCfgIn2.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0152") & " 2"

        grpConfigAllarmi.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0148")

        grpUscite.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0153")

        lblOutputInvers.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0157")
        lblOutputValue.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0156")
        lblOutputIS.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0149")
        lblOutputFS.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0150")

        lblSoglia.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0158")
        lblIsteresi.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0159")
        lblTAttacco.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0160")
        lblTRelease.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0161")
        lblTipo.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0162")

        'Configurazioni
        grpCalibrazione.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0169")
        grpCanMatematico.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0225")
        lblFunzMatematica.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0226")

        chkCompensGiuntoFreddo1.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0171")
        chkCompensGiuntoFreddo2.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0171")

        chkMisuraRes2fili1.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0172")
        chkMisuraRes2fili2.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0172")

    End Sub

#End Region

#Region "Open Selected Converter"

#Region " GUI Specific Shuffle"

    Private Sub ApriConvertitoreSelezionato()

        ' Each hardware code picks a layout routine. The two dual families also rewrite their
        ' routing combos: EK2R/T/A through RoutingExtended and EKD R/T/A through RoutingModded.
        ' Any code not listed keeps the default layout.
        Select Case InstrumentType
            Case tagHWCODE_EpikInstrument.HWCODE_EK2U, tagHWCODE_EpikInstrument.HWCODE_EK2U_NDP, tagHWCODE_EpikInstrument.HWCODE_EK1U_LP, _
                    tagHWCODE_EpikInstrument.HWCODE_EK1U_LP_NDP, tagHWCODE_EpikInstrument.HWCODE_EK2U_AC, tagHWCODE_EpikInstrument.HWCODE_EK2U_AC_NDP

                EK2U_Gui()

            Case tagHWCODE_EpikInstrument.HWCODE_EK2R, tagHWCODE_EpikInstrument.HWCODE_EK2T, _
                    tagHWCODE_EpikInstrument.HWCODE_EK2A

                EK2R_T_A_SLIM_GUI()
                RoutingExtended()

            Case tagHWCODE_EpikInstrument.HWCODE_EKD_R, tagHWCODE_EpikInstrument.HWCODE_EKD_T, tagHWCODE_EpikInstrument.HWCODE_EKD_A
                EKD_R_T_A_SLIM_GUI()
                RoutingModded()

            Case tagHWCODE_EpikInstrument.HWCODE_EK_FREQ
                EKFREQ_Gui()

            Case tagHWCODE_EpikInstrument.HWCODE_EKR_SLIM, tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM, tagHWCODE_EpikInstrument.HWCODE_EKA_SLIM, _
                    tagHWCODE_EpikInstrument.HWCODE_EK1NR_LP_SLIM, tagHWCODE_EpikInstrument.HWCODE_EK1NR_SLIM

                EKR_T_A_SLIM_GUI()

            ' Unlisted instrument types fall through with no layout change.
            Case Else

        End Select

    End Sub

#End Region

#End Region

#Region "Input ASSIGNMENT"

    'This methods assigns names and UM to GUI Fields, moving names when necessary.
    Private Sub InputAssign()
        'Elaborate AIs
        Dim AIs As Object = Dict_FetchInputs(InstrumentType)
        ' WorkInput counts only the inputs read as RIC_AI or None, so it gives the row number of
        ' the next raw input label, starting at 1.
        Dim WorkInput As Byte = &H1 'One Based (Byte to read from Converter)

        For Each oInput As clsTipoIngresso In AIs

            If oInput.IngressoDaLeggere = tagHWCODE_IN8.RIC_AI OrElse oInput.IngressoDaLeggere = tagHWCODE_IN8.None Then
                ' The nth counted input takes row n, and the rows below it are renumbered from 1.
                ' Example: the first input names lblInput1, and lblInput2 to lblInput6 become the
                ' generic caption with 1 to 5. The second then names lblInput2 and renumbers
                ' lblInput3 to lblInput6 as 1 to 4. Only four rows are handled; a fifth counted
                ' input changes no label.
                Select Case WorkInput

                    Case &H1
                        lblInput1.Text = oInput.NomeIngresso
                        lblInputUM1.Text = oInput.UMIngresso
                        lblInput2.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 1"
                        lblInput3.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 2"
                        lblInput4.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 3"
                        lblInput5.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 4"
                        lblInput6.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 5"

                    Case &H2
                        lblInput2.Text = oInput.NomeIngresso
                        lblInputUM2.Text = oInput.UMIngresso
                        lblInput3.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 1"
                        lblInput4.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 2"
                        lblInput5.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 3"
                        lblInput6.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 4"

                    Case &H3
                        lblInput3.Text = oInput.NomeIngresso
                        lblInputUM3.Text = oInput.UMIngresso
                        lblInput4.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 1"
                        lblInput5.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 2"
                        lblInput6.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 3"

                    Case &H4
                        lblInput4.Text = oInput.NomeIngresso
                        lblInputUM4.Text = oInput.UMIngresso
                        lblInput5.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 1"
                        lblInput6.Text = My.Resources.Resources.ResourceManager.GetString(g_sLanguage & "0063") & " 2"

                End Select

                ' Incremented only inside the If, so inputs of other kinds do not take a row. An
                ' input marked None both takes a row here and is listed in the selection combos
                ' below.
                WorkInput += 1
            End If

            'Saves a List of valid Inputs
            If oInput.IngressoDaLeggere = tagHWCODE_IN8.RIC_LINEARIZED_VALUE OrElse oInput.IngressoDaLeggere = tagHWCODE_IN8.None Then
                ' Both selection combos receive the same list in the same order, so one index
                ' means the same input in either combo. Items are added without clearing, so
                ' repeated calls accumulate entries.
                cmbIngressoSelezionato1.Items.Add(oInput.NomeIngresso)
                cmbIngressoSelezionato2.Items.Add(oInput.NomeIngresso)
            End If

        Next

        'Free
        AIs = Nothing

        'Error trap
        If cmbIngressoSelezionato1.Items.Count > 0 Then cmbIngressoSelezionato1.SelectedIndex = 0
        ' Selecting index 0 raises SelectedIndexChanged, which runs ChosenInputChange once that
        ' handler is attached. An empty list leaves the combo with no selection.
        If cmbIngressoSelezionato2.Items.Count > 0 Then cmbIngressoSelezionato2.SelectedIndex = 0
    End Sub

#End Region

#Region " Modded Variants "

    'EK FAMILY
    Private Sub RoutingModded()
        'Remove TENS from Outputs
        cmbOutputInversTens1.Enabled = False
        ' The voltage combos stay visible but cannot be changed by the user.
        cmbOutputInversTens2.Enabled = False

        'Clear the Lists
        cmbOutputInversCurr1.Items.Clear()
        ' Clearing the items also clears the current selection, and nothing in this method sets a
        ' new one.
        cmbOutputInversCurr2.Items.Clear()
        cmbOutputInversTens1.Items.Clear()
        cmbOutputInversTens2.Items.Clear()

        'Put the item with default
        cmbOutputInversCurr1.Items.Add("In1")
        ' The two entries keep the rule that even means direct and odd means inverted, so
        ' RoutingChange still reads them correctly.
        cmbOutputInversCurr1.Items.Add("In1 Inv")
        cmbOutputInversCurr2.Items.Add("In1")
        cmbOutputInversCurr2.Items.Add("In1 Inv")

        cmbOutputInversTens1.Items.Add("In1")
        cmbOutputInversTens1.Items.Add("In1 Inv")
        cmbOutputInversTens2.Items.Add("In1")
        cmbOutputInversTens2.Items.Add("In1 Inv")

    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Set by the caller before the form loads; Load uses port, baud and parity to build the serial
    ''' connection.
    ''' </summary>
    Public Property InstrumentPort As String
    Public Property InstrumentNumber As Short
    Public Property InstrumentBaud As Integer
    Public Property InstrumentParity As Parity
    Public Property InstrumentVersion As Short

    ''' <summary>
    ''' Backed by m_oInstrumentType. RoutingChange and ApriConvertitoreSelezionato read the type
    ''' through this property to choose behaviour and layout.
    ''' </summary>
    Public Property InstrumentType As tagHWCODE_EpikInstrument
        Get
            Return m_oInstrumentType
        End Get
        Set(ByVal value As tagHWCODE_EpikInstrument)
            m_oInstrumentType = value
        End Set
    End Property

End Class

Partial Public Class frmConfigStrumento
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigStrumento))
        Me.grpGeneralConfig = New System.Windows.Forms.GroupBox()
        Me.chkCJC = New System.Windows.Forms.CheckBox()
        Me.txtConfigIPAddress = New System.Windows.Forms.TextBox()
        Me.lblIndirizzoIP = New System.Windows.Forms.Label()
        Me.txtCostTempoFiltroIIR = New System.Windows.Forms.MaskedTextBox()
        Me.lblCostTempoFiltroIIR = New System.Windows.Forms.Label()
        Me.cmbAnalogInputType = New System.Windows.Forms.ComboBox()
        Me.lblTipoIngresso = New System.Windows.Forms.Label()
        Me.txtTemperatura = New System.Windows.Forms.TextBox()
        Me.lblTemperatura = New System.Windows.Forms.Label()
        Me.cmdAvviaCalibrazione = New System.Windows.Forms.Button()
        Me.cmdResetStrumento = New System.Windows.Forms.Button()
        Me.pctInitState = New System.Windows.Forms.PictureBox()
        Me.lblStatoInit = New System.Windows.Forms.Label()
        Me.cmdResetErrorCount = New System.Windows.Forms.Button()
        Me.txtComErrorCount = New System.Windows.Forms.TextBox()
        Me.lblErrorCounter = New System.Windows.Forms.Label()
        Me.cmdConfigLeggi = New System.Windows.Forms.Button()
        Me.cmdConfigScrivi = New System.Windows.Forms.Button()
        Me.txtConfigModbusAddress = New System.Windows.Forms.MaskedTextBox()
        Me.chkAnalogLimit = New System.Windows.Forms.CheckBox()
        Me.lblIndirizzoModbus = New System.Windows.Forms.Label()
        Me.cmbConfigParita = New System.Windows.Forms.ComboBox()
        Me.lblParità = New System.Windows.Forms.Label()
        Me.cmbConfigBaudRate = New System.Windows.Forms.ComboBox()
        Me.lblBaudRate = New System.Windows.Forms.Label()
        Me.grpAnalogiche = New System.Windows.Forms.GroupBox()
        Me.txtHighLimit8 = New System.Windows.Forms.MaskedTextBox()
        Me.txtHighLimit7 = New System.Windows.Forms.MaskedTextBox()
        Me.txtHighLimit6 = New System.Windows.Forms.MaskedTextBox()
        Me.txtHighLimit5 = New System.Windows.Forms.MaskedTextBox()
        Me.txtLowLimit8 = New System.Windows.Forms.MaskedTextBox()
        Me.txtLowLimit7 = New System.Windows.Forms.MaskedTextBox()
        Me.txtLowLimit6 = New System.Windows.Forms.MaskedTextBox()
        Me.txtLowLimit5 = New System.Windows.Forms.MaskedTextBox()
        Me.pctAnalogOverload8 = New System.Windows.Forms.PictureBox()
        Me.pctAnalogOverload7 = New System.Windows.Forms.PictureBox()
        Me.pctAnalogOverload6 = New System.Windows.Forms.PictureBox()
        Me.pctAnalogOverload5 = New System.Windows.Forms.PictureBox()
        Me.txtAnalogFloatRead5 = New System.Windows.Forms.TextBox()
        Me.txtAnalogFloatRead8 = New System.Windows.Forms.TextBox()
        Me.txtAnalogFloatRead7 = New System.Windows.Forms.TextBox()
        Me.txtAnalogFloatRead6 = New System.Windows.Forms.TextBox()
        Me.txtAnalogIntRead5 = New System.Windows.Forms.TextBox()
        Me.txtAnalogIntRead8 = New System.Windows.Forms.TextBox()
        Me.txtAnalogIntRead7 = New System.Windows.Forms.TextBox()
        Me.txtAnalogIntRead6 = New System.Windows.Forms.TextBox()
        Me.lblAnalogInput6 = New System.Windows.Forms.Label()
        Me.lblAnalogInput8 = New System.Windows.Forms.Label()
        Me.lblAnalogInput7 = New System.Windows.Forms.Label()
        Me.lblAnalogInput5 = New System.Windows.Forms.Label()
        Me.txtHighLimit4 = New System.Windows.Forms.MaskedTextBox()
        Me.txtHighLimit3 = New System.Windows.Forms.MaskedTextBox()
        Me.txtHighLimit2 = New System.Windows.Forms.MaskedTextBox()
        Me.txtHighLimit1 = New System.Windows.Forms.MaskedTextBox()
        Me.txtLowLimit4 = New System.Windows.Forms.MaskedTextBox()
        Me.txtLowLimit3 = New System.Windows.Forms.MaskedTextBox()
        Me.txtLowLimit2 = New System.Windows.Forms.MaskedTextBox()
        Me.txtLowLimit1 = New System.Windows.Forms.MaskedTextBox()
        Me.lblOverload = New System.Windows.Forms.Label()
        Me.pctAnalogOverload4 = New System.Windows.Forms.PictureBox()
        Me.pctAnalogOverload3 = New System.Windows.Forms.PictureBox()
        Me.pctAnalogOverload2 = New System.Windows.Forms.PictureBox()
        Me.pctAnalogOverload1 = New System.Windows.Forms.PictureBox()
        Me.txtAnalogFloatRead1 = New System.Windows.Forms.TextBox()
        Me.txtAnalogFloatRead4 = New System.Windows.Forms.TextBox()
        Me.txtAnalogFloatRead3 = New System.Windows.Forms.TextBox()
        Me.txtAnalogFloatRead2 = New System.Windows.Forms.TextBox()
        Me.lblLetturaFLOAT = New System.Windows.Forms.Label()
        Me.txtAnalogIntRead1 = New System.Windows.Forms.TextBox()
        Me.txtAnalogIntRead4 = New System.Windows.Forms.TextBox()
        Me.txtAnalogIntRead3 = New System.Windows.Forms.TextBox()
        Me.lblLimiteSuperiore = New System.Windows.Forms.Label()
        Me.txtAnalogIntRead2 = New System.Windows.Forms.TextBox()
        Me.lblLimiteInferiore = New System.Windows.Forms.Label()
        Me.lblAnalogInput2 = New System.Windows.Forms.Label()
        Me.lblAnalogInput4 = New System.Windows.Forms.Label()
        Me.lblAnalogInput3 = New System.Windows.Forms.Label()
        Me.lblAnalogInput1 = New System.Windows.Forms.Label()
        Me.lblLetturaINT = New System.Windows.Forms.Label()
        Me.lblCommStatus = New System.Windows.Forms.Label()
        Me.cmdDoContinuousRead = New System.Windows.Forms.Button()
        Me.cmdDoWrite = New System.Windows.Forms.Button()
        Me.cmdDoRead = New System.Windows.Forms.Button()
        Me.grpDigitali = New System.Windows.Forms.GroupBox()
        Me.txtCounter16 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCounter15 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCounter14 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCounter13 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCounter12 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCounter11 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCounter10 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCounter9 = New System.Windows.Forms.MaskedTextBox()
        Me.chkOutputStartState16 = New System.Windows.Forms.CheckBox()
        Me.chkOutputStartState15 = New System.Windows.Forms.CheckBox()
        Me.chkOutputStartState14 = New System.Windows.Forms.CheckBox()
        Me.chkOutputStartState13 = New System.Windows.Forms.CheckBox()
        Me.chkOutputStartState12 = New System.Windows.Forms.CheckBox()
        Me.chkOutputStartState11 = New System.Windows.Forms.CheckBox()
        Me.chkOutputStartState10 = New System.Windows.Forms.CheckBox()
        Me.chkOutputStartState9 = New System.Windows.Forms.CheckBox()
        Me.txtFreq16 = New System.Windows.Forms.TextBox()
        Me.txtFreq13 = New System.Windows.Forms.TextBox()
        Me.txtFreq15 = New System.Windows.Forms.TextBox()
        Me.txtFreq14 = New System.Windows.Forms.TextBox()
        Me.txtFreq9 = New System.Windows.Forms.TextBox()
        Me.txtFreq12 = New System.Windows.Forms.TextBox()
        Me.txtFreq11 = New System.Windows.Forms.TextBox()
        Me.txtFreq10 = New System.Windows.Forms.TextBox()
        Me.cmbFronteInput16 = New System.Windows.Forms.ComboBox()
        Me.cmbFronteInput15 = New System.Windows.Forms.ComboBox()
        Me.cmbFronteInput14 = New System.Windows.Forms.ComboBox()
        Me.cmbFronteInput13 = New System.Windows.Forms.ComboBox()
        Me.cmbFronteInput12 = New System.Windows.Forms.ComboBox()
        Me.cmbFronteInput11 = New System.Windows.Forms.ComboBox()
        Me.cmbFronteInput10 = New System.Windows.Forms.ComboBox()
        Me.cmbFronteInput9 = New System.Windows.Forms.ComboBox()
        Me.chkReadReset16 = New System.Windows.Forms.CheckBox()
        Me.chkReadReset15 = New System.Windows.Forms.CheckBox()
        Me.chkReadReset14 = New System.Windows.Forms.CheckBox()
        Me.chkReadReset13 = New System.Windows.Forms.CheckBox()
        Me.chkReadReset12 = New System.Windows.Forms.CheckBox()
        Me.chkReadReset11 = New System.Windows.Forms.CheckBox()
        Me.chkReadReset10 = New System.Windows.Forms.CheckBox()
        Me.chkReadReset9 = New System.Windows.Forms.CheckBox()
        Me.pctDigitalInputValue16 = New System.Windows.Forms.PictureBox()
        Me.pctDigitalInputValue15 = New System.Windows.Forms.PictureBox()
        Me.pctDigitalInputValue14 = New System.Windows.Forms.PictureBox()
        Me.pctDigitalInputValue13 = New System.Windows.Forms.PictureBox()
        Me.lblDigitalInput14 = New System.Windows.Forms.Label()
        Me.lblDigitalInput16 = New System.Windows.Forms.Label()
        Me.lblDigitalInput15 = New System.Windows.Forms.Label()
        Me.lblDigitalInput13 = New System.Windows.Forms.Label()
        Me.pctDigitalInputValue12 = New System.Windows.Forms.PictureBox()
        Me.pctDigitalInputValue11 = New System.Windows.Forms.PictureBox()
        Me.pctDigitalInputValue10 = New System.Windows.Forms.PictureBox()
        Me.pctDigitalInputValue9 = New System.Windows.Forms.PictureBox()
        Me.lblDigitalInput10 = New System.Windows.Forms.Label()
        Me.lblDigitalInput12 = New System.Windows.Forms.Label()
        Me.lblDigitalInput11 = New System.Windows.Forms.Label()
        Me.lblDigitalInput9 = New System.Windows.Forms.Label()
        Me.txtCounter8 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCounter7 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCounter6 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCounter5 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCounter4 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCounter3 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCounter2 = New System.Windows.Forms.MaskedTextBox()
        Me.txtCounter1 = New System.Windows.Forms.MaskedTextBox()
        Me.lblHelpText = New System.Windows.Forms.Label()
        Me.lblResetOnRead = New System.Windows.Forms.Label()
        Me.chkOutputStartState8 = New System.Windows.Forms.CheckBox()
        Me.chkOutputStartState7 = New System.Windows.Forms.CheckBox()
        Me.chkOutputStartState6 = New System.Windows.Forms.CheckBox()
        Me.chkOutputStartState5 = New System.Windows.Forms.CheckBox()
        Me.chkOutputStartState4 = New System.Windows.Forms.CheckBox()
        Me.chkOutputStartState3 = New System.Windows.Forms.CheckBox()
        Me.chkOutputStartState2 = New System.Windows.Forms.CheckBox()
        Me.chkOutputStartState1 = New System.Windows.Forms.CheckBox()
        Me.lblOutputStartState = New System.Windows.Forms.Label()
        Me.txtFreq8 = New System.Windows.Forms.TextBox()
        Me.txtFreq5 = New System.Windows.Forms.TextBox()
        Me.txtFreq7 = New System.Windows.Forms.TextBox()
        Me.txtFreq6 = New System.Windows.Forms.TextBox()
        Me.txtFreq1 = New System.Windows.Forms.TextBox()
        Me.txtFreq4 = New System.Windows.Forms.TextBox()
        Me.txtFreq3 = New System.Windows.Forms.TextBox()
        Me.txtFreq2 = New System.Windows.Forms.TextBox()
        Me.lblFrequency = New System.Windows.Forms.Label()
        Me.cmbFronteInput8 = New System.Windows.Forms.ComboBox()
        Me.cmbFronteInput7 = New System.Windows.Forms.ComboBox()
        Me.cmbFronteInput6 = New System.Windows.Forms.ComboBox()
        Me.cmbFronteInput5 = New System.Windows.Forms.ComboBox()
        Me.cmbFronteInput4 = New System.Windows.Forms.ComboBox()
        Me.cmbFronteInput3 = New System.Windows.Forms.ComboBox()
        Me.cmbFronteInput2 = New System.Windows.Forms.ComboBox()
        Me.lblFronteConteggio = New System.Windows.Forms.Label()
        Me.cmbFronteInput1 = New System.Windows.Forms.ComboBox()
        Me.chkReadReset8 = New System.Windows.Forms.CheckBox()
        Me.chkReadReset7 = New System.Windows.Forms.CheckBox()
        Me.chkReadReset6 = New System.Windows.Forms.CheckBox()
        Me.chkReadReset5 = New System.Windows.Forms.CheckBox()
        Me.chkReadReset4 = New System.Windows.Forms.CheckBox()
        Me.chkReadReset3 = New System.Windows.Forms.CheckBox()
        Me.chkReadReset2 = New System.Windows.Forms.CheckBox()
        Me.chkReadReset1 = New System.Windows.Forms.CheckBox()
        Me.lblContatore = New System.Windows.Forms.Label()
        Me.pctDigitalInputValue8 = New System.Windows.Forms.PictureBox()
        Me.pctDigitalInputValue7 = New System.Windows.Forms.PictureBox()
        Me.pctDigitalInputValue6 = New System.Windows.Forms.PictureBox()
        Me.pctDigitalInputValue5 = New System.Windows.Forms.PictureBox()
        Me.lblDigitalInput6 = New System.Windows.Forms.Label()
        Me.lblDigitalInput8 = New System.Windows.Forms.Label()
        Me.lblDigitalInput7 = New System.Windows.Forms.Label()
        Me.lblDigitalInput5 = New System.Windows.Forms.Label()
        Me.pctDigitalInputValue4 = New System.Windows.Forms.PictureBox()
        Me.pctDigitalInputValue3 = New System.Windows.Forms.PictureBox()
        Me.pctDigitalInputValue2 = New System.Windows.Forms.PictureBox()
        Me.pctDigitalInputValue1 = New System.Windows.Forms.PictureBox()
        Me.lblDigitalInput2 = New System.Windows.Forms.Label()
        Me.lblDigitalInput4 = New System.Windows.Forms.Label()
        Me.lblDigitalInput3 = New System.Windows.Forms.Label()
        Me.lblDigitalInput1 = New System.Windows.Forms.Label()
        Me.chkReleInitialStatus2 = New System.Windows.Forms.CheckBox()
        Me.chkReleInitialStatus1 = New System.Windows.Forms.CheckBox()
        Me.lblOutputInitialStatus = New System.Windows.Forms.Label()
        Me.pctReleOutput2 = New System.Windows.Forms.PictureBox()
        Me.pctReleOutput1 = New System.Windows.Forms.PictureBox()
        Me.lblReleOutput2 = New System.Windows.Forms.Label()
        Me.lblReleOutput1 = New System.Windows.Forms.Label()
        Me.tmrLetturaContinua = New System.Windows.Forms.Timer(Me.components)
        Me.grpRelayOutputs = New System.Windows.Forms.GroupBox()
        Me.pctReleOutput7 = New System.Windows.Forms.PictureBox()
        Me.lblReleOutput7 = New System.Windows.Forms.Label()
        Me.lblReleOutput8 = New System.Windows.Forms.Label()
        Me.pctReleOutput8 = New System.Windows.Forms.PictureBox()
        Me.chkReleInitialStatus7 = New System.Windows.Forms.CheckBox()
        Me.chkReleInitialStatus8 = New System.Windows.Forms.CheckBox()
        Me.pctReleOutput5 = New System.Windows.Forms.PictureBox()
        Me.lblReleOutput5 = New System.Windows.Forms.Label()
        Me.lblReleOutput6 = New System.Windows.Forms.Label()
        Me.pctReleOutput6 = New System.Windows.Forms.PictureBox()
        Me.chkReleInitialStatus5 = New System.Windows.Forms.CheckBox()
        Me.chkReleInitialStatus6 = New System.Windows.Forms.CheckBox()
        Me.pctReleOutput3 = New System.Windows.Forms.PictureBox()
        Me.lblReleOutput3 = New System.Windows.Forms.Label()
        Me.lblReleOutput4 = New System.Windows.Forms.Label()
        Me.pctReleOutput4 = New System.Windows.Forms.PictureBox()
        Me.chkReleInitialStatus3 = New System.Windows.Forms.CheckBox()
        Me.chkReleInitialStatus4 = New System.Windows.Forms.CheckBox()
        Me.grpAnalogOutputs = New System.Windows.Forms.GroupBox()
        Me.txtAnalogOutFloatRead1 = New System.Windows.Forms.TextBox()
        Me.txtAnalogOutFloatRead4 = New System.Windows.Forms.TextBox()
        Me.txtAnalogOutFloatRead3 = New System.Windows.Forms.TextBox()
        Me.txtAnalogOutFloatRead2 = New System.Windows.Forms.TextBox()
        Me.lblAnalogOutFLOAT = New System.Windows.Forms.Label()
        Me.txtAnalogOutIntRead1 = New System.Windows.Forms.TextBox()
        Me.txtAnalogOutIntRead4 = New System.Windows.Forms.TextBox()
        Me.txtAnalogOutIntRead3 = New System.Windows.Forms.TextBox()
        Me.txtAnalogOutIntRead2 = New System.Windows.Forms.TextBox()
        Me.lblAnalogOutput2 = New System.Windows.Forms.Label()
        Me.lblAnalogOutput4 = New System.Windows.Forms.Label()
        Me.lblAnalogOutput3 = New System.Windows.Forms.Label()
        Me.lblAnalogOutput1 = New System.Windows.Forms.Label()
        Me.lblAnalogOutINT = New System.Windows.Forms.Label()
        Me.tmrBlinkScriviGeneral = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBlinkScriviStrum = New System.Windows.Forms.Timer(Me.components)
        Me.grpGeneralConfig.SuspendLayout()
        CType(Me.pctInitState, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAnalogiche.SuspendLayout()
        CType(Me.pctAnalogOverload8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctAnalogOverload7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctAnalogOverload6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctAnalogOverload5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctAnalogOverload4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctAnalogOverload3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctAnalogOverload2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctAnalogOverload1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDigitali.SuspendLayout()
        CType(Me.pctDigitalInputValue16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDigitalInputValue1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctReleOutput2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctReleOutput1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRelayOutputs.SuspendLayout()
        CType(Me.pctReleOutput7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctReleOutput8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctReleOutput5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctReleOutput6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctReleOutput3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctReleOutput4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAnalogOutputs.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpGeneralConfig
        '
        Me.grpGeneralConfig.Controls.Add(Me.chkCJC)
        Me.grpGeneralConfig.Controls.Add(Me.txtConfigIPAddress)
        Me.grpGeneralConfig.Controls.Add(Me.lblIndirizzoIP)
        Me.grpGeneralConfig.Controls.Add(Me.txtCostTempoFiltroIIR)
        Me.grpGeneralConfig.Controls.Add(Me.lblCostTempoFiltroIIR)
        Me.grpGeneralConfig.Controls.Add(Me.cmbAnalogInputType)
        Me.grpGeneralConfig.Controls.Add(Me.lblTipoIngresso)
        Me.grpGeneralConfig.Controls.Add(Me.txtTemperatura)
        Me.grpGeneralConfig.Controls.Add(Me.lblTemperatura)
        Me.grpGeneralConfig.Controls.Add(Me.cmdAvviaCalibrazione)
        Me.grpGeneralConfig.Controls.Add(Me.cmdResetStrumento)
        Me.grpGeneralConfig.Controls.Add(Me.pctInitState)
        Me.grpGeneralConfig.Controls.Add(Me.lblStatoInit)
        Me.grpGeneralConfig.Controls.Add(Me.cmdResetErrorCount)
        Me.grpGeneralConfig.Controls.Add(Me.txtComErrorCount)
        Me.grpGeneralConfig.Controls.Add(Me.lblErrorCounter)
        Me.grpGeneralConfig.Controls.Add(Me.cmdConfigLeggi)
        Me.grpGeneralConfig.Controls.Add(Me.cmdConfigScrivi)
        Me.grpGeneralConfig.Controls.Add(Me.txtConfigModbusAddress)
        Me.grpGeneralConfig.Controls.Add(Me.chkAnalogLimit)
        Me.grpGeneralConfig.Controls.Add(Me.lblIndirizzoModbus)
        Me.grpGeneralConfig.Controls.Add(Me.cmbConfigParita)
        Me.grpGeneralConfig.Controls.Add(Me.lblParità)
        Me.grpGeneralConfig.Controls.Add(Me.cmbConfigBaudRate)
        Me.grpGeneralConfig.Controls.Add(Me.lblBaudRate)
        Me.grpGeneralConfig.Location = New System.Drawing.Point(3, 5)
        Me.grpGeneralConfig.Name = "grpGeneralConfig"
        Me.grpGeneralConfig.Size = New System.Drawing.Size(617, 124)
        Me.grpGeneralConfig.TabIndex = 92
        Me.grpGeneralConfig.TabStop = False
        Me.grpGeneralConfig.Text = "Configurazioni Generali"
        '
        'chkCJC
        '
        Me.chkCJC.AutoSize = True
        Me.chkCJC.BackColor = System.Drawing.SystemColors.Control
        Me.chkCJC.Location = New System.Drawing.Point(153, 102)
        Me.chkCJC.Name = "chkCJC"
        Me.chkCJC.Size = New System.Drawing.Size(76, 17)
        Me.chkCJC.TabIndex = 153
        Me.chkCJC.Text = "Abilita CJC"
        Me.chkCJC.UseVisualStyleBackColor = False
        '
        'txtConfigIPAddress
        '
        Me.txtConfigIPAddress.BackColor = System.Drawing.Color.White
        Me.txtConfigIPAddress.Location = New System.Drawing.Point(350, 40)
        Me.txtConfigIPAddress.Name = "txtConfigIPAddress"
        Me.txtConfigIPAddress.ReadOnly = True
        Me.txtConfigIPAddress.Size = New System.Drawing.Size(97, 20)
        Me.txtConfigIPAddress.TabIndex = 152
        Me.txtConfigIPAddress.TabStop = False
        Me.txtConfigIPAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblIndirizzoIP
        '
        Me.lblIndirizzoIP.AutoSize = True
        Me.lblIndirizzoIP.Location = New System.Drawing.Point(307, 43)
        Me.lblIndirizzoIP.Name = "lblIndirizzoIP"
        Me.lblIndirizzoIP.Size = New System.Drawing.Size(17, 13)
        Me.lblIndirizzoIP.TabIndex = 151
        Me.lblIndirizzoIP.Text = "IP"
        '
        'txtCostTempoFiltroIIR
        '
        Me.txtCostTempoFiltroIIR.Location = New System.Drawing.Point(397, 90)
        Me.txtCostTempoFiltroIIR.Mask = "9999"
        Me.txtCostTempoFiltroIIR.Name = "txtCostTempoFiltroIIR"
        Me.txtCostTempoFiltroIIR.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCostTempoFiltroIIR.Size = New System.Drawing.Size(50, 20)
        Me.txtCostTempoFiltroIIR.TabIndex = 148
        Me.txtCostTempoFiltroIIR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCostTempoFiltroIIR.ValidatingType = GetType(Integer)
        '
        'lblCostTempoFiltroIIR
        '
        Me.lblCostTempoFiltroIIR.Location = New System.Drawing.Point(257, 88)
        Me.lblCostTempoFiltroIIR.Name = "lblCostTempoFiltroIIR"
        Me.lblCostTempoFiltroIIR.Size = New System.Drawing.Size(134, 26)
        Me.lblCostTempoFiltroIIR.TabIndex = 149
        Me.lblCostTempoFiltroIIR.Text = "Costante di tempo filtro IIR (50-3000 millisecondi)"
        Me.lblCostTempoFiltroIIR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbAnalogInputType
        '
        Me.cmbAnalogInputType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnalogInputType.FormattingEnabled = True
        Me.cmbAnalogInputType.Items.AddRange(New Object() {"V", "A"})
        Me.cmbAnalogInputType.Location = New System.Drawing.Point(96, 91)
        Me.cmbAnalogInputType.Name = "cmbAnalogInputType"
        Me.cmbAnalogInputType.Size = New System.Drawing.Size(48, 21)
        Me.cmbAnalogInputType.TabIndex = 5
        '
        'lblTipoIngresso
        '
        Me.lblTipoIngresso.AutoSize = True
        Me.lblTipoIngresso.Location = New System.Drawing.Point(8, 94)
        Me.lblTipoIngresso.Name = "lblTipoIngresso"
        Me.lblTipoIngresso.Size = New System.Drawing.Size(71, 13)
        Me.lblTipoIngresso.TabIndex = 147
        Me.lblTipoIngresso.Text = "Tipo Ingresso"
        Me.lblTipoIngresso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTemperatura
        '
        Me.txtTemperatura.BackColor = System.Drawing.Color.White
        Me.txtTemperatura.Location = New System.Drawing.Point(407, 64)
        Me.txtTemperatura.Name = "txtTemperatura"
        Me.txtTemperatura.ReadOnly = True
        Me.txtTemperatura.Size = New System.Drawing.Size(40, 20)
        Me.txtTemperatura.TabIndex = 140
        Me.txtTemperatura.TabStop = False
        Me.txtTemperatura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTemperatura
        '
        Me.lblTemperatura.AutoSize = True
        Me.lblTemperatura.Location = New System.Drawing.Point(334, 65)
        Me.lblTemperatura.Name = "lblTemperatura"
        Me.lblTemperatura.Size = New System.Drawing.Size(67, 13)
        Me.lblTemperatura.TabIndex = 139
        Me.lblTemperatura.Text = "Temperatura"
        '
        'cmdAvviaCalibrazione
        '
        Me.cmdAvviaCalibrazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAvviaCalibrazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAvviaCalibrazione.ForeColor = System.Drawing.Color.Red
        Me.cmdAvviaCalibrazione.Location = New System.Drawing.Point(456, 72)
        Me.cmdAvviaCalibrazione.Name = "cmdAvviaCalibrazione"
        Me.cmdAvviaCalibrazione.Size = New System.Drawing.Size(155, 25)
        Me.cmdAvviaCalibrazione.TabIndex = 10
        Me.cmdAvviaCalibrazione.Text = "Avvia Calibrazione"
        Me.cmdAvviaCalibrazione.UseVisualStyleBackColor = False
        '
        'cmdResetStrumento
        '
        Me.cmdResetStrumento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdResetStrumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdResetStrumento.ForeColor = System.Drawing.Color.Blue
        Me.cmdResetStrumento.Location = New System.Drawing.Point(456, 46)
        Me.cmdResetStrumento.Name = "cmdResetStrumento"
        Me.cmdResetStrumento.Size = New System.Drawing.Size(155, 25)
        Me.cmdResetStrumento.TabIndex = 9
        Me.cmdResetStrumento.Text = "Reset Strumento"
        Me.cmdResetStrumento.UseVisualStyleBackColor = False
        '
        'pctInitState
        '
        Me.pctInitState.BackColor = System.Drawing.Color.Red
        Me.pctInitState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctInitState.Location = New System.Drawing.Point(274, 66)
        Me.pctInitState.Name = "pctInitState"
        Me.pctInitState.Size = New System.Drawing.Size(50, 13)
        Me.pctInitState.TabIndex = 137
        Me.pctInitState.TabStop = False
        '
        'lblStatoInit
        '
        Me.lblStatoInit.AutoSize = True
        Me.lblStatoInit.Location = New System.Drawing.Point(219, 66)
        Me.lblStatoInit.Name = "lblStatoInit"
        Me.lblStatoInit.Size = New System.Drawing.Size(49, 13)
        Me.lblStatoInit.TabIndex = 136
        Me.lblStatoInit.Text = "Stato Init"
        '
        'cmdResetErrorCount
        '
        Me.cmdResetErrorCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdResetErrorCount.Location = New System.Drawing.Point(150, 60)
        Me.cmdResetErrorCount.Name = "cmdResetErrorCount"
        Me.cmdResetErrorCount.Size = New System.Drawing.Size(63, 25)
        Me.cmdResetErrorCount.TabIndex = 4
        Me.cmdResetErrorCount.Text = "Azzera"
        Me.cmdResetErrorCount.UseVisualStyleBackColor = True
        '
        'txtComErrorCount
        '
        Me.txtComErrorCount.BackColor = System.Drawing.Color.White
        Me.txtComErrorCount.Location = New System.Drawing.Point(96, 63)
        Me.txtComErrorCount.Name = "txtComErrorCount"
        Me.txtComErrorCount.ReadOnly = True
        Me.txtComErrorCount.Size = New System.Drawing.Size(48, 20)
        Me.txtComErrorCount.TabIndex = 106
        Me.txtComErrorCount.TabStop = False
        Me.txtComErrorCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblErrorCounter
        '
        Me.lblErrorCounter.Location = New System.Drawing.Point(8, 60)
        Me.lblErrorCounter.Name = "lblErrorCounter"
        Me.lblErrorCounter.Size = New System.Drawing.Size(88, 27)
        Me.lblErrorCounter.TabIndex = 101
        Me.lblErrorCounter.Text = "Contatore Errori Comunicazione"
        '
        'cmdConfigLeggi
        '
        Me.cmdConfigLeggi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfigLeggi.Location = New System.Drawing.Point(456, 13)
        Me.cmdConfigLeggi.Name = "cmdConfigLeggi"
        Me.cmdConfigLeggi.Size = New System.Drawing.Size(76, 27)
        Me.cmdConfigLeggi.TabIndex = 7
        Me.cmdConfigLeggi.Text = "Leggi"
        Me.cmdConfigLeggi.UseVisualStyleBackColor = True
        '
        'cmdConfigScrivi
        '
        Me.cmdConfigScrivi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfigScrivi.Location = New System.Drawing.Point(535, 13)
        Me.cmdConfigScrivi.Name = "cmdConfigScrivi"
        Me.cmdConfigScrivi.Size = New System.Drawing.Size(76, 27)
        Me.cmdConfigScrivi.TabIndex = 8
        Me.cmdConfigScrivi.Text = "Scrivi"
        Me.cmdConfigScrivi.UseVisualStyleBackColor = True
        '
        'txtConfigModbusAddress
        '
        Me.txtConfigModbusAddress.Location = New System.Drawing.Point(397, 17)
        Me.txtConfigModbusAddress.Mask = "99999"
        Me.txtConfigModbusAddress.Name = "txtConfigModbusAddress"
        Me.txtConfigModbusAddress.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtConfigModbusAddress.Size = New System.Drawing.Size(50, 20)
        Me.txtConfigModbusAddress.TabIndex = 2
        Me.txtConfigModbusAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtConfigModbusAddress.ValidatingType = GetType(Integer)
        '
        'chkAnalogLimit
        '
        Me.chkAnalogLimit.AutoSize = True
        Me.chkAnalogLimit.BackColor = System.Drawing.SystemColors.Control
        Me.chkAnalogLimit.Location = New System.Drawing.Point(153, 86)
        Me.chkAnalogLimit.Name = "chkAnalogLimit"
        Me.chkAnalogLimit.Size = New System.Drawing.Size(98, 17)
        Me.chkAnalogLimit.TabIndex = 6
        Me.chkAnalogLimit.Text = "Abilita Limitatori"
        Me.chkAnalogLimit.UseVisualStyleBackColor = False
        '
        'lblIndirizzoModbus
        '
        Me.lblIndirizzoModbus.AutoSize = True
        Me.lblIndirizzoModbus.Location = New System.Drawing.Point(305, 20)
        Me.lblIndirizzoModbus.Name = "lblIndirizzoModbus"
        Me.lblIndirizzoModbus.Size = New System.Drawing.Size(86, 13)
        Me.lblIndirizzoModbus.TabIndex = 97
        Me.lblIndirizzoModbus.Text = "Indirizzo Modbus"
        '
        'cmbConfigParita
        '
        Me.cmbConfigParita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConfigParita.FormattingEnabled = True
        Me.cmbConfigParita.Items.AddRange(New Object() {"None", "Odd", "Even", "Mark", "Space"})
        Me.cmbConfigParita.Location = New System.Drawing.Point(190, 17)
        Me.cmbConfigParita.Name = "cmbConfigParita"
        Me.cmbConfigParita.Size = New System.Drawing.Size(101, 21)
        Me.cmbConfigParita.TabIndex = 1
        '
        'lblParità
        '
        Me.lblParità.AutoSize = True
        Me.lblParità.Location = New System.Drawing.Point(150, 20)
        Me.lblParità.Name = "lblParità"
        Me.lblParità.Size = New System.Drawing.Size(34, 13)
        Me.lblParità.TabIndex = 94
        Me.lblParità.Text = "Parità"
        '
        'cmbConfigBaudRate
        '
        Me.cmbConfigBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConfigBaudRate.FormattingEnabled = True
        Me.cmbConfigBaudRate.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "14400", "19200", "38400", "57600", "115200", "230400"})
        Me.cmbConfigBaudRate.Location = New System.Drawing.Point(74, 17)
        Me.cmbConfigBaudRate.Name = "cmbConfigBaudRate"
        Me.cmbConfigBaudRate.Size = New System.Drawing.Size(70, 21)
        Me.cmbConfigBaudRate.TabIndex = 0
        '
        'lblBaudRate
        '
        Me.lblBaudRate.AutoSize = True
        Me.lblBaudRate.Location = New System.Drawing.Point(8, 20)
        Me.lblBaudRate.Name = "lblBaudRate"
        Me.lblBaudRate.Size = New System.Drawing.Size(58, 13)
        Me.lblBaudRate.TabIndex = 86
        Me.lblBaudRate.Text = "Baud Rate"
        '
        'grpAnalogiche
        '
        Me.grpAnalogiche.Controls.Add(Me.txtHighLimit8)
        Me.grpAnalogiche.Controls.Add(Me.txtHighLimit7)
        Me.grpAnalogiche.Controls.Add(Me.txtHighLimit6)
        Me.grpAnalogiche.Controls.Add(Me.txtHighLimit5)
        Me.grpAnalogiche.Controls.Add(Me.txtLowLimit8)
        Me.grpAnalogiche.Controls.Add(Me.txtLowLimit7)
        Me.grpAnalogiche.Controls.Add(Me.txtLowLimit6)
        Me.grpAnalogiche.Controls.Add(Me.txtLowLimit5)
        Me.grpAnalogiche.Controls.Add(Me.pctAnalogOverload8)
        Me.grpAnalogiche.Controls.Add(Me.pctAnalogOverload7)
        Me.grpAnalogiche.Controls.Add(Me.pctAnalogOverload6)
        Me.grpAnalogiche.Controls.Add(Me.pctAnalogOverload5)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogFloatRead5)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogFloatRead8)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogFloatRead7)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogFloatRead6)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogIntRead5)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogIntRead8)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogIntRead7)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogIntRead6)
        Me.grpAnalogiche.Controls.Add(Me.lblAnalogInput6)
        Me.grpAnalogiche.Controls.Add(Me.lblAnalogInput8)
        Me.grpAnalogiche.Controls.Add(Me.lblAnalogInput7)
        Me.grpAnalogiche.Controls.Add(Me.lblAnalogInput5)
        Me.grpAnalogiche.Controls.Add(Me.txtHighLimit4)
        Me.grpAnalogiche.Controls.Add(Me.txtHighLimit3)
        Me.grpAnalogiche.Controls.Add(Me.txtHighLimit2)
        Me.grpAnalogiche.Controls.Add(Me.txtHighLimit1)
        Me.grpAnalogiche.Controls.Add(Me.txtLowLimit4)
        Me.grpAnalogiche.Controls.Add(Me.txtLowLimit3)
        Me.grpAnalogiche.Controls.Add(Me.txtLowLimit2)
        Me.grpAnalogiche.Controls.Add(Me.txtLowLimit1)
        Me.grpAnalogiche.Controls.Add(Me.lblOverload)
        Me.grpAnalogiche.Controls.Add(Me.pctAnalogOverload4)
        Me.grpAnalogiche.Controls.Add(Me.pctAnalogOverload3)
        Me.grpAnalogiche.Controls.Add(Me.pctAnalogOverload2)
        Me.grpAnalogiche.Controls.Add(Me.pctAnalogOverload1)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogFloatRead1)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogFloatRead4)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogFloatRead3)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogFloatRead2)
        Me.grpAnalogiche.Controls.Add(Me.lblLetturaFLOAT)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogIntRead1)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogIntRead4)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogIntRead3)
        Me.grpAnalogiche.Controls.Add(Me.lblLimiteSuperiore)
        Me.grpAnalogiche.Controls.Add(Me.txtAnalogIntRead2)
        Me.grpAnalogiche.Controls.Add(Me.lblLimiteInferiore)
        Me.grpAnalogiche.Controls.Add(Me.lblAnalogInput2)
        Me.grpAnalogiche.Controls.Add(Me.lblAnalogInput4)
        Me.grpAnalogiche.Controls.Add(Me.lblAnalogInput3)
        Me.grpAnalogiche.Controls.Add(Me.lblAnalogInput1)
        Me.grpAnalogiche.Controls.Add(Me.lblLetturaINT)
        Me.grpAnalogiche.Enabled = False
        Me.grpAnalogiche.Location = New System.Drawing.Point(419, 135)
        Me.grpAnalogiche.Name = "grpAnalogiche"
        Me.grpAnalogiche.Size = New System.Drawing.Size(388, 250)
        Me.grpAnalogiche.TabIndex = 89
        Me.grpAnalogiche.TabStop = False
        Me.grpAnalogiche.Text = "Ingressi Analogici"
        '
        'txtHighLimit8
        '
        Me.txtHighLimit8.Location = New System.Drawing.Point(319, 220)
        Me.txtHighLimit8.Mask = "#99999"
        Me.txtHighLimit8.Name = "txtHighLimit8"
        Me.txtHighLimit8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtHighLimit8.Size = New System.Drawing.Size(49, 20)
        Me.txtHighLimit8.TabIndex = 155
        Me.txtHighLimit8.Tag = "AnaIN8"
        Me.txtHighLimit8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtHighLimit8.ValidatingType = GetType(Integer)
        '
        'txtHighLimit7
        '
        Me.txtHighLimit7.Location = New System.Drawing.Point(319, 196)
        Me.txtHighLimit7.Mask = "#99999"
        Me.txtHighLimit7.Name = "txtHighLimit7"
        Me.txtHighLimit7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtHighLimit7.Size = New System.Drawing.Size(49, 20)
        Me.txtHighLimit7.TabIndex = 153
        Me.txtHighLimit7.Tag = "AnaIN7"
        Me.txtHighLimit7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtHighLimit7.ValidatingType = GetType(Integer)
        '
        'txtHighLimit6
        '
        Me.txtHighLimit6.Location = New System.Drawing.Point(319, 172)
        Me.txtHighLimit6.Mask = "#99999"
        Me.txtHighLimit6.Name = "txtHighLimit6"
        Me.txtHighLimit6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtHighLimit6.Size = New System.Drawing.Size(49, 20)
        Me.txtHighLimit6.TabIndex = 151
        Me.txtHighLimit6.Tag = "AnaIN6"
        Me.txtHighLimit6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtHighLimit6.ValidatingType = GetType(Integer)
        '
        'txtHighLimit5
        '
        Me.txtHighLimit5.Location = New System.Drawing.Point(319, 148)
        Me.txtHighLimit5.Mask = "#99999"
        Me.txtHighLimit5.Name = "txtHighLimit5"
        Me.txtHighLimit5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtHighLimit5.Size = New System.Drawing.Size(49, 20)
        Me.txtHighLimit5.TabIndex = 149
        Me.txtHighLimit5.Tag = "AnaIN5"
        Me.txtHighLimit5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtHighLimit5.ValidatingType = GetType(Integer)
        '
        'txtLowLimit8
        '
        Me.txtLowLimit8.Location = New System.Drawing.Point(264, 220)
        Me.txtLowLimit8.Mask = "#99999"
        Me.txtLowLimit8.Name = "txtLowLimit8"
        Me.txtLowLimit8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLowLimit8.Size = New System.Drawing.Size(49, 20)
        Me.txtLowLimit8.TabIndex = 154
        Me.txtLowLimit8.Tag = "AnaIN8"
        Me.txtLowLimit8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLowLimit8.ValidatingType = GetType(Integer)
        '
        'txtLowLimit7
        '
        Me.txtLowLimit7.Location = New System.Drawing.Point(264, 196)
        Me.txtLowLimit7.Mask = "#99999"
        Me.txtLowLimit7.Name = "txtLowLimit7"
        Me.txtLowLimit7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLowLimit7.Size = New System.Drawing.Size(49, 20)
        Me.txtLowLimit7.TabIndex = 152
        Me.txtLowLimit7.Tag = "AnaIN7"
        Me.txtLowLimit7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLowLimit7.ValidatingType = GetType(Integer)
        '
        'txtLowLimit6
        '
        Me.txtLowLimit6.Location = New System.Drawing.Point(264, 172)
        Me.txtLowLimit6.Mask = "#99999"
        Me.txtLowLimit6.Name = "txtLowLimit6"
        Me.txtLowLimit6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLowLimit6.Size = New System.Drawing.Size(49, 20)
        Me.txtLowLimit6.TabIndex = 150
        Me.txtLowLimit6.Tag = "AnaIN6"
        Me.txtLowLimit6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLowLimit6.ValidatingType = GetType(Integer)
        '
        'txtLowLimit5
        '
        Me.txtLowLimit5.Location = New System.Drawing.Point(264, 148)
        Me.txtLowLimit5.Mask = "#99999"
        Me.txtLowLimit5.Name = "txtLowLimit5"
        Me.txtLowLimit5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLowLimit5.Size = New System.Drawing.Size(49, 20)
        Me.txtLowLimit5.TabIndex = 148
        Me.txtLowLimit5.Tag = "AnaIN5"
        Me.txtLowLimit5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pctAnalogOverload8
        '
        Me.pctAnalogOverload8.BackColor = System.Drawing.Color.LightGray
        Me.pctAnalogOverload8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctAnalogOverload8.Enabled = False
        Me.pctAnalogOverload8.Location = New System.Drawing.Point(206, 220)
        Me.pctAnalogOverload8.Name = "pctAnalogOverload8"
        Me.pctAnalogOverload8.Size = New System.Drawing.Size(47, 20)
        Me.pctAnalogOverload8.TabIndex = 168
        Me.pctAnalogOverload8.TabStop = False
        Me.pctAnalogOverload8.Tag = "AnaIN8"
        '
        'pctAnalogOverload7
        '
        Me.pctAnalogOverload7.BackColor = System.Drawing.Color.LightGray
        Me.pctAnalogOverload7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctAnalogOverload7.Enabled = False
        Me.pctAnalogOverload7.Location = New System.Drawing.Point(206, 196)
        Me.pctAnalogOverload7.Name = "pctAnalogOverload7"
        Me.pctAnalogOverload7.Size = New System.Drawing.Size(47, 20)
        Me.pctAnalogOverload7.TabIndex = 167
        Me.pctAnalogOverload7.TabStop = False
        Me.pctAnalogOverload7.Tag = "AnaIN7"
        '
        'pctAnalogOverload6
        '
        Me.pctAnalogOverload6.BackColor = System.Drawing.Color.LightGray
        Me.pctAnalogOverload6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctAnalogOverload6.Enabled = False
        Me.pctAnalogOverload6.Location = New System.Drawing.Point(206, 172)
        Me.pctAnalogOverload6.Name = "pctAnalogOverload6"
        Me.pctAnalogOverload6.Size = New System.Drawing.Size(47, 20)
        Me.pctAnalogOverload6.TabIndex = 166
        Me.pctAnalogOverload6.TabStop = False
        Me.pctAnalogOverload6.Tag = "AnaIN6"
        '
        'pctAnalogOverload5
        '
        Me.pctAnalogOverload5.BackColor = System.Drawing.Color.LightGray
        Me.pctAnalogOverload5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctAnalogOverload5.Enabled = False
        Me.pctAnalogOverload5.Location = New System.Drawing.Point(206, 148)
        Me.pctAnalogOverload5.Name = "pctAnalogOverload5"
        Me.pctAnalogOverload5.Size = New System.Drawing.Size(47, 20)
        Me.pctAnalogOverload5.TabIndex = 165
        Me.pctAnalogOverload5.TabStop = False
        Me.pctAnalogOverload5.Tag = "AnaIN5"
        '
        'txtAnalogFloatRead5
        '
        Me.txtAnalogFloatRead5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead5.Location = New System.Drawing.Point(141, 148)
        Me.txtAnalogFloatRead5.Name = "txtAnalogFloatRead5"
        Me.txtAnalogFloatRead5.ReadOnly = True
        Me.txtAnalogFloatRead5.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogFloatRead5.TabIndex = 164
        Me.txtAnalogFloatRead5.TabStop = False
        Me.txtAnalogFloatRead5.Tag = "AnaIN5"
        Me.txtAnalogFloatRead5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnalogFloatRead8
        '
        Me.txtAnalogFloatRead8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead8.Location = New System.Drawing.Point(141, 220)
        Me.txtAnalogFloatRead8.Name = "txtAnalogFloatRead8"
        Me.txtAnalogFloatRead8.ReadOnly = True
        Me.txtAnalogFloatRead8.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogFloatRead8.TabIndex = 163
        Me.txtAnalogFloatRead8.TabStop = False
        Me.txtAnalogFloatRead8.Tag = "AnaIN8"
        Me.txtAnalogFloatRead8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnalogFloatRead7
        '
        Me.txtAnalogFloatRead7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead7.Location = New System.Drawing.Point(141, 196)
        Me.txtAnalogFloatRead7.Name = "txtAnalogFloatRead7"
        Me.txtAnalogFloatRead7.ReadOnly = True
        Me.txtAnalogFloatRead7.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogFloatRead7.TabIndex = 162
        Me.txtAnalogFloatRead7.TabStop = False
        Me.txtAnalogFloatRead7.Tag = "AnaIN7"
        Me.txtAnalogFloatRead7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnalogFloatRead6
        '
        Me.txtAnalogFloatRead6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead6.Location = New System.Drawing.Point(141, 172)
        Me.txtAnalogFloatRead6.Name = "txtAnalogFloatRead6"
        Me.txtAnalogFloatRead6.ReadOnly = True
        Me.txtAnalogFloatRead6.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogFloatRead6.TabIndex = 161
        Me.txtAnalogFloatRead6.TabStop = False
        Me.txtAnalogFloatRead6.Tag = "AnaIN6"
        Me.txtAnalogFloatRead6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnalogIntRead5
        '
        Me.txtAnalogIntRead5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogIntRead5.Location = New System.Drawing.Point(75, 148)
        Me.txtAnalogIntRead5.Name = "txtAnalogIntRead5"
        Me.txtAnalogIntRead5.ReadOnly = True
        Me.txtAnalogIntRead5.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogIntRead5.TabIndex = 160
        Me.txtAnalogIntRead5.TabStop = False
        Me.txtAnalogIntRead5.Tag = "AnaIN5"
        Me.txtAnalogIntRead5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnalogIntRead8
        '
        Me.txtAnalogIntRead8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogIntRead8.Location = New System.Drawing.Point(75, 220)
        Me.txtAnalogIntRead8.Name = "txtAnalogIntRead8"
        Me.txtAnalogIntRead8.ReadOnly = True
        Me.txtAnalogIntRead8.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogIntRead8.TabIndex = 147
        Me.txtAnalogIntRead8.TabStop = False
        Me.txtAnalogIntRead8.Tag = "AnaIN8"
        Me.txtAnalogIntRead8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnalogIntRead7
        '
        Me.txtAnalogIntRead7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogIntRead7.Location = New System.Drawing.Point(75, 196)
        Me.txtAnalogIntRead7.Name = "txtAnalogIntRead7"
        Me.txtAnalogIntRead7.ReadOnly = True
        Me.txtAnalogIntRead7.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogIntRead7.TabIndex = 146
        Me.txtAnalogIntRead7.TabStop = False
        Me.txtAnalogIntRead7.Tag = "AnaIN7"
        Me.txtAnalogIntRead7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnalogIntRead6
        '
        Me.txtAnalogIntRead6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogIntRead6.Location = New System.Drawing.Point(75, 172)
        Me.txtAnalogIntRead6.Name = "txtAnalogIntRead6"
        Me.txtAnalogIntRead6.ReadOnly = True
        Me.txtAnalogIntRead6.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogIntRead6.TabIndex = 145
        Me.txtAnalogIntRead6.TabStop = False
        Me.txtAnalogIntRead6.Tag = "AnaIN6"
        Me.txtAnalogIntRead6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblAnalogInput6
        '
        Me.lblAnalogInput6.AutoSize = True
        Me.lblAnalogInput6.Location = New System.Drawing.Point(6, 175)
        Me.lblAnalogInput6.Name = "lblAnalogInput6"
        Me.lblAnalogInput6.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalogInput6.TabIndex = 159
        Me.lblAnalogInput6.Tag = "AnaIN6"
        Me.lblAnalogInput6.Text = "Analogico 6"
        '
        'lblAnalogInput8
        '
        Me.lblAnalogInput8.AutoSize = True
        Me.lblAnalogInput8.Location = New System.Drawing.Point(6, 223)
        Me.lblAnalogInput8.Name = "lblAnalogInput8"
        Me.lblAnalogInput8.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalogInput8.TabIndex = 158
        Me.lblAnalogInput8.Tag = "AnaIN8"
        Me.lblAnalogInput8.Text = "Analogico 8"
        '
        'lblAnalogInput7
        '
        Me.lblAnalogInput7.AutoSize = True
        Me.lblAnalogInput7.Location = New System.Drawing.Point(6, 199)
        Me.lblAnalogInput7.Name = "lblAnalogInput7"
        Me.lblAnalogInput7.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalogInput7.TabIndex = 157
        Me.lblAnalogInput7.Tag = "AnaIN7"
        Me.lblAnalogInput7.Text = "Analogico 7"
        '
        'lblAnalogInput5
        '
        Me.lblAnalogInput5.AutoSize = True
        Me.lblAnalogInput5.Location = New System.Drawing.Point(6, 151)
        Me.lblAnalogInput5.Name = "lblAnalogInput5"
        Me.lblAnalogInput5.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalogInput5.TabIndex = 156
        Me.lblAnalogInput5.Tag = "AnaIN5"
        Me.lblAnalogInput5.Text = "Analogico 5"
        '
        'txtHighLimit4
        '
        Me.txtHighLimit4.Location = New System.Drawing.Point(319, 124)
        Me.txtHighLimit4.Mask = "#99999"
        Me.txtHighLimit4.Name = "txtHighLimit4"
        Me.txtHighLimit4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtHighLimit4.Size = New System.Drawing.Size(49, 20)
        Me.txtHighLimit4.TabIndex = 18
        Me.txtHighLimit4.Tag = "AnaIN4"
        Me.txtHighLimit4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtHighLimit4.ValidatingType = GetType(Integer)
        '
        'txtHighLimit3
        '
        Me.txtHighLimit3.Location = New System.Drawing.Point(319, 100)
        Me.txtHighLimit3.Mask = "#99999"
        Me.txtHighLimit3.Name = "txtHighLimit3"
        Me.txtHighLimit3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtHighLimit3.Size = New System.Drawing.Size(49, 20)
        Me.txtHighLimit3.TabIndex = 16
        Me.txtHighLimit3.Tag = "AnaIN3"
        Me.txtHighLimit3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtHighLimit3.ValidatingType = GetType(Integer)
        '
        'txtHighLimit2
        '
        Me.txtHighLimit2.Location = New System.Drawing.Point(319, 76)
        Me.txtHighLimit2.Mask = "#99999"
        Me.txtHighLimit2.Name = "txtHighLimit2"
        Me.txtHighLimit2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtHighLimit2.Size = New System.Drawing.Size(49, 20)
        Me.txtHighLimit2.TabIndex = 14
        Me.txtHighLimit2.Tag = "AnaIN2"
        Me.txtHighLimit2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtHighLimit2.ValidatingType = GetType(Integer)
        '
        'txtHighLimit1
        '
        Me.txtHighLimit1.Location = New System.Drawing.Point(319, 52)
        Me.txtHighLimit1.Mask = "#99999"
        Me.txtHighLimit1.Name = "txtHighLimit1"
        Me.txtHighLimit1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtHighLimit1.Size = New System.Drawing.Size(49, 20)
        Me.txtHighLimit1.TabIndex = 12
        Me.txtHighLimit1.Tag = "AnaIN1"
        Me.txtHighLimit1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtHighLimit1.ValidatingType = GetType(Integer)
        '
        'txtLowLimit4
        '
        Me.txtLowLimit4.Location = New System.Drawing.Point(264, 124)
        Me.txtLowLimit4.Mask = "#99999"
        Me.txtLowLimit4.Name = "txtLowLimit4"
        Me.txtLowLimit4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLowLimit4.Size = New System.Drawing.Size(49, 20)
        Me.txtLowLimit4.TabIndex = 17
        Me.txtLowLimit4.Tag = "AnaIN4"
        Me.txtLowLimit4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLowLimit4.ValidatingType = GetType(Integer)
        '
        'txtLowLimit3
        '
        Me.txtLowLimit3.Location = New System.Drawing.Point(264, 100)
        Me.txtLowLimit3.Mask = "#99999"
        Me.txtLowLimit3.Name = "txtLowLimit3"
        Me.txtLowLimit3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLowLimit3.Size = New System.Drawing.Size(49, 20)
        Me.txtLowLimit3.TabIndex = 15
        Me.txtLowLimit3.Tag = "AnaIN3"
        Me.txtLowLimit3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLowLimit3.ValidatingType = GetType(Integer)
        '
        'txtLowLimit2
        '
        Me.txtLowLimit2.Location = New System.Drawing.Point(264, 76)
        Me.txtLowLimit2.Mask = "#99999"
        Me.txtLowLimit2.Name = "txtLowLimit2"
        Me.txtLowLimit2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLowLimit2.Size = New System.Drawing.Size(49, 20)
        Me.txtLowLimit2.TabIndex = 13
        Me.txtLowLimit2.Tag = "AnaIN2"
        Me.txtLowLimit2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLowLimit2.ValidatingType = GetType(Integer)
        '
        'txtLowLimit1
        '
        Me.txtLowLimit1.Location = New System.Drawing.Point(264, 52)
        Me.txtLowLimit1.Mask = "#99999"
        Me.txtLowLimit1.Name = "txtLowLimit1"
        Me.txtLowLimit1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLowLimit1.Size = New System.Drawing.Size(49, 20)
        Me.txtLowLimit1.TabIndex = 11
        Me.txtLowLimit1.Tag = "AnaIN1"
        Me.txtLowLimit1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblOverload
        '
        Me.lblOverload.AutoSize = True
        Me.lblOverload.Location = New System.Drawing.Point(203, 26)
        Me.lblOverload.Name = "lblOverload"
        Me.lblOverload.Size = New System.Drawing.Size(50, 13)
        Me.lblOverload.TabIndex = 143
        Me.lblOverload.Text = "Overload"
        '
        'pctAnalogOverload4
        '
        Me.pctAnalogOverload4.BackColor = System.Drawing.Color.LightGray
        Me.pctAnalogOverload4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctAnalogOverload4.Enabled = False
        Me.pctAnalogOverload4.Location = New System.Drawing.Point(206, 124)
        Me.pctAnalogOverload4.Name = "pctAnalogOverload4"
        Me.pctAnalogOverload4.Size = New System.Drawing.Size(47, 20)
        Me.pctAnalogOverload4.TabIndex = 142
        Me.pctAnalogOverload4.TabStop = False
        Me.pctAnalogOverload4.Tag = "AnaIN4"
        '
        'pctAnalogOverload3
        '
        Me.pctAnalogOverload3.BackColor = System.Drawing.Color.LightGray
        Me.pctAnalogOverload3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctAnalogOverload3.Enabled = False
        Me.pctAnalogOverload3.Location = New System.Drawing.Point(206, 100)
        Me.pctAnalogOverload3.Name = "pctAnalogOverload3"
        Me.pctAnalogOverload3.Size = New System.Drawing.Size(47, 20)
        Me.pctAnalogOverload3.TabIndex = 141
        Me.pctAnalogOverload3.TabStop = False
        Me.pctAnalogOverload3.Tag = "AnaIN3"
        '
        'pctAnalogOverload2
        '
        Me.pctAnalogOverload2.BackColor = System.Drawing.Color.LightGray
        Me.pctAnalogOverload2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctAnalogOverload2.Enabled = False
        Me.pctAnalogOverload2.Location = New System.Drawing.Point(206, 76)
        Me.pctAnalogOverload2.Name = "pctAnalogOverload2"
        Me.pctAnalogOverload2.Size = New System.Drawing.Size(47, 20)
        Me.pctAnalogOverload2.TabIndex = 140
        Me.pctAnalogOverload2.TabStop = False
        Me.pctAnalogOverload2.Tag = "AnaIN2"
        '
        'pctAnalogOverload1
        '
        Me.pctAnalogOverload1.BackColor = System.Drawing.Color.LightGray
        Me.pctAnalogOverload1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctAnalogOverload1.Enabled = False
        Me.pctAnalogOverload1.Location = New System.Drawing.Point(206, 52)
        Me.pctAnalogOverload1.Name = "pctAnalogOverload1"
        Me.pctAnalogOverload1.Size = New System.Drawing.Size(47, 20)
        Me.pctAnalogOverload1.TabIndex = 139
        Me.pctAnalogOverload1.TabStop = False
        Me.pctAnalogOverload1.Tag = "AnaIN1"
        '
        'txtAnalogFloatRead1
        '
        Me.txtAnalogFloatRead1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead1.Location = New System.Drawing.Point(141, 52)
        Me.txtAnalogFloatRead1.Name = "txtAnalogFloatRead1"
        Me.txtAnalogFloatRead1.ReadOnly = True
        Me.txtAnalogFloatRead1.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogFloatRead1.TabIndex = 134
        Me.txtAnalogFloatRead1.TabStop = False
        Me.txtAnalogFloatRead1.Tag = "AnaIN1"
        Me.txtAnalogFloatRead1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnalogFloatRead4
        '
        Me.txtAnalogFloatRead4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead4.Location = New System.Drawing.Point(141, 124)
        Me.txtAnalogFloatRead4.Name = "txtAnalogFloatRead4"
        Me.txtAnalogFloatRead4.ReadOnly = True
        Me.txtAnalogFloatRead4.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogFloatRead4.TabIndex = 132
        Me.txtAnalogFloatRead4.TabStop = False
        Me.txtAnalogFloatRead4.Tag = "AnaIN4"
        Me.txtAnalogFloatRead4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnalogFloatRead3
        '
        Me.txtAnalogFloatRead3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead3.Location = New System.Drawing.Point(141, 100)
        Me.txtAnalogFloatRead3.Name = "txtAnalogFloatRead3"
        Me.txtAnalogFloatRead3.ReadOnly = True
        Me.txtAnalogFloatRead3.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogFloatRead3.TabIndex = 131
        Me.txtAnalogFloatRead3.TabStop = False
        Me.txtAnalogFloatRead3.Tag = "AnaIN3"
        Me.txtAnalogFloatRead3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnalogFloatRead2
        '
        Me.txtAnalogFloatRead2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead2.Location = New System.Drawing.Point(141, 76)
        Me.txtAnalogFloatRead2.Name = "txtAnalogFloatRead2"
        Me.txtAnalogFloatRead2.ReadOnly = True
        Me.txtAnalogFloatRead2.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogFloatRead2.TabIndex = 130
        Me.txtAnalogFloatRead2.TabStop = False
        Me.txtAnalogFloatRead2.Tag = "AnaIN2"
        Me.txtAnalogFloatRead2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLetturaFLOAT
        '
        Me.lblLetturaFLOAT.Location = New System.Drawing.Point(141, 16)
        Me.lblLetturaFLOAT.Name = "lblLetturaFLOAT"
        Me.lblLetturaFLOAT.Size = New System.Drawing.Size(56, 33)
        Me.lblLetturaFLOAT.TabIndex = 133
        Me.lblLetturaFLOAT.Text = "Lettura (FLOAT)"
        Me.lblLetturaFLOAT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAnalogIntRead1
        '
        Me.txtAnalogIntRead1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogIntRead1.Location = New System.Drawing.Point(75, 52)
        Me.txtAnalogIntRead1.Name = "txtAnalogIntRead1"
        Me.txtAnalogIntRead1.ReadOnly = True
        Me.txtAnalogIntRead1.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogIntRead1.TabIndex = 105
        Me.txtAnalogIntRead1.TabStop = False
        Me.txtAnalogIntRead1.Tag = "AnaIN1"
        Me.txtAnalogIntRead1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnalogIntRead4
        '
        Me.txtAnalogIntRead4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogIntRead4.Location = New System.Drawing.Point(75, 124)
        Me.txtAnalogIntRead4.Name = "txtAnalogIntRead4"
        Me.txtAnalogIntRead4.ReadOnly = True
        Me.txtAnalogIntRead4.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogIntRead4.TabIndex = 3
        Me.txtAnalogIntRead4.TabStop = False
        Me.txtAnalogIntRead4.Tag = "AnaIN4"
        Me.txtAnalogIntRead4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnalogIntRead3
        '
        Me.txtAnalogIntRead3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogIntRead3.Location = New System.Drawing.Point(75, 100)
        Me.txtAnalogIntRead3.Name = "txtAnalogIntRead3"
        Me.txtAnalogIntRead3.ReadOnly = True
        Me.txtAnalogIntRead3.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogIntRead3.TabIndex = 2
        Me.txtAnalogIntRead3.TabStop = False
        Me.txtAnalogIntRead3.Tag = "AnaIN3"
        Me.txtAnalogIntRead3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLimiteSuperiore
        '
        Me.lblLimiteSuperiore.Location = New System.Drawing.Point(316, 9)
        Me.lblLimiteSuperiore.Name = "lblLimiteSuperiore"
        Me.lblLimiteSuperiore.Size = New System.Drawing.Size(60, 39)
        Me.lblLimiteSuperiore.TabIndex = 84
        Me.lblLimiteSuperiore.Text = "Limite Superiore (INT)"
        Me.lblLimiteSuperiore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAnalogIntRead2
        '
        Me.txtAnalogIntRead2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogIntRead2.Location = New System.Drawing.Point(75, 76)
        Me.txtAnalogIntRead2.Name = "txtAnalogIntRead2"
        Me.txtAnalogIntRead2.ReadOnly = True
        Me.txtAnalogIntRead2.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogIntRead2.TabIndex = 1
        Me.txtAnalogIntRead2.TabStop = False
        Me.txtAnalogIntRead2.Tag = "AnaIN2"
        Me.txtAnalogIntRead2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLimiteInferiore
        '
        Me.lblLimiteInferiore.Location = New System.Drawing.Point(264, 9)
        Me.lblLimiteInferiore.Name = "lblLimiteInferiore"
        Me.lblLimiteInferiore.Size = New System.Drawing.Size(49, 40)
        Me.lblLimiteInferiore.TabIndex = 82
        Me.lblLimiteInferiore.Text = "Limite Inferiore (INT)"
        Me.lblLimiteInferiore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAnalogInput2
        '
        Me.lblAnalogInput2.AutoSize = True
        Me.lblAnalogInput2.Location = New System.Drawing.Point(6, 79)
        Me.lblAnalogInput2.Name = "lblAnalogInput2"
        Me.lblAnalogInput2.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalogInput2.TabIndex = 70
        Me.lblAnalogInput2.Tag = "AnaIN2"
        Me.lblAnalogInput2.Text = "Analogico 2"
        '
        'lblAnalogInput4
        '
        Me.lblAnalogInput4.AutoSize = True
        Me.lblAnalogInput4.Location = New System.Drawing.Point(6, 127)
        Me.lblAnalogInput4.Name = "lblAnalogInput4"
        Me.lblAnalogInput4.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalogInput4.TabIndex = 65
        Me.lblAnalogInput4.Tag = "AnaIN4"
        Me.lblAnalogInput4.Text = "Analogico 4"
        '
        'lblAnalogInput3
        '
        Me.lblAnalogInput3.AutoSize = True
        Me.lblAnalogInput3.Location = New System.Drawing.Point(6, 103)
        Me.lblAnalogInput3.Name = "lblAnalogInput3"
        Me.lblAnalogInput3.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalogInput3.TabIndex = 60
        Me.lblAnalogInput3.Tag = "AnaIN3"
        Me.lblAnalogInput3.Text = "Analogico 3"
        '
        'lblAnalogInput1
        '
        Me.lblAnalogInput1.AutoSize = True
        Me.lblAnalogInput1.Location = New System.Drawing.Point(6, 55)
        Me.lblAnalogInput1.Name = "lblAnalogInput1"
        Me.lblAnalogInput1.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalogInput1.TabIndex = 55
        Me.lblAnalogInput1.Tag = "AnaIN1"
        Me.lblAnalogInput1.Text = "Analogico 1"
        '
        'lblLetturaINT
        '
        Me.lblLetturaINT.Location = New System.Drawing.Point(75, 16)
        Me.lblLetturaINT.Name = "lblLetturaINT"
        Me.lblLetturaINT.Size = New System.Drawing.Size(56, 33)
        Me.lblLetturaINT.TabIndex = 30
        Me.lblLetturaINT.Text = "Lettura (INT)"
        Me.lblLetturaINT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCommStatus
        '
        Me.lblCommStatus.BackColor = System.Drawing.Color.Lime
        Me.lblCommStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCommStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommStatus.Location = New System.Drawing.Point(624, 11)
        Me.lblCommStatus.Name = "lblCommStatus"
        Me.lblCommStatus.Size = New System.Drawing.Size(183, 27)
        Me.lblCommStatus.TabIndex = 144
        Me.lblCommStatus.Text = "OK"
        Me.lblCommStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdDoContinuousRead
        '
        Me.cmdDoContinuousRead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoContinuousRead.Location = New System.Drawing.Point(624, 40)
        Me.cmdDoContinuousRead.Name = "cmdDoContinuousRead"
        Me.cmdDoContinuousRead.Size = New System.Drawing.Size(185, 28)
        Me.cmdDoContinuousRead.TabIndex = 19
        Me.cmdDoContinuousRead.Text = "Avvia lettura dati"
        Me.cmdDoContinuousRead.UseVisualStyleBackColor = True
        '
        'cmdDoWrite
        '
        Me.cmdDoWrite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoWrite.Location = New System.Drawing.Point(624, 100)
        Me.cmdDoWrite.Name = "cmdDoWrite"
        Me.cmdDoWrite.Size = New System.Drawing.Size(185, 29)
        Me.cmdDoWrite.TabIndex = 21
        Me.cmdDoWrite.Text = "Scrivi dati strumento"
        Me.cmdDoWrite.UseVisualStyleBackColor = True
        '
        'cmdDoRead
        '
        Me.cmdDoRead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoRead.Location = New System.Drawing.Point(624, 69)
        Me.cmdDoRead.Name = "cmdDoRead"
        Me.cmdDoRead.Size = New System.Drawing.Size(185, 29)
        Me.cmdDoRead.TabIndex = 20
        Me.cmdDoRead.Text = "Lettura dati singola"
        Me.cmdDoRead.UseVisualStyleBackColor = True
        '
        'grpDigitali
        '
        Me.grpDigitali.Controls.Add(Me.txtCounter16)
        Me.grpDigitali.Controls.Add(Me.txtCounter15)
        Me.grpDigitali.Controls.Add(Me.txtCounter14)
        Me.grpDigitali.Controls.Add(Me.txtCounter13)
        Me.grpDigitali.Controls.Add(Me.txtCounter12)
        Me.grpDigitali.Controls.Add(Me.txtCounter11)
        Me.grpDigitali.Controls.Add(Me.txtCounter10)
        Me.grpDigitali.Controls.Add(Me.txtCounter9)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState16)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState15)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState14)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState13)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState12)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState11)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState10)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState9)
        Me.grpDigitali.Controls.Add(Me.txtFreq16)
        Me.grpDigitali.Controls.Add(Me.txtFreq13)
        Me.grpDigitali.Controls.Add(Me.txtFreq15)
        Me.grpDigitali.Controls.Add(Me.txtFreq14)
        Me.grpDigitali.Controls.Add(Me.txtFreq9)
        Me.grpDigitali.Controls.Add(Me.txtFreq12)
        Me.grpDigitali.Controls.Add(Me.txtFreq11)
        Me.grpDigitali.Controls.Add(Me.txtFreq10)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput16)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput15)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput14)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput13)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput12)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput11)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput10)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput9)
        Me.grpDigitali.Controls.Add(Me.chkReadReset16)
        Me.grpDigitali.Controls.Add(Me.chkReadReset15)
        Me.grpDigitali.Controls.Add(Me.chkReadReset14)
        Me.grpDigitali.Controls.Add(Me.chkReadReset13)
        Me.grpDigitali.Controls.Add(Me.chkReadReset12)
        Me.grpDigitali.Controls.Add(Me.chkReadReset11)
        Me.grpDigitali.Controls.Add(Me.chkReadReset10)
        Me.grpDigitali.Controls.Add(Me.chkReadReset9)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue16)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue15)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue14)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue13)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput14)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput16)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput15)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput13)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue12)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue11)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue10)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue9)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput10)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput12)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput11)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput9)
        Me.grpDigitali.Controls.Add(Me.txtCounter8)
        Me.grpDigitali.Controls.Add(Me.txtCounter7)
        Me.grpDigitali.Controls.Add(Me.txtCounter6)
        Me.grpDigitali.Controls.Add(Me.txtCounter5)
        Me.grpDigitali.Controls.Add(Me.txtCounter4)
        Me.grpDigitali.Controls.Add(Me.txtCounter3)
        Me.grpDigitali.Controls.Add(Me.txtCounter2)
        Me.grpDigitali.Controls.Add(Me.txtCounter1)
        Me.grpDigitali.Controls.Add(Me.lblHelpText)
        Me.grpDigitali.Controls.Add(Me.lblResetOnRead)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState8)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState7)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState6)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState5)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState4)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState3)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState2)
        Me.grpDigitali.Controls.Add(Me.chkOutputStartState1)
        Me.grpDigitali.Controls.Add(Me.lblOutputStartState)
        Me.grpDigitali.Controls.Add(Me.txtFreq8)
        Me.grpDigitali.Controls.Add(Me.txtFreq5)
        Me.grpDigitali.Controls.Add(Me.txtFreq7)
        Me.grpDigitali.Controls.Add(Me.txtFreq6)
        Me.grpDigitali.Controls.Add(Me.txtFreq1)
        Me.grpDigitali.Controls.Add(Me.txtFreq4)
        Me.grpDigitali.Controls.Add(Me.txtFreq3)
        Me.grpDigitali.Controls.Add(Me.txtFreq2)
        Me.grpDigitali.Controls.Add(Me.lblFrequency)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput8)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput7)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput6)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput5)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput4)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput3)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput2)
        Me.grpDigitali.Controls.Add(Me.lblFronteConteggio)
        Me.grpDigitali.Controls.Add(Me.cmbFronteInput1)
        Me.grpDigitali.Controls.Add(Me.chkReadReset8)
        Me.grpDigitali.Controls.Add(Me.chkReadReset7)
        Me.grpDigitali.Controls.Add(Me.chkReadReset6)
        Me.grpDigitali.Controls.Add(Me.chkReadReset5)
        Me.grpDigitali.Controls.Add(Me.chkReadReset4)
        Me.grpDigitali.Controls.Add(Me.chkReadReset3)
        Me.grpDigitali.Controls.Add(Me.chkReadReset2)
        Me.grpDigitali.Controls.Add(Me.chkReadReset1)
        Me.grpDigitali.Controls.Add(Me.lblContatore)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue8)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue7)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue6)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue5)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput6)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput8)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput7)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput5)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue4)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue3)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue2)
        Me.grpDigitali.Controls.Add(Me.pctDigitalInputValue1)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput2)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput4)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput3)
        Me.grpDigitali.Controls.Add(Me.lblDigitalInput1)
        Me.grpDigitali.Enabled = False
        Me.grpDigitali.Location = New System.Drawing.Point(3, 135)
        Me.grpDigitali.Name = "grpDigitali"
        Me.grpDigitali.Size = New System.Drawing.Size(410, 439)
        Me.grpDigitali.TabIndex = 37
        Me.grpDigitali.TabStop = False
        Me.grpDigitali.Text = "Ingressi/Uscite Digitali"
        '
        'txtCounter16
        '
        Me.txtCounter16.Location = New System.Drawing.Point(179, 396)
        Me.txtCounter16.Mask = "99999"
        Me.txtCounter16.Name = "txtCounter16"
        Me.txtCounter16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter16.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter16.TabIndex = 262
        Me.txtCounter16.Tag = "DigIO16"
        Me.txtCounter16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter16.ValidatingType = GetType(Integer)
        '
        'txtCounter15
        '
        Me.txtCounter15.Location = New System.Drawing.Point(179, 373)
        Me.txtCounter15.Mask = "99999"
        Me.txtCounter15.Name = "txtCounter15"
        Me.txtCounter15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter15.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter15.TabIndex = 261
        Me.txtCounter15.Tag = "DigIO15"
        Me.txtCounter15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter15.ValidatingType = GetType(Integer)
        '
        'txtCounter14
        '
        Me.txtCounter14.Location = New System.Drawing.Point(179, 350)
        Me.txtCounter14.Mask = "99999"
        Me.txtCounter14.Name = "txtCounter14"
        Me.txtCounter14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter14.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter14.TabIndex = 260
        Me.txtCounter14.Tag = "DigIO14"
        Me.txtCounter14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter14.ValidatingType = GetType(Integer)
        '
        'txtCounter13
        '
        Me.txtCounter13.Location = New System.Drawing.Point(179, 327)
        Me.txtCounter13.Mask = "99999"
        Me.txtCounter13.Name = "txtCounter13"
        Me.txtCounter13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter13.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter13.TabIndex = 259
        Me.txtCounter13.Tag = "DigIO13"
        Me.txtCounter13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter13.ValidatingType = GetType(Integer)
        '
        'txtCounter12
        '
        Me.txtCounter12.Location = New System.Drawing.Point(179, 304)
        Me.txtCounter12.Mask = "99999"
        Me.txtCounter12.Name = "txtCounter12"
        Me.txtCounter12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter12.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter12.TabIndex = 258
        Me.txtCounter12.Tag = "DigIO12"
        Me.txtCounter12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter12.ValidatingType = GetType(Integer)
        '
        'txtCounter11
        '
        Me.txtCounter11.Location = New System.Drawing.Point(179, 281)
        Me.txtCounter11.Mask = "99999"
        Me.txtCounter11.Name = "txtCounter11"
        Me.txtCounter11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter11.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter11.TabIndex = 257
        Me.txtCounter11.Tag = "DigIO11"
        Me.txtCounter11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter11.ValidatingType = GetType(Integer)
        '
        'txtCounter10
        '
        Me.txtCounter10.Location = New System.Drawing.Point(179, 258)
        Me.txtCounter10.Mask = "99999"
        Me.txtCounter10.Name = "txtCounter10"
        Me.txtCounter10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter10.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter10.TabIndex = 256
        Me.txtCounter10.Tag = "DigIO10"
        Me.txtCounter10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter10.ValidatingType = GetType(Integer)
        '
        'txtCounter9
        '
        Me.txtCounter9.Location = New System.Drawing.Point(179, 235)
        Me.txtCounter9.Mask = "99999"
        Me.txtCounter9.Name = "txtCounter9"
        Me.txtCounter9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter9.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter9.TabIndex = 255
        Me.txtCounter9.Tag = "DigIO9"
        Me.txtCounter9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter9.ValidatingType = GetType(Integer)
        '
        'chkOutputStartState16
        '
        Me.chkOutputStartState16.AutoSize = True
        Me.chkOutputStartState16.Location = New System.Drawing.Point(379, 397)
        Me.chkOutputStartState16.Name = "chkOutputStartState16"
        Me.chkOutputStartState16.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState16.TabIndex = 230
        Me.chkOutputStartState16.Tag = "DigIO16"
        Me.chkOutputStartState16.UseVisualStyleBackColor = True
        '
        'chkOutputStartState15
        '
        Me.chkOutputStartState15.AutoSize = True
        Me.chkOutputStartState15.Location = New System.Drawing.Point(379, 374)
        Me.chkOutputStartState15.Name = "chkOutputStartState15"
        Me.chkOutputStartState15.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState15.TabIndex = 229
        Me.chkOutputStartState15.Tag = "DigIO15"
        Me.chkOutputStartState15.UseVisualStyleBackColor = True
        '
        'chkOutputStartState14
        '
        Me.chkOutputStartState14.AutoSize = True
        Me.chkOutputStartState14.Location = New System.Drawing.Point(379, 351)
        Me.chkOutputStartState14.Name = "chkOutputStartState14"
        Me.chkOutputStartState14.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState14.TabIndex = 228
        Me.chkOutputStartState14.Tag = "DigIO14"
        Me.chkOutputStartState14.UseVisualStyleBackColor = True
        '
        'chkOutputStartState13
        '
        Me.chkOutputStartState13.AutoSize = True
        Me.chkOutputStartState13.Location = New System.Drawing.Point(379, 328)
        Me.chkOutputStartState13.Name = "chkOutputStartState13"
        Me.chkOutputStartState13.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState13.TabIndex = 227
        Me.chkOutputStartState13.Tag = "DigIO13"
        Me.chkOutputStartState13.UseVisualStyleBackColor = True
        '
        'chkOutputStartState12
        '
        Me.chkOutputStartState12.AutoSize = True
        Me.chkOutputStartState12.Location = New System.Drawing.Point(379, 305)
        Me.chkOutputStartState12.Name = "chkOutputStartState12"
        Me.chkOutputStartState12.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState12.TabIndex = 226
        Me.chkOutputStartState12.Tag = "DigIO12"
        Me.chkOutputStartState12.UseVisualStyleBackColor = True
        '
        'chkOutputStartState11
        '
        Me.chkOutputStartState11.AutoSize = True
        Me.chkOutputStartState11.Location = New System.Drawing.Point(379, 282)
        Me.chkOutputStartState11.Name = "chkOutputStartState11"
        Me.chkOutputStartState11.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState11.TabIndex = 225
        Me.chkOutputStartState11.Tag = "DigIO11"
        Me.chkOutputStartState11.UseVisualStyleBackColor = True
        '
        'chkOutputStartState10
        '
        Me.chkOutputStartState10.AutoSize = True
        Me.chkOutputStartState10.Location = New System.Drawing.Point(379, 259)
        Me.chkOutputStartState10.Name = "chkOutputStartState10"
        Me.chkOutputStartState10.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState10.TabIndex = 224
        Me.chkOutputStartState10.Tag = "DigIO10"
        Me.chkOutputStartState10.UseVisualStyleBackColor = True
        '
        'chkOutputStartState9
        '
        Me.chkOutputStartState9.AutoSize = True
        Me.chkOutputStartState9.Location = New System.Drawing.Point(379, 236)
        Me.chkOutputStartState9.Name = "chkOutputStartState9"
        Me.chkOutputStartState9.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState9.TabIndex = 223
        Me.chkOutputStartState9.Tag = "DigIO9"
        Me.chkOutputStartState9.UseVisualStyleBackColor = True
        '
        'txtFreq16
        '
        Me.txtFreq16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq16.Location = New System.Drawing.Point(243, 396)
        Me.txtFreq16.Name = "txtFreq16"
        Me.txtFreq16.ReadOnly = True
        Me.txtFreq16.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq16.TabIndex = 254
        Me.txtFreq16.TabStop = False
        Me.txtFreq16.Tag = "DigIO16"
        Me.txtFreq16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFreq13
        '
        Me.txtFreq13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq13.Location = New System.Drawing.Point(243, 327)
        Me.txtFreq13.Name = "txtFreq13"
        Me.txtFreq13.ReadOnly = True
        Me.txtFreq13.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq13.TabIndex = 253
        Me.txtFreq13.TabStop = False
        Me.txtFreq13.Tag = "DigIO13"
        Me.txtFreq13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFreq15
        '
        Me.txtFreq15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq15.Location = New System.Drawing.Point(243, 373)
        Me.txtFreq15.Name = "txtFreq15"
        Me.txtFreq15.ReadOnly = True
        Me.txtFreq15.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq15.TabIndex = 252
        Me.txtFreq15.TabStop = False
        Me.txtFreq15.Tag = "DigIO15"
        Me.txtFreq15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFreq14
        '
        Me.txtFreq14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq14.Location = New System.Drawing.Point(243, 350)
        Me.txtFreq14.Name = "txtFreq14"
        Me.txtFreq14.ReadOnly = True
        Me.txtFreq14.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq14.TabIndex = 251
        Me.txtFreq14.TabStop = False
        Me.txtFreq14.Tag = "DigIO14"
        Me.txtFreq14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFreq9
        '
        Me.txtFreq9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq9.Location = New System.Drawing.Point(243, 235)
        Me.txtFreq9.Name = "txtFreq9"
        Me.txtFreq9.ReadOnly = True
        Me.txtFreq9.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq9.TabIndex = 250
        Me.txtFreq9.TabStop = False
        Me.txtFreq9.Tag = "DigIO9"
        Me.txtFreq9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFreq12
        '
        Me.txtFreq12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq12.Location = New System.Drawing.Point(243, 304)
        Me.txtFreq12.Name = "txtFreq12"
        Me.txtFreq12.ReadOnly = True
        Me.txtFreq12.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq12.TabIndex = 249
        Me.txtFreq12.TabStop = False
        Me.txtFreq12.Tag = "DigIO12"
        Me.txtFreq12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFreq11
        '
        Me.txtFreq11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq11.Location = New System.Drawing.Point(243, 281)
        Me.txtFreq11.Name = "txtFreq11"
        Me.txtFreq11.ReadOnly = True
        Me.txtFreq11.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq11.TabIndex = 248
        Me.txtFreq11.TabStop = False
        Me.txtFreq11.Tag = "DigIO11"
        Me.txtFreq11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFreq10
        '
        Me.txtFreq10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq10.Location = New System.Drawing.Point(243, 258)
        Me.txtFreq10.Name = "txtFreq10"
        Me.txtFreq10.ReadOnly = True
        Me.txtFreq10.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq10.TabIndex = 247
        Me.txtFreq10.TabStop = False
        Me.txtFreq10.Tag = "DigIO10"
        Me.txtFreq10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbFronteInput16
        '
        Me.cmbFronteInput16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput16.FormattingEnabled = True
        Me.cmbFronteInput16.Location = New System.Drawing.Point(105, 396)
        Me.cmbFronteInput16.Name = "cmbFronteInput16"
        Me.cmbFronteInput16.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput16.TabIndex = 214
        Me.cmbFronteInput16.Tag = "DigIO16"
        '
        'cmbFronteInput15
        '
        Me.cmbFronteInput15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput15.FormattingEnabled = True
        Me.cmbFronteInput15.Location = New System.Drawing.Point(105, 373)
        Me.cmbFronteInput15.Name = "cmbFronteInput15"
        Me.cmbFronteInput15.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput15.TabIndex = 213
        Me.cmbFronteInput15.Tag = "DigIO15"
        '
        'cmbFronteInput14
        '
        Me.cmbFronteInput14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput14.FormattingEnabled = True
        Me.cmbFronteInput14.Location = New System.Drawing.Point(105, 350)
        Me.cmbFronteInput14.Name = "cmbFronteInput14"
        Me.cmbFronteInput14.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput14.TabIndex = 212
        Me.cmbFronteInput14.Tag = "DigIO14"
        '
        'cmbFronteInput13
        '
        Me.cmbFronteInput13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput13.FormattingEnabled = True
        Me.cmbFronteInput13.Location = New System.Drawing.Point(105, 327)
        Me.cmbFronteInput13.Name = "cmbFronteInput13"
        Me.cmbFronteInput13.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput13.TabIndex = 211
        Me.cmbFronteInput13.Tag = "DigIO13"
        '
        'cmbFronteInput12
        '
        Me.cmbFronteInput12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput12.FormattingEnabled = True
        Me.cmbFronteInput12.Location = New System.Drawing.Point(105, 304)
        Me.cmbFronteInput12.Name = "cmbFronteInput12"
        Me.cmbFronteInput12.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput12.TabIndex = 210
        Me.cmbFronteInput12.Tag = "DigIO12"
        '
        'cmbFronteInput11
        '
        Me.cmbFronteInput11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput11.FormattingEnabled = True
        Me.cmbFronteInput11.Location = New System.Drawing.Point(105, 281)
        Me.cmbFronteInput11.Name = "cmbFronteInput11"
        Me.cmbFronteInput11.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput11.TabIndex = 209
        Me.cmbFronteInput11.Tag = "DigIO11"
        '
        'cmbFronteInput10
        '
        Me.cmbFronteInput10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput10.FormattingEnabled = True
        Me.cmbFronteInput10.Location = New System.Drawing.Point(105, 258)
        Me.cmbFronteInput10.Name = "cmbFronteInput10"
        Me.cmbFronteInput10.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput10.TabIndex = 208
        Me.cmbFronteInput10.Tag = "DigIO10"
        '
        'cmbFronteInput9
        '
        Me.cmbFronteInput9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput9.FormattingEnabled = True
        Me.cmbFronteInput9.Location = New System.Drawing.Point(105, 235)
        Me.cmbFronteInput9.Name = "cmbFronteInput9"
        Me.cmbFronteInput9.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput9.TabIndex = 207
        Me.cmbFronteInput9.Tag = "DigIO9"
        '
        'chkReadReset16
        '
        Me.chkReadReset16.AutoSize = True
        Me.chkReadReset16.Location = New System.Drawing.Point(325, 397)
        Me.chkReadReset16.Name = "chkReadReset16"
        Me.chkReadReset16.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset16.TabIndex = 222
        Me.chkReadReset16.Tag = "DigIO16"
        Me.chkReadReset16.UseVisualStyleBackColor = True
        '
        'chkReadReset15
        '
        Me.chkReadReset15.AutoSize = True
        Me.chkReadReset15.Location = New System.Drawing.Point(325, 374)
        Me.chkReadReset15.Name = "chkReadReset15"
        Me.chkReadReset15.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset15.TabIndex = 221
        Me.chkReadReset15.Tag = "DigIO15"
        Me.chkReadReset15.UseVisualStyleBackColor = True
        '
        'chkReadReset14
        '
        Me.chkReadReset14.AutoSize = True
        Me.chkReadReset14.Location = New System.Drawing.Point(325, 351)
        Me.chkReadReset14.Name = "chkReadReset14"
        Me.chkReadReset14.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset14.TabIndex = 220
        Me.chkReadReset14.Tag = "DigIO14"
        Me.chkReadReset14.UseVisualStyleBackColor = True
        '
        'chkReadReset13
        '
        Me.chkReadReset13.AutoSize = True
        Me.chkReadReset13.Location = New System.Drawing.Point(325, 328)
        Me.chkReadReset13.Name = "chkReadReset13"
        Me.chkReadReset13.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset13.TabIndex = 219
        Me.chkReadReset13.Tag = "DigIO13"
        Me.chkReadReset13.UseVisualStyleBackColor = True
        '
        'chkReadReset12
        '
        Me.chkReadReset12.AutoSize = True
        Me.chkReadReset12.Location = New System.Drawing.Point(325, 305)
        Me.chkReadReset12.Name = "chkReadReset12"
        Me.chkReadReset12.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset12.TabIndex = 218
        Me.chkReadReset12.Tag = "DigIO12"
        Me.chkReadReset12.UseVisualStyleBackColor = True
        '
        'chkReadReset11
        '
        Me.chkReadReset11.AutoSize = True
        Me.chkReadReset11.Location = New System.Drawing.Point(325, 282)
        Me.chkReadReset11.Name = "chkReadReset11"
        Me.chkReadReset11.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset11.TabIndex = 217
        Me.chkReadReset11.Tag = "DigIO11"
        Me.chkReadReset11.UseVisualStyleBackColor = True
        '
        'chkReadReset10
        '
        Me.chkReadReset10.AutoSize = True
        Me.chkReadReset10.Location = New System.Drawing.Point(325, 259)
        Me.chkReadReset10.Name = "chkReadReset10"
        Me.chkReadReset10.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset10.TabIndex = 216
        Me.chkReadReset10.Tag = "DigIO10"
        Me.chkReadReset10.UseVisualStyleBackColor = True
        '
        'chkReadReset9
        '
        Me.chkReadReset9.AutoSize = True
        Me.chkReadReset9.Location = New System.Drawing.Point(325, 236)
        Me.chkReadReset9.Name = "chkReadReset9"
        Me.chkReadReset9.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset9.TabIndex = 215
        Me.chkReadReset9.Tag = "DigIO9"
        Me.chkReadReset9.UseVisualStyleBackColor = True
        '
        'pctDigitalInputValue16
        '
        Me.pctDigitalInputValue16.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue16.Location = New System.Drawing.Point(73, 396)
        Me.pctDigitalInputValue16.Name = "pctDigitalInputValue16"
        Me.pctDigitalInputValue16.Size = New System.Drawing.Size(26, 21)
        Me.pctDigitalInputValue16.TabIndex = 246
        Me.pctDigitalInputValue16.TabStop = False
        Me.pctDigitalInputValue16.Tag = "DigIO16"
        '
        'pctDigitalInputValue15
        '
        Me.pctDigitalInputValue15.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue15.Location = New System.Drawing.Point(73, 373)
        Me.pctDigitalInputValue15.Name = "pctDigitalInputValue15"
        Me.pctDigitalInputValue15.Size = New System.Drawing.Size(26, 21)
        Me.pctDigitalInputValue15.TabIndex = 245
        Me.pctDigitalInputValue15.TabStop = False
        Me.pctDigitalInputValue15.Tag = "DigIO15"
        '
        'pctDigitalInputValue14
        '
        Me.pctDigitalInputValue14.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue14.Location = New System.Drawing.Point(73, 350)
        Me.pctDigitalInputValue14.Name = "pctDigitalInputValue14"
        Me.pctDigitalInputValue14.Size = New System.Drawing.Size(26, 21)
        Me.pctDigitalInputValue14.TabIndex = 244
        Me.pctDigitalInputValue14.TabStop = False
        Me.pctDigitalInputValue14.Tag = "DigIO14"
        '
        'pctDigitalInputValue13
        '
        Me.pctDigitalInputValue13.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue13.Location = New System.Drawing.Point(73, 327)
        Me.pctDigitalInputValue13.Name = "pctDigitalInputValue13"
        Me.pctDigitalInputValue13.Size = New System.Drawing.Size(26, 20)
        Me.pctDigitalInputValue13.TabIndex = 243
        Me.pctDigitalInputValue13.TabStop = False
        Me.pctDigitalInputValue13.Tag = "DigIO13"
        '
        'lblDigitalInput14
        '
        Me.lblDigitalInput14.AutoSize = True
        Me.lblDigitalInput14.Location = New System.Drawing.Point(11, 353)
        Me.lblDigitalInput14.Name = "lblDigitalInput14"
        Me.lblDigitalInput14.Size = New System.Drawing.Size(62, 13)
        Me.lblDigitalInput14.TabIndex = 242
        Me.lblDigitalInput14.Tag = "DigIO14"
        Me.lblDigitalInput14.Text = "Ingresso 14"
        '
        'lblDigitalInput16
        '
        Me.lblDigitalInput16.AutoSize = True
        Me.lblDigitalInput16.Location = New System.Drawing.Point(11, 399)
        Me.lblDigitalInput16.Name = "lblDigitalInput16"
        Me.lblDigitalInput16.Size = New System.Drawing.Size(62, 13)
        Me.lblDigitalInput16.TabIndex = 241
        Me.lblDigitalInput16.Tag = "DigIO16"
        Me.lblDigitalInput16.Text = "Ingresso 16"
        '
        'lblDigitalInput15
        '
        Me.lblDigitalInput15.AutoSize = True
        Me.lblDigitalInput15.Location = New System.Drawing.Point(11, 376)
        Me.lblDigitalInput15.Name = "lblDigitalInput15"
        Me.lblDigitalInput15.Size = New System.Drawing.Size(62, 13)
        Me.lblDigitalInput15.TabIndex = 240
        Me.lblDigitalInput15.Tag = "DigIO15"
        Me.lblDigitalInput15.Text = "Ingresso 15"
        '
        'lblDigitalInput13
        '
        Me.lblDigitalInput13.AutoSize = True
        Me.lblDigitalInput13.Location = New System.Drawing.Point(11, 330)
        Me.lblDigitalInput13.Name = "lblDigitalInput13"
        Me.lblDigitalInput13.Size = New System.Drawing.Size(62, 13)
        Me.lblDigitalInput13.TabIndex = 239
        Me.lblDigitalInput13.Tag = "DigIO13"
        Me.lblDigitalInput13.Text = "Ingresso 13"
        '
        'pctDigitalInputValue12
        '
        Me.pctDigitalInputValue12.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue12.Location = New System.Drawing.Point(73, 304)
        Me.pctDigitalInputValue12.Name = "pctDigitalInputValue12"
        Me.pctDigitalInputValue12.Size = New System.Drawing.Size(26, 21)
        Me.pctDigitalInputValue12.TabIndex = 238
        Me.pctDigitalInputValue12.TabStop = False
        Me.pctDigitalInputValue12.Tag = "DigIO12"
        '
        'pctDigitalInputValue11
        '
        Me.pctDigitalInputValue11.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue11.Location = New System.Drawing.Point(73, 281)
        Me.pctDigitalInputValue11.Name = "pctDigitalInputValue11"
        Me.pctDigitalInputValue11.Size = New System.Drawing.Size(26, 20)
        Me.pctDigitalInputValue11.TabIndex = 237
        Me.pctDigitalInputValue11.TabStop = False
        Me.pctDigitalInputValue11.Tag = "DigIO11"
        '
        'pctDigitalInputValue10
        '
        Me.pctDigitalInputValue10.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue10.Location = New System.Drawing.Point(73, 258)
        Me.pctDigitalInputValue10.Name = "pctDigitalInputValue10"
        Me.pctDigitalInputValue10.Size = New System.Drawing.Size(26, 20)
        Me.pctDigitalInputValue10.TabIndex = 236
        Me.pctDigitalInputValue10.TabStop = False
        Me.pctDigitalInputValue10.Tag = "DigIO10"
        '
        'pctDigitalInputValue9
        '
        Me.pctDigitalInputValue9.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue9.Location = New System.Drawing.Point(73, 235)
        Me.pctDigitalInputValue9.Name = "pctDigitalInputValue9"
        Me.pctDigitalInputValue9.Size = New System.Drawing.Size(26, 21)
        Me.pctDigitalInputValue9.TabIndex = 235
        Me.pctDigitalInputValue9.TabStop = False
        Me.pctDigitalInputValue9.Tag = "DigIO9"
        '
        'lblDigitalInput10
        '
        Me.lblDigitalInput10.AutoSize = True
        Me.lblDigitalInput10.Location = New System.Drawing.Point(11, 261)
        Me.lblDigitalInput10.Name = "lblDigitalInput10"
        Me.lblDigitalInput10.Size = New System.Drawing.Size(62, 13)
        Me.lblDigitalInput10.TabIndex = 234
        Me.lblDigitalInput10.Tag = "DigIO10"
        Me.lblDigitalInput10.Text = "Ingresso 10"
        '
        'lblDigitalInput12
        '
        Me.lblDigitalInput12.AutoSize = True
        Me.lblDigitalInput12.Location = New System.Drawing.Point(11, 307)
        Me.lblDigitalInput12.Name = "lblDigitalInput12"
        Me.lblDigitalInput12.Size = New System.Drawing.Size(62, 13)
        Me.lblDigitalInput12.TabIndex = 233
        Me.lblDigitalInput12.Tag = "DigIO12"
        Me.lblDigitalInput12.Text = "Ingresso 12"
        '
        'lblDigitalInput11
        '
        Me.lblDigitalInput11.AutoSize = True
        Me.lblDigitalInput11.Location = New System.Drawing.Point(11, 284)
        Me.lblDigitalInput11.Name = "lblDigitalInput11"
        Me.lblDigitalInput11.Size = New System.Drawing.Size(62, 13)
        Me.lblDigitalInput11.TabIndex = 232
        Me.lblDigitalInput11.Tag = "DigIO11"
        Me.lblDigitalInput11.Text = "Ingresso 11"
        '
        'lblDigitalInput9
        '
        Me.lblDigitalInput9.AutoSize = True
        Me.lblDigitalInput9.Location = New System.Drawing.Point(11, 238)
        Me.lblDigitalInput9.Name = "lblDigitalInput9"
        Me.lblDigitalInput9.Size = New System.Drawing.Size(56, 13)
        Me.lblDigitalInput9.TabIndex = 231
        Me.lblDigitalInput9.Tag = "DigIO9"
        Me.lblDigitalInput9.Text = "Ingresso 9"
        '
        'txtCounter8
        '
        Me.txtCounter8.Location = New System.Drawing.Point(179, 212)
        Me.txtCounter8.Mask = "99999"
        Me.txtCounter8.Name = "txtCounter8"
        Me.txtCounter8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter8.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter8.TabIndex = 205
        Me.txtCounter8.Tag = "DigIO8"
        Me.txtCounter8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter8.ValidatingType = GetType(Integer)
        '
        'txtCounter7
        '
        Me.txtCounter7.Location = New System.Drawing.Point(179, 189)
        Me.txtCounter7.Mask = "99999"
        Me.txtCounter7.Name = "txtCounter7"
        Me.txtCounter7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter7.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter7.TabIndex = 204
        Me.txtCounter7.Tag = "DigIO7"
        Me.txtCounter7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter7.ValidatingType = GetType(Integer)
        '
        'txtCounter6
        '
        Me.txtCounter6.Location = New System.Drawing.Point(179, 166)
        Me.txtCounter6.Mask = "99999"
        Me.txtCounter6.Name = "txtCounter6"
        Me.txtCounter6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter6.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter6.TabIndex = 203
        Me.txtCounter6.Tag = "DigIO6"
        Me.txtCounter6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter6.ValidatingType = GetType(Integer)
        '
        'txtCounter5
        '
        Me.txtCounter5.Location = New System.Drawing.Point(179, 143)
        Me.txtCounter5.Mask = "99999"
        Me.txtCounter5.Name = "txtCounter5"
        Me.txtCounter5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter5.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter5.TabIndex = 202
        Me.txtCounter5.Tag = "DigIO5"
        Me.txtCounter5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter5.ValidatingType = GetType(Integer)
        '
        'txtCounter4
        '
        Me.txtCounter4.Location = New System.Drawing.Point(179, 120)
        Me.txtCounter4.Mask = "99999"
        Me.txtCounter4.Name = "txtCounter4"
        Me.txtCounter4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter4.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter4.TabIndex = 201
        Me.txtCounter4.Tag = "DigIO4"
        Me.txtCounter4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter4.ValidatingType = GetType(Integer)
        '
        'txtCounter3
        '
        Me.txtCounter3.Location = New System.Drawing.Point(179, 97)
        Me.txtCounter3.Mask = "99999"
        Me.txtCounter3.Name = "txtCounter3"
        Me.txtCounter3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter3.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter3.TabIndex = 200
        Me.txtCounter3.Tag = "DigIO3"
        Me.txtCounter3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter3.ValidatingType = GetType(Integer)
        '
        'txtCounter2
        '
        Me.txtCounter2.Location = New System.Drawing.Point(179, 74)
        Me.txtCounter2.Mask = "99999"
        Me.txtCounter2.Name = "txtCounter2"
        Me.txtCounter2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter2.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter2.TabIndex = 199
        Me.txtCounter2.Tag = "DigIO2"
        Me.txtCounter2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter2.ValidatingType = GetType(Integer)
        '
        'txtCounter1
        '
        Me.txtCounter1.Location = New System.Drawing.Point(179, 51)
        Me.txtCounter1.Mask = "99999"
        Me.txtCounter1.Name = "txtCounter1"
        Me.txtCounter1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCounter1.Size = New System.Drawing.Size(50, 20)
        Me.txtCounter1.TabIndex = 198
        Me.txtCounter1.Tag = "DigIO1"
        Me.txtCounter1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCounter1.ValidatingType = GetType(Integer)
        '
        'lblHelpText
        '
        Me.lblHelpText.AutoSize = True
        Me.lblHelpText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelpText.Location = New System.Drawing.Point(11, 420)
        Me.lblHelpText.Name = "lblHelpText"
        Me.lblHelpText.Size = New System.Drawing.Size(378, 13)
        Me.lblHelpText.TabIndex = 197
        Me.lblHelpText.Text = "Fare click sinistro sui led per commutarne lo stato (solo se uscite)"
        Me.lblHelpText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResetOnRead
        '
        Me.lblResetOnRead.Location = New System.Drawing.Point(306, 18)
        Me.lblResetOnRead.Name = "lblResetOnRead"
        Me.lblResetOnRead.Size = New System.Drawing.Size(53, 29)
        Me.lblResetOnRead.TabIndex = 156
        Me.lblResetOnRead.Text = "Reset su lettura"
        Me.lblResetOnRead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkOutputStartState8
        '
        Me.chkOutputStartState8.AutoSize = True
        Me.chkOutputStartState8.Location = New System.Drawing.Point(379, 213)
        Me.chkOutputStartState8.Name = "chkOutputStartState8"
        Me.chkOutputStartState8.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState8.TabIndex = 52
        Me.chkOutputStartState8.Tag = "DigIO8"
        Me.chkOutputStartState8.UseVisualStyleBackColor = True
        '
        'chkOutputStartState7
        '
        Me.chkOutputStartState7.AutoSize = True
        Me.chkOutputStartState7.Location = New System.Drawing.Point(379, 190)
        Me.chkOutputStartState7.Name = "chkOutputStartState7"
        Me.chkOutputStartState7.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState7.TabIndex = 51
        Me.chkOutputStartState7.Tag = "DigIO7"
        Me.chkOutputStartState7.UseVisualStyleBackColor = True
        '
        'chkOutputStartState6
        '
        Me.chkOutputStartState6.AutoSize = True
        Me.chkOutputStartState6.Location = New System.Drawing.Point(379, 167)
        Me.chkOutputStartState6.Name = "chkOutputStartState6"
        Me.chkOutputStartState6.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState6.TabIndex = 50
        Me.chkOutputStartState6.Tag = "DigIO6"
        Me.chkOutputStartState6.UseVisualStyleBackColor = True
        '
        'chkOutputStartState5
        '
        Me.chkOutputStartState5.AutoSize = True
        Me.chkOutputStartState5.Location = New System.Drawing.Point(379, 144)
        Me.chkOutputStartState5.Name = "chkOutputStartState5"
        Me.chkOutputStartState5.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState5.TabIndex = 49
        Me.chkOutputStartState5.Tag = "DigIO5"
        Me.chkOutputStartState5.UseVisualStyleBackColor = True
        '
        'chkOutputStartState4
        '
        Me.chkOutputStartState4.AutoSize = True
        Me.chkOutputStartState4.Location = New System.Drawing.Point(379, 121)
        Me.chkOutputStartState4.Name = "chkOutputStartState4"
        Me.chkOutputStartState4.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState4.TabIndex = 48
        Me.chkOutputStartState4.Tag = "DigIO4"
        Me.chkOutputStartState4.UseVisualStyleBackColor = True
        '
        'chkOutputStartState3
        '
        Me.chkOutputStartState3.AutoSize = True
        Me.chkOutputStartState3.Location = New System.Drawing.Point(379, 98)
        Me.chkOutputStartState3.Name = "chkOutputStartState3"
        Me.chkOutputStartState3.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState3.TabIndex = 47
        Me.chkOutputStartState3.Tag = "DigIO3"
        Me.chkOutputStartState3.UseVisualStyleBackColor = True
        '
        'chkOutputStartState2
        '
        Me.chkOutputStartState2.AutoSize = True
        Me.chkOutputStartState2.Location = New System.Drawing.Point(379, 75)
        Me.chkOutputStartState2.Name = "chkOutputStartState2"
        Me.chkOutputStartState2.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState2.TabIndex = 46
        Me.chkOutputStartState2.Tag = "DigIO2"
        Me.chkOutputStartState2.UseVisualStyleBackColor = True
        '
        'chkOutputStartState1
        '
        Me.chkOutputStartState1.AutoSize = True
        Me.chkOutputStartState1.Location = New System.Drawing.Point(379, 52)
        Me.chkOutputStartState1.Name = "chkOutputStartState1"
        Me.chkOutputStartState1.Size = New System.Drawing.Size(15, 14)
        Me.chkOutputStartState1.TabIndex = 45
        Me.chkOutputStartState1.Tag = "DigIO1"
        Me.chkOutputStartState1.UseVisualStyleBackColor = True
        '
        'lblOutputStartState
        '
        Me.lblOutputStartState.Location = New System.Drawing.Point(360, 19)
        Me.lblOutputStartState.Name = "lblOutputStartState"
        Me.lblOutputStartState.Size = New System.Drawing.Size(44, 29)
        Me.lblOutputStartState.TabIndex = 196
        Me.lblOutputStartState.Text = "Stato iniziale"
        Me.lblOutputStartState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFreq8
        '
        Me.txtFreq8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq8.Location = New System.Drawing.Point(243, 212)
        Me.txtFreq8.Name = "txtFreq8"
        Me.txtFreq8.ReadOnly = True
        Me.txtFreq8.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq8.TabIndex = 192
        Me.txtFreq8.TabStop = False
        Me.txtFreq8.Tag = "DigIO8"
        Me.txtFreq8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFreq5
        '
        Me.txtFreq5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq5.Location = New System.Drawing.Point(243, 143)
        Me.txtFreq5.Name = "txtFreq5"
        Me.txtFreq5.ReadOnly = True
        Me.txtFreq5.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq5.TabIndex = 191
        Me.txtFreq5.TabStop = False
        Me.txtFreq5.Tag = "DigIO5"
        Me.txtFreq5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFreq7
        '
        Me.txtFreq7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq7.Location = New System.Drawing.Point(243, 189)
        Me.txtFreq7.Name = "txtFreq7"
        Me.txtFreq7.ReadOnly = True
        Me.txtFreq7.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq7.TabIndex = 190
        Me.txtFreq7.TabStop = False
        Me.txtFreq7.Tag = "DigIO7"
        Me.txtFreq7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFreq6
        '
        Me.txtFreq6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq6.Location = New System.Drawing.Point(243, 166)
        Me.txtFreq6.Name = "txtFreq6"
        Me.txtFreq6.ReadOnly = True
        Me.txtFreq6.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq6.TabIndex = 189
        Me.txtFreq6.TabStop = False
        Me.txtFreq6.Tag = "DigIO6"
        Me.txtFreq6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFreq1
        '
        Me.txtFreq1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq1.Location = New System.Drawing.Point(243, 51)
        Me.txtFreq1.Name = "txtFreq1"
        Me.txtFreq1.ReadOnly = True
        Me.txtFreq1.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq1.TabIndex = 188
        Me.txtFreq1.TabStop = False
        Me.txtFreq1.Tag = "DigIO1"
        Me.txtFreq1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFreq4
        '
        Me.txtFreq4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq4.Location = New System.Drawing.Point(243, 120)
        Me.txtFreq4.Name = "txtFreq4"
        Me.txtFreq4.ReadOnly = True
        Me.txtFreq4.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq4.TabIndex = 187
        Me.txtFreq4.TabStop = False
        Me.txtFreq4.Tag = "DigIO4"
        Me.txtFreq4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFreq3
        '
        Me.txtFreq3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq3.Location = New System.Drawing.Point(243, 97)
        Me.txtFreq3.Name = "txtFreq3"
        Me.txtFreq3.ReadOnly = True
        Me.txtFreq3.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq3.TabIndex = 186
        Me.txtFreq3.TabStop = False
        Me.txtFreq3.Tag = "DigIO3"
        Me.txtFreq3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFreq2
        '
        Me.txtFreq2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq2.Location = New System.Drawing.Point(243, 74)
        Me.txtFreq2.Name = "txtFreq2"
        Me.txtFreq2.ReadOnly = True
        Me.txtFreq2.Size = New System.Drawing.Size(49, 20)
        Me.txtFreq2.TabIndex = 185
        Me.txtFreq2.TabStop = False
        Me.txtFreq2.Tag = "DigIO2"
        Me.txtFreq2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFrequency
        '
        Me.lblFrequency.Location = New System.Drawing.Point(226, 18)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(82, 30)
        Me.lblFrequency.TabIndex = 184
        Me.lblFrequency.Text = "Frequenza conteggio (Hz)"
        Me.lblFrequency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbFronteInput8
        '
        Me.cmbFronteInput8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput8.FormattingEnabled = True
        Me.cmbFronteInput8.Location = New System.Drawing.Point(105, 212)
        Me.cmbFronteInput8.Name = "cmbFronteInput8"
        Me.cmbFronteInput8.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput8.TabIndex = 29
        Me.cmbFronteInput8.Tag = "DigIO8"
        '
        'cmbFronteInput7
        '
        Me.cmbFronteInput7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput7.FormattingEnabled = True
        Me.cmbFronteInput7.Location = New System.Drawing.Point(105, 189)
        Me.cmbFronteInput7.Name = "cmbFronteInput7"
        Me.cmbFronteInput7.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput7.TabIndex = 28
        Me.cmbFronteInput7.Tag = "DigIO7"
        '
        'cmbFronteInput6
        '
        Me.cmbFronteInput6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput6.FormattingEnabled = True
        Me.cmbFronteInput6.Location = New System.Drawing.Point(105, 166)
        Me.cmbFronteInput6.Name = "cmbFronteInput6"
        Me.cmbFronteInput6.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput6.TabIndex = 27
        Me.cmbFronteInput6.Tag = "DigIO6"
        '
        'cmbFronteInput5
        '
        Me.cmbFronteInput5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput5.FormattingEnabled = True
        Me.cmbFronteInput5.Location = New System.Drawing.Point(105, 143)
        Me.cmbFronteInput5.Name = "cmbFronteInput5"
        Me.cmbFronteInput5.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput5.TabIndex = 26
        Me.cmbFronteInput5.Tag = "DigIO5"
        '
        'cmbFronteInput4
        '
        Me.cmbFronteInput4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput4.FormattingEnabled = True
        Me.cmbFronteInput4.Location = New System.Drawing.Point(105, 120)
        Me.cmbFronteInput4.Name = "cmbFronteInput4"
        Me.cmbFronteInput4.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput4.TabIndex = 25
        Me.cmbFronteInput4.Tag = "DigIO4"
        '
        'cmbFronteInput3
        '
        Me.cmbFronteInput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput3.FormattingEnabled = True
        Me.cmbFronteInput3.Location = New System.Drawing.Point(105, 97)
        Me.cmbFronteInput3.Name = "cmbFronteInput3"
        Me.cmbFronteInput3.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput3.TabIndex = 24
        Me.cmbFronteInput3.Tag = "DigIO3"
        '
        'cmbFronteInput2
        '
        Me.cmbFronteInput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput2.FormattingEnabled = True
        Me.cmbFronteInput2.Location = New System.Drawing.Point(105, 74)
        Me.cmbFronteInput2.Name = "cmbFronteInput2"
        Me.cmbFronteInput2.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput2.TabIndex = 23
        Me.cmbFronteInput2.Tag = "DigIO2"
        '
        'lblFronteConteggio
        '
        Me.lblFronteConteggio.Location = New System.Drawing.Point(110, 17)
        Me.lblFronteConteggio.Name = "lblFronteConteggio"
        Me.lblFronteConteggio.Size = New System.Drawing.Size(55, 31)
        Me.lblFronteConteggio.TabIndex = 167
        Me.lblFronteConteggio.Text = "Fronte di conteggio"
        Me.lblFronteConteggio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbFronteInput1
        '
        Me.cmbFronteInput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFronteInput1.FormattingEnabled = True
        Me.cmbFronteInput1.Location = New System.Drawing.Point(105, 51)
        Me.cmbFronteInput1.Name = "cmbFronteInput1"
        Me.cmbFronteInput1.Size = New System.Drawing.Size(68, 21)
        Me.cmbFronteInput1.TabIndex = 22
        Me.cmbFronteInput1.Tag = "DigIO1"
        '
        'chkReadReset8
        '
        Me.chkReadReset8.AutoSize = True
        Me.chkReadReset8.Location = New System.Drawing.Point(325, 213)
        Me.chkReadReset8.Name = "chkReadReset8"
        Me.chkReadReset8.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset8.TabIndex = 44
        Me.chkReadReset8.Tag = "DigIO8"
        Me.chkReadReset8.UseVisualStyleBackColor = True
        '
        'chkReadReset7
        '
        Me.chkReadReset7.AutoSize = True
        Me.chkReadReset7.Location = New System.Drawing.Point(325, 190)
        Me.chkReadReset7.Name = "chkReadReset7"
        Me.chkReadReset7.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset7.TabIndex = 43
        Me.chkReadReset7.Tag = "DigIO7"
        Me.chkReadReset7.UseVisualStyleBackColor = True
        '
        'chkReadReset6
        '
        Me.chkReadReset6.AutoSize = True
        Me.chkReadReset6.Location = New System.Drawing.Point(325, 167)
        Me.chkReadReset6.Name = "chkReadReset6"
        Me.chkReadReset6.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset6.TabIndex = 42
        Me.chkReadReset6.Tag = "DigIO6"
        Me.chkReadReset6.UseVisualStyleBackColor = True
        '
        'chkReadReset5
        '
        Me.chkReadReset5.AutoSize = True
        Me.chkReadReset5.Location = New System.Drawing.Point(325, 144)
        Me.chkReadReset5.Name = "chkReadReset5"
        Me.chkReadReset5.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset5.TabIndex = 41
        Me.chkReadReset5.Tag = "DigIO5"
        Me.chkReadReset5.UseVisualStyleBackColor = True
        '
        'chkReadReset4
        '
        Me.chkReadReset4.AutoSize = True
        Me.chkReadReset4.Location = New System.Drawing.Point(325, 121)
        Me.chkReadReset4.Name = "chkReadReset4"
        Me.chkReadReset4.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset4.TabIndex = 40
        Me.chkReadReset4.Tag = "DigIO4"
        Me.chkReadReset4.UseVisualStyleBackColor = True
        '
        'chkReadReset3
        '
        Me.chkReadReset3.AutoSize = True
        Me.chkReadReset3.Location = New System.Drawing.Point(325, 98)
        Me.chkReadReset3.Name = "chkReadReset3"
        Me.chkReadReset3.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset3.TabIndex = 39
        Me.chkReadReset3.Tag = "DigIO3"
        Me.chkReadReset3.UseVisualStyleBackColor = True
        '
        'chkReadReset2
        '
        Me.chkReadReset2.AutoSize = True
        Me.chkReadReset2.Location = New System.Drawing.Point(325, 75)
        Me.chkReadReset2.Name = "chkReadReset2"
        Me.chkReadReset2.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset2.TabIndex = 38
        Me.chkReadReset2.Tag = "DigIO2"
        Me.chkReadReset2.UseVisualStyleBackColor = True
        '
        'chkReadReset1
        '
        Me.chkReadReset1.AutoSize = True
        Me.chkReadReset1.Location = New System.Drawing.Point(325, 52)
        Me.chkReadReset1.Name = "chkReadReset1"
        Me.chkReadReset1.Size = New System.Drawing.Size(15, 14)
        Me.chkReadReset1.TabIndex = 37
        Me.chkReadReset1.Tag = "DigIO1"
        Me.chkReadReset1.UseVisualStyleBackColor = True
        '
        'lblContatore
        '
        Me.lblContatore.AutoSize = True
        Me.lblContatore.Location = New System.Drawing.Point(176, 27)
        Me.lblContatore.Name = "lblContatore"
        Me.lblContatore.Size = New System.Drawing.Size(53, 13)
        Me.lblContatore.TabIndex = 147
        Me.lblContatore.Text = "Contatore"
        Me.lblContatore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pctDigitalInputValue8
        '
        Me.pctDigitalInputValue8.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue8.Location = New System.Drawing.Point(73, 212)
        Me.pctDigitalInputValue8.Name = "pctDigitalInputValue8"
        Me.pctDigitalInputValue8.Size = New System.Drawing.Size(26, 21)
        Me.pctDigitalInputValue8.TabIndex = 146
        Me.pctDigitalInputValue8.TabStop = False
        Me.pctDigitalInputValue8.Tag = "DigIO8"
        '
        'pctDigitalInputValue7
        '
        Me.pctDigitalInputValue7.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue7.Location = New System.Drawing.Point(73, 189)
        Me.pctDigitalInputValue7.Name = "pctDigitalInputValue7"
        Me.pctDigitalInputValue7.Size = New System.Drawing.Size(26, 21)
        Me.pctDigitalInputValue7.TabIndex = 145
        Me.pctDigitalInputValue7.TabStop = False
        Me.pctDigitalInputValue7.Tag = "DigIO7"
        '
        'pctDigitalInputValue6
        '
        Me.pctDigitalInputValue6.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue6.Location = New System.Drawing.Point(73, 166)
        Me.pctDigitalInputValue6.Name = "pctDigitalInputValue6"
        Me.pctDigitalInputValue6.Size = New System.Drawing.Size(26, 21)
        Me.pctDigitalInputValue6.TabIndex = 144
        Me.pctDigitalInputValue6.TabStop = False
        Me.pctDigitalInputValue6.Tag = "DigIO6"
        '
        'pctDigitalInputValue5
        '
        Me.pctDigitalInputValue5.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue5.Location = New System.Drawing.Point(73, 143)
        Me.pctDigitalInputValue5.Name = "pctDigitalInputValue5"
        Me.pctDigitalInputValue5.Size = New System.Drawing.Size(26, 20)
        Me.pctDigitalInputValue5.TabIndex = 143
        Me.pctDigitalInputValue5.TabStop = False
        Me.pctDigitalInputValue5.Tag = "DigIO5"
        '
        'lblDigitalInput6
        '
        Me.lblDigitalInput6.AutoSize = True
        Me.lblDigitalInput6.Location = New System.Drawing.Point(11, 169)
        Me.lblDigitalInput6.Name = "lblDigitalInput6"
        Me.lblDigitalInput6.Size = New System.Drawing.Size(56, 13)
        Me.lblDigitalInput6.TabIndex = 142
        Me.lblDigitalInput6.Tag = "DigIO6"
        Me.lblDigitalInput6.Text = "Ingresso 6"
        '
        'lblDigitalInput8
        '
        Me.lblDigitalInput8.AutoSize = True
        Me.lblDigitalInput8.Location = New System.Drawing.Point(11, 215)
        Me.lblDigitalInput8.Name = "lblDigitalInput8"
        Me.lblDigitalInput8.Size = New System.Drawing.Size(56, 13)
        Me.lblDigitalInput8.TabIndex = 141
        Me.lblDigitalInput8.Tag = "DigIO8"
        Me.lblDigitalInput8.Text = "Ingresso 8"
        '
        'lblDigitalInput7
        '
        Me.lblDigitalInput7.AutoSize = True
        Me.lblDigitalInput7.Location = New System.Drawing.Point(11, 192)
        Me.lblDigitalInput7.Name = "lblDigitalInput7"
        Me.lblDigitalInput7.Size = New System.Drawing.Size(56, 13)
        Me.lblDigitalInput7.TabIndex = 140
        Me.lblDigitalInput7.Tag = "DigIO7"
        Me.lblDigitalInput7.Text = "Ingresso 7"
        '
        'lblDigitalInput5
        '
        Me.lblDigitalInput5.AutoSize = True
        Me.lblDigitalInput5.Location = New System.Drawing.Point(11, 146)
        Me.lblDigitalInput5.Name = "lblDigitalInput5"
        Me.lblDigitalInput5.Size = New System.Drawing.Size(56, 13)
        Me.lblDigitalInput5.TabIndex = 139
        Me.lblDigitalInput5.Tag = "DigIO5"
        Me.lblDigitalInput5.Text = "Ingresso 5"
        '
        'pctDigitalInputValue4
        '
        Me.pctDigitalInputValue4.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue4.Location = New System.Drawing.Point(73, 120)
        Me.pctDigitalInputValue4.Name = "pctDigitalInputValue4"
        Me.pctDigitalInputValue4.Size = New System.Drawing.Size(26, 21)
        Me.pctDigitalInputValue4.TabIndex = 138
        Me.pctDigitalInputValue4.TabStop = False
        Me.pctDigitalInputValue4.Tag = "DigIO4"
        '
        'pctDigitalInputValue3
        '
        Me.pctDigitalInputValue3.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue3.Location = New System.Drawing.Point(73, 97)
        Me.pctDigitalInputValue3.Name = "pctDigitalInputValue3"
        Me.pctDigitalInputValue3.Size = New System.Drawing.Size(26, 20)
        Me.pctDigitalInputValue3.TabIndex = 137
        Me.pctDigitalInputValue3.TabStop = False
        Me.pctDigitalInputValue3.Tag = "DigIO3"
        '
        'pctDigitalInputValue2
        '
        Me.pctDigitalInputValue2.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue2.Location = New System.Drawing.Point(73, 74)
        Me.pctDigitalInputValue2.Name = "pctDigitalInputValue2"
        Me.pctDigitalInputValue2.Size = New System.Drawing.Size(26, 20)
        Me.pctDigitalInputValue2.TabIndex = 136
        Me.pctDigitalInputValue2.TabStop = False
        Me.pctDigitalInputValue2.Tag = "DigIO2"
        '
        'pctDigitalInputValue1
        '
        Me.pctDigitalInputValue1.BackColor = System.Drawing.Color.Red
        Me.pctDigitalInputValue1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctDigitalInputValue1.Location = New System.Drawing.Point(73, 51)
        Me.pctDigitalInputValue1.Name = "pctDigitalInputValue1"
        Me.pctDigitalInputValue1.Size = New System.Drawing.Size(26, 21)
        Me.pctDigitalInputValue1.TabIndex = 135
        Me.pctDigitalInputValue1.TabStop = False
        Me.pctDigitalInputValue1.Tag = "DigIO1"
        '
        'lblDigitalInput2
        '
        Me.lblDigitalInput2.AutoSize = True
        Me.lblDigitalInput2.Location = New System.Drawing.Point(11, 77)
        Me.lblDigitalInput2.Name = "lblDigitalInput2"
        Me.lblDigitalInput2.Size = New System.Drawing.Size(56, 13)
        Me.lblDigitalInput2.TabIndex = 134
        Me.lblDigitalInput2.Tag = "DigIO2"
        Me.lblDigitalInput2.Text = "Ingresso 2"
        '
        'lblDigitalInput4
        '
        Me.lblDigitalInput4.AutoSize = True
        Me.lblDigitalInput4.Location = New System.Drawing.Point(11, 123)
        Me.lblDigitalInput4.Name = "lblDigitalInput4"
        Me.lblDigitalInput4.Size = New System.Drawing.Size(56, 13)
        Me.lblDigitalInput4.TabIndex = 133
        Me.lblDigitalInput4.Tag = "DigIO4"
        Me.lblDigitalInput4.Text = "Ingresso 4"
        '
        'lblDigitalInput3
        '
        Me.lblDigitalInput3.AutoSize = True
        Me.lblDigitalInput3.Location = New System.Drawing.Point(11, 100)
        Me.lblDigitalInput3.Name = "lblDigitalInput3"
        Me.lblDigitalInput3.Size = New System.Drawing.Size(56, 13)
        Me.lblDigitalInput3.TabIndex = 132
        Me.lblDigitalInput3.Tag = "DigIO3"
        Me.lblDigitalInput3.Text = "Ingresso 3"
        '
        'lblDigitalInput1
        '
        Me.lblDigitalInput1.AutoSize = True
        Me.lblDigitalInput1.Location = New System.Drawing.Point(11, 54)
        Me.lblDigitalInput1.Name = "lblDigitalInput1"
        Me.lblDigitalInput1.Size = New System.Drawing.Size(56, 13)
        Me.lblDigitalInput1.TabIndex = 131
        Me.lblDigitalInput1.Tag = "DigIO1"
        Me.lblDigitalInput1.Text = "Ingresso 1"
        '
        'chkReleInitialStatus2
        '
        Me.chkReleInitialStatus2.AutoSize = True
        Me.chkReleInitialStatus2.Enabled = False
        Me.chkReleInitialStatus2.Location = New System.Drawing.Point(139, 46)
        Me.chkReleInitialStatus2.Name = "chkReleInitialStatus2"
        Me.chkReleInitialStatus2.Size = New System.Drawing.Size(15, 14)
        Me.chkReleInitialStatus2.TabIndex = 54
        Me.chkReleInitialStatus2.Tag = "ReleOUT2"
        Me.chkReleInitialStatus2.UseVisualStyleBackColor = True
        '
        'chkReleInitialStatus1
        '
        Me.chkReleInitialStatus1.AutoSize = True
        Me.chkReleInitialStatus1.Enabled = False
        Me.chkReleInitialStatus1.Location = New System.Drawing.Point(139, 28)
        Me.chkReleInitialStatus1.Name = "chkReleInitialStatus1"
        Me.chkReleInitialStatus1.Size = New System.Drawing.Size(15, 14)
        Me.chkReleInitialStatus1.TabIndex = 53
        Me.chkReleInitialStatus1.Tag = "ReleOUT1"
        Me.chkReleInitialStatus1.UseVisualStyleBackColor = True
        '
        'lblOutputInitialStatus
        '
        Me.lblOutputInitialStatus.AutoSize = True
        Me.lblOutputInitialStatus.Location = New System.Drawing.Point(107, 12)
        Me.lblOutputInitialStatus.Name = "lblOutputInitialStatus"
        Me.lblOutputInitialStatus.Size = New System.Drawing.Size(66, 13)
        Me.lblOutputInitialStatus.TabIndex = 193
        Me.lblOutputInitialStatus.Text = "Stato iniziale"
        Me.lblOutputInitialStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pctReleOutput2
        '
        Me.pctReleOutput2.BackColor = System.Drawing.Color.Red
        Me.pctReleOutput2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctReleOutput2.Enabled = False
        Me.pctReleOutput2.Location = New System.Drawing.Point(84, 47)
        Me.pctReleOutput2.Name = "pctReleOutput2"
        Me.pctReleOutput2.Size = New System.Drawing.Size(39, 13)
        Me.pctReleOutput2.TabIndex = 181
        Me.pctReleOutput2.TabStop = False
        Me.pctReleOutput2.Tag = "ReleOUT2"
        '
        'pctReleOutput1
        '
        Me.pctReleOutput1.BackColor = System.Drawing.Color.Red
        Me.pctReleOutput1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctReleOutput1.Enabled = False
        Me.pctReleOutput1.Location = New System.Drawing.Point(84, 29)
        Me.pctReleOutput1.Name = "pctReleOutput1"
        Me.pctReleOutput1.Size = New System.Drawing.Size(39, 13)
        Me.pctReleOutput1.TabIndex = 180
        Me.pctReleOutput1.TabStop = False
        Me.pctReleOutput1.Tag = "ReleOUT1"
        '
        'lblReleOutput2
        '
        Me.lblReleOutput2.AutoSize = True
        Me.lblReleOutput2.Enabled = False
        Me.lblReleOutput2.Location = New System.Drawing.Point(7, 47)
        Me.lblReleOutput2.Name = "lblReleOutput2"
        Me.lblReleOutput2.Size = New System.Drawing.Size(71, 13)
        Me.lblReleOutput2.TabIndex = 179
        Me.lblReleOutput2.Tag = "ReleOUT2"
        Me.lblReleOutput2.Text = "Uscita Relè 2"
        '
        'lblReleOutput1
        '
        Me.lblReleOutput1.AutoSize = True
        Me.lblReleOutput1.Enabled = False
        Me.lblReleOutput1.Location = New System.Drawing.Point(7, 29)
        Me.lblReleOutput1.Name = "lblReleOutput1"
        Me.lblReleOutput1.Size = New System.Drawing.Size(71, 13)
        Me.lblReleOutput1.TabIndex = 178
        Me.lblReleOutput1.Tag = "ReleOUT1"
        Me.lblReleOutput1.Text = "Uscita Relè 1"
        '
        'tmrLetturaContinua
        '
        Me.tmrLetturaContinua.Interval = 500
        '
        'grpRelayOutputs
        '
        Me.grpRelayOutputs.Controls.Add(Me.pctReleOutput7)
        Me.grpRelayOutputs.Controls.Add(Me.lblReleOutput7)
        Me.grpRelayOutputs.Controls.Add(Me.lblReleOutput8)
        Me.grpRelayOutputs.Controls.Add(Me.pctReleOutput8)
        Me.grpRelayOutputs.Controls.Add(Me.chkReleInitialStatus7)
        Me.grpRelayOutputs.Controls.Add(Me.chkReleInitialStatus8)
        Me.grpRelayOutputs.Controls.Add(Me.pctReleOutput5)
        Me.grpRelayOutputs.Controls.Add(Me.lblReleOutput5)
        Me.grpRelayOutputs.Controls.Add(Me.lblReleOutput6)
        Me.grpRelayOutputs.Controls.Add(Me.pctReleOutput6)
        Me.grpRelayOutputs.Controls.Add(Me.chkReleInitialStatus5)
        Me.grpRelayOutputs.Controls.Add(Me.chkReleInitialStatus6)
        Me.grpRelayOutputs.Controls.Add(Me.pctReleOutput3)
        Me.grpRelayOutputs.Controls.Add(Me.lblReleOutput3)
        Me.grpRelayOutputs.Controls.Add(Me.lblReleOutput4)
        Me.grpRelayOutputs.Controls.Add(Me.pctReleOutput4)
        Me.grpRelayOutputs.Controls.Add(Me.chkReleInitialStatus3)
        Me.grpRelayOutputs.Controls.Add(Me.chkReleInitialStatus4)
        Me.grpRelayOutputs.Controls.Add(Me.pctReleOutput1)
        Me.grpRelayOutputs.Controls.Add(Me.lblReleOutput1)
        Me.grpRelayOutputs.Controls.Add(Me.lblReleOutput2)
        Me.grpRelayOutputs.Controls.Add(Me.pctReleOutput2)
        Me.grpRelayOutputs.Controls.Add(Me.chkReleInitialStatus1)
        Me.grpRelayOutputs.Controls.Add(Me.chkReleInitialStatus2)
        Me.grpRelayOutputs.Controls.Add(Me.lblOutputInitialStatus)
        Me.grpRelayOutputs.Enabled = False
        Me.grpRelayOutputs.Location = New System.Drawing.Point(633, 391)
        Me.grpRelayOutputs.Name = "grpRelayOutputs"
        Me.grpRelayOutputs.Size = New System.Drawing.Size(176, 177)
        Me.grpRelayOutputs.TabIndex = 93
        Me.grpRelayOutputs.TabStop = False
        Me.grpRelayOutputs.Text = "Uscite relè"
        '
        'pctReleOutput7
        '
        Me.pctReleOutput7.BackColor = System.Drawing.Color.Red
        Me.pctReleOutput7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctReleOutput7.Enabled = False
        Me.pctReleOutput7.Location = New System.Drawing.Point(84, 140)
        Me.pctReleOutput7.Name = "pctReleOutput7"
        Me.pctReleOutput7.Size = New System.Drawing.Size(39, 13)
        Me.pctReleOutput7.TabIndex = 210
        Me.pctReleOutput7.TabStop = False
        Me.pctReleOutput7.Tag = "ReleOUT7"
        '
        'lblReleOutput7
        '
        Me.lblReleOutput7.AutoSize = True
        Me.lblReleOutput7.Enabled = False
        Me.lblReleOutput7.Location = New System.Drawing.Point(7, 140)
        Me.lblReleOutput7.Name = "lblReleOutput7"
        Me.lblReleOutput7.Size = New System.Drawing.Size(71, 13)
        Me.lblReleOutput7.TabIndex = 208
        Me.lblReleOutput7.Tag = "ReleOUT7"
        Me.lblReleOutput7.Text = "Uscita Relè 7"
        '
        'lblReleOutput8
        '
        Me.lblReleOutput8.AutoSize = True
        Me.lblReleOutput8.Enabled = False
        Me.lblReleOutput8.Location = New System.Drawing.Point(7, 158)
        Me.lblReleOutput8.Name = "lblReleOutput8"
        Me.lblReleOutput8.Size = New System.Drawing.Size(71, 13)
        Me.lblReleOutput8.TabIndex = 209
        Me.lblReleOutput8.Tag = "ReleOUT8"
        Me.lblReleOutput8.Text = "Uscita Relè 8"
        '
        'pctReleOutput8
        '
        Me.pctReleOutput8.BackColor = System.Drawing.Color.Red
        Me.pctReleOutput8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctReleOutput8.Enabled = False
        Me.pctReleOutput8.Location = New System.Drawing.Point(84, 158)
        Me.pctReleOutput8.Name = "pctReleOutput8"
        Me.pctReleOutput8.Size = New System.Drawing.Size(39, 13)
        Me.pctReleOutput8.TabIndex = 211
        Me.pctReleOutput8.TabStop = False
        Me.pctReleOutput8.Tag = "ReleOUT8"
        '
        'chkReleInitialStatus7
        '
        Me.chkReleInitialStatus7.AutoSize = True
        Me.chkReleInitialStatus7.Enabled = False
        Me.chkReleInitialStatus7.Location = New System.Drawing.Point(139, 139)
        Me.chkReleInitialStatus7.Name = "chkReleInitialStatus7"
        Me.chkReleInitialStatus7.Size = New System.Drawing.Size(15, 14)
        Me.chkReleInitialStatus7.TabIndex = 206
        Me.chkReleInitialStatus7.Tag = "ReleOUT7"
        Me.chkReleInitialStatus7.UseVisualStyleBackColor = True
        '
        'chkReleInitialStatus8
        '
        Me.chkReleInitialStatus8.AutoSize = True
        Me.chkReleInitialStatus8.Enabled = False
        Me.chkReleInitialStatus8.Location = New System.Drawing.Point(139, 157)
        Me.chkReleInitialStatus8.Name = "chkReleInitialStatus8"
        Me.chkReleInitialStatus8.Size = New System.Drawing.Size(15, 14)
        Me.chkReleInitialStatus8.TabIndex = 207
        Me.chkReleInitialStatus8.Tag = "ReleOUT8"
        Me.chkReleInitialStatus8.UseVisualStyleBackColor = True
        '
        'pctReleOutput5
        '
        Me.pctReleOutput5.BackColor = System.Drawing.Color.Red
        Me.pctReleOutput5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctReleOutput5.Enabled = False
        Me.pctReleOutput5.Location = New System.Drawing.Point(84, 103)
        Me.pctReleOutput5.Name = "pctReleOutput5"
        Me.pctReleOutput5.Size = New System.Drawing.Size(39, 13)
        Me.pctReleOutput5.TabIndex = 204
        Me.pctReleOutput5.TabStop = False
        Me.pctReleOutput5.Tag = "ReleOUT5"
        '
        'lblReleOutput5
        '
        Me.lblReleOutput5.AutoSize = True
        Me.lblReleOutput5.Enabled = False
        Me.lblReleOutput5.Location = New System.Drawing.Point(7, 103)
        Me.lblReleOutput5.Name = "lblReleOutput5"
        Me.lblReleOutput5.Size = New System.Drawing.Size(71, 13)
        Me.lblReleOutput5.TabIndex = 202
        Me.lblReleOutput5.Tag = "ReleOUT5"
        Me.lblReleOutput5.Text = "Uscita Relè 5"
        '
        'lblReleOutput6
        '
        Me.lblReleOutput6.AutoSize = True
        Me.lblReleOutput6.Enabled = False
        Me.lblReleOutput6.Location = New System.Drawing.Point(7, 121)
        Me.lblReleOutput6.Name = "lblReleOutput6"
        Me.lblReleOutput6.Size = New System.Drawing.Size(71, 13)
        Me.lblReleOutput6.TabIndex = 203
        Me.lblReleOutput6.Tag = "ReleOUT6"
        Me.lblReleOutput6.Text = "Uscita Relè 6"
        '
        'pctReleOutput6
        '
        Me.pctReleOutput6.BackColor = System.Drawing.Color.Red
        Me.pctReleOutput6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctReleOutput6.Enabled = False
        Me.pctReleOutput6.Location = New System.Drawing.Point(84, 121)
        Me.pctReleOutput6.Name = "pctReleOutput6"
        Me.pctReleOutput6.Size = New System.Drawing.Size(39, 13)
        Me.pctReleOutput6.TabIndex = 205
        Me.pctReleOutput6.TabStop = False
        Me.pctReleOutput6.Tag = "ReleOUT6"
        '
        'chkReleInitialStatus5
        '
        Me.chkReleInitialStatus5.AutoSize = True
        Me.chkReleInitialStatus5.Enabled = False
        Me.chkReleInitialStatus5.Location = New System.Drawing.Point(139, 102)
        Me.chkReleInitialStatus5.Name = "chkReleInitialStatus5"
        Me.chkReleInitialStatus5.Size = New System.Drawing.Size(15, 14)
        Me.chkReleInitialStatus5.TabIndex = 200
        Me.chkReleInitialStatus5.Tag = "ReleOUT5"
        Me.chkReleInitialStatus5.UseVisualStyleBackColor = True
        '
        'chkReleInitialStatus6
        '
        Me.chkReleInitialStatus6.AutoSize = True
        Me.chkReleInitialStatus6.Enabled = False
        Me.chkReleInitialStatus6.Location = New System.Drawing.Point(139, 120)
        Me.chkReleInitialStatus6.Name = "chkReleInitialStatus6"
        Me.chkReleInitialStatus6.Size = New System.Drawing.Size(15, 14)
        Me.chkReleInitialStatus6.TabIndex = 201
        Me.chkReleInitialStatus6.Tag = "ReleOUT6"
        Me.chkReleInitialStatus6.UseVisualStyleBackColor = True
        '
        'pctReleOutput3
        '
        Me.pctReleOutput3.BackColor = System.Drawing.Color.Red
        Me.pctReleOutput3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctReleOutput3.Enabled = False
        Me.pctReleOutput3.Location = New System.Drawing.Point(84, 66)
        Me.pctReleOutput3.Name = "pctReleOutput3"
        Me.pctReleOutput3.Size = New System.Drawing.Size(39, 13)
        Me.pctReleOutput3.TabIndex = 198
        Me.pctReleOutput3.TabStop = False
        Me.pctReleOutput3.Tag = "ReleOUT3"
        '
        'lblReleOutput3
        '
        Me.lblReleOutput3.AutoSize = True
        Me.lblReleOutput3.Enabled = False
        Me.lblReleOutput3.Location = New System.Drawing.Point(7, 66)
        Me.lblReleOutput3.Name = "lblReleOutput3"
        Me.lblReleOutput3.Size = New System.Drawing.Size(71, 13)
        Me.lblReleOutput3.TabIndex = 196
        Me.lblReleOutput3.Tag = "ReleOUT3"
        Me.lblReleOutput3.Text = "Uscita Relè 3"
        '
        'lblReleOutput4
        '
        Me.lblReleOutput4.AutoSize = True
        Me.lblReleOutput4.Enabled = False
        Me.lblReleOutput4.Location = New System.Drawing.Point(7, 84)
        Me.lblReleOutput4.Name = "lblReleOutput4"
        Me.lblReleOutput4.Size = New System.Drawing.Size(71, 13)
        Me.lblReleOutput4.TabIndex = 197
        Me.lblReleOutput4.Tag = "ReleOUT4"
        Me.lblReleOutput4.Text = "Uscita Relè 4"
        '
        'pctReleOutput4
        '
        Me.pctReleOutput4.BackColor = System.Drawing.Color.Red
        Me.pctReleOutput4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctReleOutput4.Enabled = False
        Me.pctReleOutput4.Location = New System.Drawing.Point(84, 84)
        Me.pctReleOutput4.Name = "pctReleOutput4"
        Me.pctReleOutput4.Size = New System.Drawing.Size(39, 13)
        Me.pctReleOutput4.TabIndex = 199
        Me.pctReleOutput4.TabStop = False
        Me.pctReleOutput4.Tag = "ReleOUT4"
        '
        'chkReleInitialStatus3
        '
        Me.chkReleInitialStatus3.AutoSize = True
        Me.chkReleInitialStatus3.Enabled = False
        Me.chkReleInitialStatus3.Location = New System.Drawing.Point(139, 65)
        Me.chkReleInitialStatus3.Name = "chkReleInitialStatus3"
        Me.chkReleInitialStatus3.Size = New System.Drawing.Size(15, 14)
        Me.chkReleInitialStatus3.TabIndex = 194
        Me.chkReleInitialStatus3.Tag = "ReleOUT3"
        Me.chkReleInitialStatus3.UseVisualStyleBackColor = True
        '
        'chkReleInitialStatus4
        '
        Me.chkReleInitialStatus4.AutoSize = True
        Me.chkReleInitialStatus4.Enabled = False
        Me.chkReleInitialStatus4.Location = New System.Drawing.Point(139, 83)
        Me.chkReleInitialStatus4.Name = "chkReleInitialStatus4"
        Me.chkReleInitialStatus4.Size = New System.Drawing.Size(15, 14)
        Me.chkReleInitialStatus4.TabIndex = 195
        Me.chkReleInitialStatus4.Tag = "ReleOUT4"
        Me.chkReleInitialStatus4.UseVisualStyleBackColor = True
        '
        'grpAnalogOutputs
        '
        Me.grpAnalogOutputs.Controls.Add(Me.txtAnalogOutFloatRead1)
        Me.grpAnalogOutputs.Controls.Add(Me.txtAnalogOutFloatRead4)
        Me.grpAnalogOutputs.Controls.Add(Me.txtAnalogOutFloatRead3)
        Me.grpAnalogOutputs.Controls.Add(Me.txtAnalogOutFloatRead2)
        Me.grpAnalogOutputs.Controls.Add(Me.lblAnalogOutFLOAT)
        Me.grpAnalogOutputs.Controls.Add(Me.txtAnalogOutIntRead1)
        Me.grpAnalogOutputs.Controls.Add(Me.txtAnalogOutIntRead4)
        Me.grpAnalogOutputs.Controls.Add(Me.txtAnalogOutIntRead3)
        Me.grpAnalogOutputs.Controls.Add(Me.txtAnalogOutIntRead2)
        Me.grpAnalogOutputs.Controls.Add(Me.lblAnalogOutput2)
        Me.grpAnalogOutputs.Controls.Add(Me.lblAnalogOutput4)
        Me.grpAnalogOutputs.Controls.Add(Me.lblAnalogOutput3)
        Me.grpAnalogOutputs.Controls.Add(Me.lblAnalogOutput1)
        Me.grpAnalogOutputs.Controls.Add(Me.lblAnalogOutINT)
        Me.grpAnalogOutputs.Enabled = False
        Me.grpAnalogOutputs.Location = New System.Drawing.Point(419, 391)
        Me.grpAnalogOutputs.Name = "grpAnalogOutputs"
        Me.grpAnalogOutputs.Size = New System.Drawing.Size(208, 152)
        Me.grpAnalogOutputs.TabIndex = 145
        Me.grpAnalogOutputs.TabStop = False
        Me.grpAnalogOutputs.Text = "Uscite Analogiche"
        '
        'txtAnalogOutFloatRead1
        '
        Me.txtAnalogOutFloatRead1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogOutFloatRead1.Location = New System.Drawing.Point(141, 52)
        Me.txtAnalogOutFloatRead1.Name = "txtAnalogOutFloatRead1"
        Me.txtAnalogOutFloatRead1.ReadOnly = True
        Me.txtAnalogOutFloatRead1.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogOutFloatRead1.TabIndex = 134
        Me.txtAnalogOutFloatRead1.TabStop = False
        Me.txtAnalogOutFloatRead1.Tag = "AnaOUT1"
        '
        'txtAnalogOutFloatRead4
        '
        Me.txtAnalogOutFloatRead4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogOutFloatRead4.Location = New System.Drawing.Point(141, 124)
        Me.txtAnalogOutFloatRead4.Name = "txtAnalogOutFloatRead4"
        Me.txtAnalogOutFloatRead4.ReadOnly = True
        Me.txtAnalogOutFloatRead4.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogOutFloatRead4.TabIndex = 132
        Me.txtAnalogOutFloatRead4.TabStop = False
        Me.txtAnalogOutFloatRead4.Tag = "AnaOUT4"
        '
        'txtAnalogOutFloatRead3
        '
        Me.txtAnalogOutFloatRead3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogOutFloatRead3.Location = New System.Drawing.Point(141, 100)
        Me.txtAnalogOutFloatRead3.Name = "txtAnalogOutFloatRead3"
        Me.txtAnalogOutFloatRead3.ReadOnly = True
        Me.txtAnalogOutFloatRead3.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogOutFloatRead3.TabIndex = 131
        Me.txtAnalogOutFloatRead3.TabStop = False
        Me.txtAnalogOutFloatRead3.Tag = "AnaOUT3"
        '
        'txtAnalogOutFloatRead2
        '
        Me.txtAnalogOutFloatRead2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogOutFloatRead2.Location = New System.Drawing.Point(141, 76)
        Me.txtAnalogOutFloatRead2.Name = "txtAnalogOutFloatRead2"
        Me.txtAnalogOutFloatRead2.ReadOnly = True
        Me.txtAnalogOutFloatRead2.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogOutFloatRead2.TabIndex = 130
        Me.txtAnalogOutFloatRead2.TabStop = False
        Me.txtAnalogOutFloatRead2.Tag = "AnaOUT2"
        '
        'lblAnalogOutFLOAT
        '
        Me.lblAnalogOutFLOAT.Location = New System.Drawing.Point(144, 16)
        Me.lblAnalogOutFLOAT.Name = "lblAnalogOutFLOAT"
        Me.lblAnalogOutFLOAT.Size = New System.Drawing.Size(53, 33)
        Me.lblAnalogOutFLOAT.TabIndex = 133
        Me.lblAnalogOutFLOAT.Text = "Lettura (FLOAT)"
        Me.lblAnalogOutFLOAT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAnalogOutIntRead1
        '
        Me.txtAnalogOutIntRead1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogOutIntRead1.Location = New System.Drawing.Point(75, 52)
        Me.txtAnalogOutIntRead1.Name = "txtAnalogOutIntRead1"
        Me.txtAnalogOutIntRead1.ReadOnly = True
        Me.txtAnalogOutIntRead1.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogOutIntRead1.TabIndex = 105
        Me.txtAnalogOutIntRead1.TabStop = False
        Me.txtAnalogOutIntRead1.Tag = "AnaOUT1"
        '
        'txtAnalogOutIntRead4
        '
        Me.txtAnalogOutIntRead4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogOutIntRead4.Location = New System.Drawing.Point(75, 124)
        Me.txtAnalogOutIntRead4.Name = "txtAnalogOutIntRead4"
        Me.txtAnalogOutIntRead4.ReadOnly = True
        Me.txtAnalogOutIntRead4.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogOutIntRead4.TabIndex = 3
        Me.txtAnalogOutIntRead4.TabStop = False
        Me.txtAnalogOutIntRead4.Tag = "AnaOUT4"
        '
        'txtAnalogOutIntRead3
        '
        Me.txtAnalogOutIntRead3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogOutIntRead3.Location = New System.Drawing.Point(75, 100)
        Me.txtAnalogOutIntRead3.Name = "txtAnalogOutIntRead3"
        Me.txtAnalogOutIntRead3.ReadOnly = True
        Me.txtAnalogOutIntRead3.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogOutIntRead3.TabIndex = 2
        Me.txtAnalogOutIntRead3.TabStop = False
        Me.txtAnalogOutIntRead3.Tag = "AnaOUT3"
        '
        'txtAnalogOutIntRead2
        '
        Me.txtAnalogOutIntRead2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogOutIntRead2.Location = New System.Drawing.Point(75, 76)
        Me.txtAnalogOutIntRead2.Name = "txtAnalogOutIntRead2"
        Me.txtAnalogOutIntRead2.ReadOnly = True
        Me.txtAnalogOutIntRead2.Size = New System.Drawing.Size(56, 20)
        Me.txtAnalogOutIntRead2.TabIndex = 1
        Me.txtAnalogOutIntRead2.TabStop = False
        Me.txtAnalogOutIntRead2.Tag = "AnaOUT2"
        '
        'lblAnalogOutput2
        '
        Me.lblAnalogOutput2.AutoSize = True
        Me.lblAnalogOutput2.Location = New System.Drawing.Point(6, 79)
        Me.lblAnalogOutput2.Name = "lblAnalogOutput2"
        Me.lblAnalogOutput2.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalogOutput2.TabIndex = 70
        Me.lblAnalogOutput2.Tag = "AnaOUT2"
        Me.lblAnalogOutput2.Text = "Analogico 2"
        '
        'lblAnalogOutput4
        '
        Me.lblAnalogOutput4.AutoSize = True
        Me.lblAnalogOutput4.Location = New System.Drawing.Point(6, 127)
        Me.lblAnalogOutput4.Name = "lblAnalogOutput4"
        Me.lblAnalogOutput4.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalogOutput4.TabIndex = 65
        Me.lblAnalogOutput4.Tag = "AnaOUT4"
        Me.lblAnalogOutput4.Text = "Analogico 4"
        '
        'lblAnalogOutput3
        '
        Me.lblAnalogOutput3.AutoSize = True
        Me.lblAnalogOutput3.Location = New System.Drawing.Point(6, 103)
        Me.lblAnalogOutput3.Name = "lblAnalogOutput3"
        Me.lblAnalogOutput3.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalogOutput3.TabIndex = 60
        Me.lblAnalogOutput3.Tag = "AnaOUT3"
        Me.lblAnalogOutput3.Text = "Analogico 3"
        '
        'lblAnalogOutput1
        '
        Me.lblAnalogOutput1.AutoSize = True
        Me.lblAnalogOutput1.Location = New System.Drawing.Point(6, 55)
        Me.lblAnalogOutput1.Name = "lblAnalogOutput1"
        Me.lblAnalogOutput1.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalogOutput1.TabIndex = 55
        Me.lblAnalogOutput1.Tag = "AnaOUT1"
        Me.lblAnalogOutput1.Text = "Analogico 1"
        '
        'lblAnalogOutINT
        '
        Me.lblAnalogOutINT.Location = New System.Drawing.Point(82, 16)
        Me.lblAnalogOutINT.Name = "lblAnalogOutINT"
        Me.lblAnalogOutINT.Size = New System.Drawing.Size(40, 33)
        Me.lblAnalogOutINT.TabIndex = 30
        Me.lblAnalogOutINT.Text = "Lettura (INT)"
        Me.lblAnalogOutINT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrBlinkScriviGeneral
        '
        Me.tmrBlinkScriviGeneral.Interval = 750
        '
        'tmrBlinkScriviStrum
        '
        Me.tmrBlinkScriviStrum.Interval = 750
        '
        'frmConfigStrumento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 576)
        Me.Controls.Add(Me.grpAnalogOutputs)
        Me.Controls.Add(Me.grpRelayOutputs)
        Me.Controls.Add(Me.grpDigitali)
        Me.Controls.Add(Me.grpGeneralConfig)
        Me.Controls.Add(Me.grpAnalogiche)
        Me.Controls.Add(Me.lblCommStatus)
        Me.Controls.Add(Me.cmdDoRead)
        Me.Controls.Add(Me.cmdDoWrite)
        Me.Controls.Add(Me.cmdDoContinuousRead)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmConfigStrumento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Epik Easy Configurator"
        Me.grpGeneralConfig.ResumeLayout(False)
        Me.grpGeneralConfig.PerformLayout()
        CType(Me.pctInitState, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAnalogiche.ResumeLayout(False)
        Me.grpAnalogiche.PerformLayout()
        CType(Me.pctAnalogOverload8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctAnalogOverload7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctAnalogOverload6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctAnalogOverload5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctAnalogOverload4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctAnalogOverload3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctAnalogOverload2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctAnalogOverload1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDigitali.ResumeLayout(False)
        Me.grpDigitali.PerformLayout()
        CType(Me.pctDigitalInputValue16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDigitalInputValue1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctReleOutput2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctReleOutput1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRelayOutputs.ResumeLayout(False)
        Me.grpRelayOutputs.PerformLayout()
        CType(Me.pctReleOutput7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctReleOutput8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctReleOutput5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctReleOutput6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctReleOutput3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctReleOutput4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAnalogOutputs.ResumeLayout(False)
        Me.grpAnalogOutputs.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpGeneralConfig As System.Windows.Forms.GroupBox
    Friend WithEvents txtConfigModbusAddress As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblIndirizzoModbus As System.Windows.Forms.Label
    Friend WithEvents cmbConfigParita As System.Windows.Forms.ComboBox
    Friend WithEvents lblParità As System.Windows.Forms.Label
    Friend WithEvents cmbConfigBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents lblBaudRate As System.Windows.Forms.Label
    Friend WithEvents grpAnalogiche As System.Windows.Forms.GroupBox
    Friend WithEvents txtAnalogIntRead4 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogIntRead3 As System.Windows.Forms.TextBox
    Friend WithEvents lblLimiteSuperiore As System.Windows.Forms.Label
    Friend WithEvents txtAnalogIntRead2 As System.Windows.Forms.TextBox
    Friend WithEvents lblLimiteInferiore As System.Windows.Forms.Label
    Friend WithEvents lblAnalogInput2 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogInput4 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogInput3 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogInput1 As System.Windows.Forms.Label
    Friend WithEvents cmdConfigScrivi As System.Windows.Forms.Button
    Friend WithEvents txtAnalogIntRead1 As System.Windows.Forms.TextBox
    Friend WithEvents lblLetturaINT As System.Windows.Forms.Label
    Friend WithEvents cmdConfigLeggi As System.Windows.Forms.Button
    Friend WithEvents chkAnalogLimit As System.Windows.Forms.CheckBox
    Friend WithEvents grpDigitali As System.Windows.Forms.GroupBox
    Friend WithEvents pctDigitalInputValue1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDigitalInput1 As System.Windows.Forms.Label
    Friend WithEvents pctDigitalInputValue8 As System.Windows.Forms.PictureBox
    Friend WithEvents pctDigitalInputValue7 As System.Windows.Forms.PictureBox
    Friend WithEvents pctDigitalInputValue6 As System.Windows.Forms.PictureBox
    Friend WithEvents pctDigitalInputValue5 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDigitalInput6 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalInput8 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalInput7 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalInput5 As System.Windows.Forms.Label
    Friend WithEvents pctDigitalInputValue4 As System.Windows.Forms.PictureBox
    Friend WithEvents pctDigitalInputValue3 As System.Windows.Forms.PictureBox
    Friend WithEvents pctDigitalInputValue2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDigitalInput2 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalInput4 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalInput3 As System.Windows.Forms.Label
    Friend WithEvents cmdDoWrite As System.Windows.Forms.Button
    Friend WithEvents cmdDoRead As System.Windows.Forms.Button
    Friend WithEvents chkReadReset8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadReset7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadReset6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadReset5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadReset4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadReset3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadReset2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadReset1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblResetOnRead As System.Windows.Forms.Label
    Friend WithEvents lblContatore As System.Windows.Forms.Label
    Friend WithEvents cmdDoContinuousRead As System.Windows.Forms.Button
    Friend WithEvents cmbFronteInput8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFronteInput7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFronteInput6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFronteInput5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFronteInput4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFronteInput3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFronteInput2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblFronteConteggio As System.Windows.Forms.Label
    Friend WithEvents cmbFronteInput1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdResetErrorCount As System.Windows.Forms.Button
    Friend WithEvents txtComErrorCount As System.Windows.Forms.TextBox
    Friend WithEvents lblErrorCounter As System.Windows.Forms.Label
    Friend WithEvents pctReleOutput2 As System.Windows.Forms.PictureBox
    Friend WithEvents pctReleOutput1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblReleOutput2 As System.Windows.Forms.Label
    Friend WithEvents lblReleOutput1 As System.Windows.Forms.Label

    Friend WithEvents pctInitState As System.Windows.Forms.PictureBox
    Friend WithEvents lblStatoInit As System.Windows.Forms.Label
    Friend WithEvents lblOverload As System.Windows.Forms.Label
    Friend WithEvents pctAnalogOverload4 As System.Windows.Forms.PictureBox
    Friend WithEvents pctAnalogOverload3 As System.Windows.Forms.PictureBox
    Friend WithEvents pctAnalogOverload2 As System.Windows.Forms.PictureBox
    Friend WithEvents pctAnalogOverload1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtAnalogFloatRead1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogFloatRead4 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogFloatRead3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogFloatRead2 As System.Windows.Forms.TextBox
    Friend WithEvents lblLetturaFLOAT As System.Windows.Forms.Label
    Friend WithEvents chkOutputStartState8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputStartState7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputStartState6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputStartState5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputStartState4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputStartState3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputStartState2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputStartState1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblOutputStartState As System.Windows.Forms.Label
    Friend WithEvents chkReleInitialStatus2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReleInitialStatus1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblOutputInitialStatus As System.Windows.Forms.Label
    Friend WithEvents txtFreq8 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq5 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq7 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq6 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq1 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq4 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq3 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq2 As System.Windows.Forms.TextBox
    Friend WithEvents lblFrequency As System.Windows.Forms.Label
    Friend WithEvents cmdResetStrumento As System.Windows.Forms.Button
    Friend WithEvents cmdAvviaCalibrazione As System.Windows.Forms.Button
    Friend WithEvents txtTemperatura As System.Windows.Forms.TextBox
    Friend WithEvents lblTemperatura As System.Windows.Forms.Label
    Friend WithEvents lblTipoIngresso As System.Windows.Forms.Label
    Friend WithEvents cmbAnalogInputType As System.Windows.Forms.ComboBox
    Friend WithEvents tmrLetturaContinua As System.Windows.Forms.Timer
    Friend WithEvents txtHighLimit4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtHighLimit3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtHighLimit2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtHighLimit1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLowLimit4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLowLimit3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLowLimit2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLowLimit1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblHelpText As System.Windows.Forms.Label
    Friend WithEvents txtCounter8 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCounter7 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCounter6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCounter5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCounter4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCounter3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCounter2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCounter1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCostTempoFiltroIIR As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblCostTempoFiltroIIR As System.Windows.Forms.Label
    Friend WithEvents lblCommStatus As System.Windows.Forms.Label
    Friend WithEvents txtCounter16 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCounter15 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCounter14 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCounter13 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCounter12 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCounter11 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCounter10 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCounter9 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents chkOutputStartState16 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputStartState15 As System.Windows.Forms.CheckBox

    Friend WithEvents chkOutputStartState14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputStartState13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputStartState12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputStartState11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputStartState10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputStartState9 As System.Windows.Forms.CheckBox
    Friend WithEvents txtFreq16 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq13 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq15 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq14 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq9 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq12 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq11 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq10 As System.Windows.Forms.TextBox
    Friend WithEvents cmbFronteInput16 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFronteInput15 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFronteInput14 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFronteInput13 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFronteInput12 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFronteInput11 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFronteInput10 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFronteInput9 As System.Windows.Forms.ComboBox
    Friend WithEvents chkReadReset16 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadReset15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadReset14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadReset13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadReset12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadReset11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadReset10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadReset9 As System.Windows.Forms.CheckBox
    Friend WithEvents pctDigitalInputValue16 As System.Windows.Forms.PictureBox
    Friend WithEvents pctDigitalInputValue15 As System.Windows.Forms.PictureBox
    Friend WithEvents pctDigitalInputValue14 As System.Windows.Forms.PictureBox
    Friend WithEvents pctDigitalInputValue13 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDigitalInput14 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalInput16 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalInput15 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalInput13 As System.Windows.Forms.Label
    Friend WithEvents pctDigitalInputValue12 As System.Windows.Forms.PictureBox
    Friend WithEvents pctDigitalInputValue11 As System.Windows.Forms.PictureBox
    Friend WithEvents pctDigitalInputValue10 As System.Windows.Forms.PictureBox
    Friend WithEvents pctDigitalInputValue9 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDigitalInput10 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalInput12 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalInput11 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalInput9 As System.Windows.Forms.Label
    Friend WithEvents txtHighLimit8 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtHighLimit7 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtHighLimit6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtHighLimit5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLowLimit8 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLowLimit7 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLowLimit6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLowLimit5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents pctAnalogOverload8 As System.Windows.Forms.PictureBox
    Friend WithEvents pctAnalogOverload7 As System.Windows.Forms.PictureBox
    Friend WithEvents pctAnalogOverload6 As System.Windows.Forms.PictureBox
    Friend WithEvents pctAnalogOverload5 As System.Windows.Forms.PictureBox
    Friend WithEvents txtAnalogFloatRead5 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogFloatRead8 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogFloatRead7 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogFloatRead6 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogIntRead5 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogIntRead8 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogIntRead7 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogIntRead6 As System.Windows.Forms.TextBox
    Friend WithEvents lblAnalogInput6 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogInput8 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogInput7 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogInput5 As System.Windows.Forms.Label
    Friend WithEvents grpRelayOutputs As System.Windows.Forms.GroupBox

    Friend WithEvents grpAnalogOutputs As System.Windows.Forms.GroupBox
    Friend WithEvents txtAnalogOutFloatRead1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogOutFloatRead4 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogOutFloatRead3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogOutFloatRead2 As System.Windows.Forms.TextBox
    Friend WithEvents lblAnalogOutFLOAT As System.Windows.Forms.Label
    Friend WithEvents txtAnalogOutIntRead1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogOutIntRead4 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogOutIntRead3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogOutIntRead2 As System.Windows.Forms.TextBox
    Friend WithEvents lblAnalogOutput2 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogOutput4 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogOutput3 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogOutput1 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogOutINT As System.Windows.Forms.Label
    Friend WithEvents pctReleOutput7 As System.Windows.Forms.PictureBox
    Friend WithEvents lblReleOutput7 As System.Windows.Forms.Label
    Friend WithEvents lblReleOutput8 As System.Windows.Forms.Label
    Friend WithEvents pctReleOutput8 As System.Windows.Forms.PictureBox
    Friend WithEvents chkReleInitialStatus7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReleInitialStatus8 As System.Windows.Forms.CheckBox
    Friend WithEvents pctReleOutput5 As System.Windows.Forms.PictureBox
    Friend WithEvents lblReleOutput5 As System.Windows.Forms.Label
    Friend WithEvents lblReleOutput6 As System.Windows.Forms.Label
    Friend WithEvents pctReleOutput6 As System.Windows.Forms.PictureBox
    Friend WithEvents chkReleInitialStatus5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReleInitialStatus6 As System.Windows.Forms.CheckBox
    Friend WithEvents pctReleOutput3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblReleOutput3 As System.Windows.Forms.Label
    Friend WithEvents lblReleOutput4 As System.Windows.Forms.Label
    Friend WithEvents pctReleOutput4 As System.Windows.Forms.PictureBox
    Friend WithEvents chkReleInitialStatus3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReleInitialStatus4 As System.Windows.Forms.CheckBox
    Friend WithEvents lblIndirizzoIP As System.Windows.Forms.Label
    Friend WithEvents txtConfigIPAddress As System.Windows.Forms.TextBox
    Friend WithEvents chkCJC As System.Windows.Forms.CheckBox
    Friend WithEvents tmrBlinkScriviGeneral As System.Windows.Forms.Timer
    Friend WithEvents tmrBlinkScriviStrum As System.Windows.Forms.Timer
End Class

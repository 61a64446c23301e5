Partial Class frmConfigConvertitore
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigConvertitore))
        Me.grpGeneralConfig = New System.Windows.Forms.GroupBox()
        Me.txtTempoFiltroAntirimbalzo = New System.Windows.Forms.TextBox()
        Me.grpCalibrazione = New System.Windows.Forms.GroupBox()
        Me.cmdCalibraUscite = New System.Windows.Forms.Button()
        Me.cmdCalibraIngressi = New System.Windows.Forms.Button()
        Me.lblTempoFiltroAntiRimbalzo = New System.Windows.Forms.Label()
        Me.txtCostTempoFiltroIIR = New System.Windows.Forms.MaskedTextBox()
        Me.lblCostTempoFiltroIIR = New System.Windows.Forms.Label()
        Me.cmdResetStrumento = New System.Windows.Forms.Button()
        Me.txtConfigModbusAddress = New System.Windows.Forms.MaskedTextBox()
        Me.lblIndirizzoModbus = New System.Windows.Forms.Label()
        Me.cmbConfigParita = New System.Windows.Forms.ComboBox()
        Me.lblParità = New System.Windows.Forms.Label()
        Me.cmbConfigBaudRate = New System.Windows.Forms.ComboBox()
        Me.lblBaudRate = New System.Windows.Forms.Label()
        Me.lblCommStatus = New System.Windows.Forms.Label()
        Me.cmdDoContinuousRead = New System.Windows.Forms.Button()
        Me.cmdDoWrite = New System.Windows.Forms.Button()
        Me.cmdDoRead = New System.Windows.Forms.Button()
        Me.tmrLetturaContinua = New System.Windows.Forms.Timer(Me.components)
        Me.grpUscite = New System.Windows.Forms.GroupBox()
        Me.cmbWireBreak = New System.Windows.Forms.ComboBox()
        Me.lblWireBreak = New System.Windows.Forms.Label()
        Me.lblOutputIS = New System.Windows.Forms.Label()
        Me.lblOutputFreqUM = New System.Windows.Forms.Label()
        Me.lblOutputCurrUM4 = New System.Windows.Forms.Label()
        Me.lblOutputCurrUM3 = New System.Windows.Forms.Label()
        Me.lblOutputTensUM2 = New System.Windows.Forms.Label()
        Me.lblOutputCurrUM2 = New System.Windows.Forms.Label()
        Me.lblOutputTensUM1 = New System.Windows.Forms.Label()
        Me.lblOutputCurrUM1 = New System.Windows.Forms.Label()
        Me.cmbOutputInversCurr4 = New System.Windows.Forms.ComboBox()
        Me.cmbOutputInversCurr3 = New System.Windows.Forms.ComboBox()
        Me.txtOutputFreqVal = New System.Windows.Forms.TextBox()
        Me.txtOutputCurrVal4 = New System.Windows.Forms.TextBox()
        Me.txtOutputCurrVal3 = New System.Windows.Forms.TextBox()
        Me.txtOutputFreqFS = New System.Windows.Forms.TextBox()
        Me.txtOutputCurrFS4 = New System.Windows.Forms.TextBox()
        Me.txtOutputCurrFS3 = New System.Windows.Forms.TextBox()
        Me.txtOutputFreqIS = New System.Windows.Forms.TextBox()
        Me.txtOutputCurrIS4 = New System.Windows.Forms.TextBox()
        Me.txtOutputCurrIS3 = New System.Windows.Forms.TextBox()
        Me.lblOutputCurr3 = New System.Windows.Forms.Label()
        Me.lblOutputFreq = New System.Windows.Forms.Label()
        Me.lblOutputCurr4 = New System.Windows.Forms.Label()
        Me.cmbOutputInversTens2 = New System.Windows.Forms.ComboBox()
        Me.cmbOutputInversCurr2 = New System.Windows.Forms.ComboBox()
        Me.cmbOutputInversTens1 = New System.Windows.Forms.ComboBox()
        Me.cmbOutputInversCurr1 = New System.Windows.Forms.ComboBox()
        Me.txtOutputCurrVal1 = New System.Windows.Forms.TextBox()
        Me.txtOutputTensVal2 = New System.Windows.Forms.TextBox()
        Me.txtOutputCurrVal2 = New System.Windows.Forms.TextBox()
        Me.txtOutputTensVal1 = New System.Windows.Forms.TextBox()
        Me.lblOutputValue = New System.Windows.Forms.Label()
        Me.txtOutputCurrFS1 = New System.Windows.Forms.TextBox()
        Me.txtOutputTensFS2 = New System.Windows.Forms.TextBox()
        Me.txtOutputCurrFS2 = New System.Windows.Forms.TextBox()
        Me.txtOutputTensFS1 = New System.Windows.Forms.TextBox()
        Me.lblOutputFS = New System.Windows.Forms.Label()
        Me.txtOutputCurrIS1 = New System.Windows.Forms.TextBox()
        Me.txtOutputTensIS2 = New System.Windows.Forms.TextBox()
        Me.txtOutputCurrIS2 = New System.Windows.Forms.TextBox()
        Me.txtOutputTensIS1 = New System.Windows.Forms.TextBox()
        Me.lblOutputTens1 = New System.Windows.Forms.Label()
        Me.lblOutputTens2 = New System.Windows.Forms.Label()
        Me.lblOutputCurr2 = New System.Windows.Forms.Label()
        Me.lblOutputCurr1 = New System.Windows.Forms.Label()
        Me.lblOutputInvers = New System.Windows.Forms.Label()
        Me.lblLetturaFLOAT = New System.Windows.Forms.Label()
        Me.lblInput1 = New System.Windows.Forms.Label()
        Me.lblInput3 = New System.Windows.Forms.Label()
        Me.lblInput4 = New System.Windows.Forms.Label()
        Me.txtInputRead2 = New System.Windows.Forms.TextBox()
        Me.txtInputRead3 = New System.Windows.Forms.TextBox()
        Me.txtInputRead4 = New System.Windows.Forms.TextBox()
        Me.txtInputRead1 = New System.Windows.Forms.TextBox()
        Me.pctOverload1 = New System.Windows.Forms.PictureBox()
        Me.pctOverload2 = New System.Windows.Forms.PictureBox()
        Me.pctOverload3 = New System.Windows.Forms.PictureBox()
        Me.pctOverload4 = New System.Windows.Forms.PictureBox()
        Me.lblOverload = New System.Windows.Forms.Label()
        Me.lblInput5 = New System.Windows.Forms.Label()
        Me.lblInput6 = New System.Windows.Forms.Label()
        Me.txtInputRead6 = New System.Windows.Forms.TextBox()
        Me.txtInputRead5 = New System.Windows.Forms.TextBox()
        Me.pctOverload5 = New System.Windows.Forms.PictureBox()
        Me.pctOverload6 = New System.Windows.Forms.PictureBox()
        Me.grpIngressi = New System.Windows.Forms.GroupBox()
        Me.lblInputUM6 = New System.Windows.Forms.Label()
        Me.lblInputUM5 = New System.Windows.Forms.Label()
        Me.lblInputUM4 = New System.Windows.Forms.Label()
        Me.lblInputUM3 = New System.Windows.Forms.Label()
        Me.lblInputUM2 = New System.Windows.Forms.Label()
        Me.lblInputUM1 = New System.Windows.Forms.Label()
        Me.lblInput2 = New System.Windows.Forms.Label()
        Me.txtTrelease = New System.Windows.Forms.TextBox()
        Me.txtSoglia = New System.Windows.Forms.TextBox()
        Me.txtTattacco = New System.Windows.Forms.TextBox()
        Me.txtIsteresi = New System.Windows.Forms.TextBox()
        Me.lblUMTAttacco = New System.Windows.Forms.Label()
        Me.lblUMFS = New System.Windows.Forms.Label()
        Me.lblUMSoglia = New System.Windows.Forms.Label()
        Me.lblUMTRelease = New System.Windows.Forms.Label()
        Me.cmbTipoSoglia = New System.Windows.Forms.ComboBox()
        Me.lblTRelease = New System.Windows.Forms.Label()
        Me.lblTAttacco = New System.Windows.Forms.Label()
        Me.lblIsteresi = New System.Windows.Forms.Label()
        Me.lblSoglia = New System.Windows.Forms.Label()
        Me.lblTipo = New System.Windows.Forms.Label()
        Me.grpConfigAllarmi = New System.Windows.Forms.GroupBox()
        Me.pctStrumEpik = New System.Windows.Forms.PictureBox()
        Me.tabConfigIngressi = New System.Windows.Forms.TabControl()
        Me.tabCfgIn1 = New System.Windows.Forms.TabPage()
        Me.chkMisuraRes2fili1 = New System.Windows.Forms.CheckBox()
        Me.chkCompensGiuntoFreddo1 = New System.Windows.Forms.CheckBox()
        Me.txtFondoScala1 = New System.Windows.Forms.TextBox()
        Me.txtInizioScala1 = New System.Windows.Forms.TextBox()
        Me.cmbIngressoSelezionato1 = New System.Windows.Forms.ComboBox()
        Me.lblFondoScala1 = New System.Windows.Forms.Label()
        Me.lblInizioScala1 = New System.Windows.Forms.Label()
        Me.lblIngressoSelezionato1 = New System.Windows.Forms.Label()
        Me.lblUMFondoScala1 = New System.Windows.Forms.Label()
        Me.lblUMInizioScala1 = New System.Windows.Forms.Label()
        Me.tabCfgIn2 = New System.Windows.Forms.TabPage()
        Me.chkMisuraRes2fili2 = New System.Windows.Forms.CheckBox()
        Me.chkCompensGiuntoFreddo2 = New System.Windows.Forms.CheckBox()
        Me.txtFondoScala2 = New System.Windows.Forms.TextBox()
        Me.txtInizioScala2 = New System.Windows.Forms.TextBox()
        Me.cmbIngressoSelezionato2 = New System.Windows.Forms.ComboBox()
        Me.lblFondoScala2 = New System.Windows.Forms.Label()
        Me.lblInizioScala2 = New System.Windows.Forms.Label()
        Me.lblIngressoSelezionato2 = New System.Windows.Forms.Label()
        Me.lblUMFondoScala2 = New System.Windows.Forms.Label()
        Me.lblUMInizioScala2 = New System.Windows.Forms.Label()
        Me.grpCanMatematico = New System.Windows.Forms.GroupBox()
        Me.lblFunzMatematica = New System.Windows.Forms.Label()
        Me.lblInizioScalaMAT = New System.Windows.Forms.Label()
        Me.txtInizioScalaMAT = New System.Windows.Forms.TextBox()
        Me.lblFondoScalaMAT = New System.Windows.Forms.Label()
        Me.cmbFunzMatematica = New System.Windows.Forms.ComboBox()
        Me.txtFondoScalaMAT = New System.Windows.Forms.TextBox()
        Me.grpGeneralConfig.SuspendLayout()
        Me.grpCalibrazione.SuspendLayout()
        Me.grpUscite.SuspendLayout()
        CType(Me.pctOverload1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctOverload2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctOverload3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctOverload4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctOverload5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctOverload6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpIngressi.SuspendLayout()
        Me.grpConfigAllarmi.SuspendLayout()
        CType(Me.pctStrumEpik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabConfigIngressi.SuspendLayout()
        Me.tabCfgIn1.SuspendLayout()
        Me.tabCfgIn2.SuspendLayout()
        Me.grpCanMatematico.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpGeneralConfig
        '
        Me.grpGeneralConfig.Controls.Add(Me.txtTempoFiltroAntirimbalzo)
        Me.grpGeneralConfig.Controls.Add(Me.grpCalibrazione)
        Me.grpGeneralConfig.Controls.Add(Me.lblTempoFiltroAntiRimbalzo)
        Me.grpGeneralConfig.Controls.Add(Me.txtCostTempoFiltroIIR)
        Me.grpGeneralConfig.Controls.Add(Me.lblCostTempoFiltroIIR)
        Me.grpGeneralConfig.Controls.Add(Me.cmdResetStrumento)
        Me.grpGeneralConfig.Controls.Add(Me.txtConfigModbusAddress)
        Me.grpGeneralConfig.Controls.Add(Me.lblIndirizzoModbus)
        Me.grpGeneralConfig.Controls.Add(Me.cmbConfigParita)
        Me.grpGeneralConfig.Controls.Add(Me.lblParità)
        Me.grpGeneralConfig.Controls.Add(Me.cmbConfigBaudRate)
        Me.grpGeneralConfig.Controls.Add(Me.lblBaudRate)
        Me.grpGeneralConfig.Location = New System.Drawing.Point(3, 5)
        Me.grpGeneralConfig.Name = "grpGeneralConfig"
        Me.grpGeneralConfig.Size = New System.Drawing.Size(424, 118)
        Me.grpGeneralConfig.TabIndex = 92
        Me.grpGeneralConfig.TabStop = False
        Me.grpGeneralConfig.Text = "Configurazioni Generali"
        '
        'txtTempoFiltroAntirimbalzo
        '
        Me.txtTempoFiltroAntirimbalzo.BackColor = System.Drawing.SystemColors.Window
        Me.txtTempoFiltroAntirimbalzo.Location = New System.Drawing.Point(171, 85)
        Me.txtTempoFiltroAntirimbalzo.Name = "txtTempoFiltroAntirimbalzo"
        Me.txtTempoFiltroAntirimbalzo.Size = New System.Drawing.Size(62, 20)
        Me.txtTempoFiltroAntirimbalzo.TabIndex = 5
        Me.txtTempoFiltroAntirimbalzo.TabStop = False
        Me.txtTempoFiltroAntirimbalzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grpCalibrazione
        '
        Me.grpCalibrazione.Controls.Add(Me.cmdCalibraUscite)
        Me.grpCalibrazione.Controls.Add(Me.cmdCalibraIngressi)
        Me.grpCalibrazione.Enabled = False
        Me.grpCalibrazione.Location = New System.Drawing.Point(11, 68)
        Me.grpCalibrazione.Name = "grpCalibrazione"
        Me.grpCalibrazione.Size = New System.Drawing.Size(151, 44)
        Me.grpCalibrazione.TabIndex = 147
        Me.grpCalibrazione.TabStop = False
        Me.grpCalibrazione.Text = "Calibrazione"
        '
        'cmdCalibraUscite
        '
        Me.cmdCalibraUscite.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCalibraUscite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalibraUscite.ForeColor = System.Drawing.Color.Red
        Me.cmdCalibraUscite.Location = New System.Drawing.Point(78, 15)
        Me.cmdCalibraUscite.Name = "cmdCalibraUscite"
        Me.cmdCalibraUscite.Size = New System.Drawing.Size(70, 25)
        Me.cmdCalibraUscite.TabIndex = 11
        Me.cmdCalibraUscite.Text = "Uscite"
        Me.cmdCalibraUscite.UseVisualStyleBackColor = False
        '
        'cmdCalibraIngressi
        '
        Me.cmdCalibraIngressi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCalibraIngressi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalibraIngressi.ForeColor = System.Drawing.Color.Red
        Me.cmdCalibraIngressi.Location = New System.Drawing.Point(6, 15)
        Me.cmdCalibraIngressi.Name = "cmdCalibraIngressi"
        Me.cmdCalibraIngressi.Size = New System.Drawing.Size(70, 25)
        Me.cmdCalibraIngressi.TabIndex = 10
        Me.cmdCalibraIngressi.Text = "Ingressi"
        Me.cmdCalibraIngressi.UseVisualStyleBackColor = False
        '
        'lblTempoFiltroAntiRimbalzo
        '
        Me.lblTempoFiltroAntiRimbalzo.Location = New System.Drawing.Point(171, 55)
        Me.lblTempoFiltroAntiRimbalzo.Name = "lblTempoFiltroAntiRimbalzo"
        Me.lblTempoFiltroAntiRimbalzo.Size = New System.Drawing.Size(65, 30)
        Me.lblTempoFiltroAntiRimbalzo.TabIndex = 151
        Me.lblTempoFiltroAntiRimbalzo.Text = "Tempo filtro antirimbalzo"
        '
        'txtCostTempoFiltroIIR
        '
        Me.txtCostTempoFiltroIIR.Location = New System.Drawing.Point(254, 85)
        Me.txtCostTempoFiltroIIR.Mask = "9999"
        Me.txtCostTempoFiltroIIR.Name = "txtCostTempoFiltroIIR"
        Me.txtCostTempoFiltroIIR.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCostTempoFiltroIIR.Size = New System.Drawing.Size(72, 20)
        Me.txtCostTempoFiltroIIR.TabIndex = 6
        Me.txtCostTempoFiltroIIR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCostTempoFiltroIIR.ValidatingType = GetType(Integer)
        '
        'lblCostTempoFiltroIIR
        '
        Me.lblCostTempoFiltroIIR.Location = New System.Drawing.Point(251, 28)
        Me.lblCostTempoFiltroIIR.Name = "lblCostTempoFiltroIIR"
        Me.lblCostTempoFiltroIIR.Size = New System.Drawing.Size(77, 54)
        Me.lblCostTempoFiltroIIR.TabIndex = 149
        Me.lblCostTempoFiltroIIR.Text = "Costante di tempo filtro IIR (50-3000 millisecondi)"
        Me.lblCostTempoFiltroIIR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdResetStrumento
        '
        Me.cmdResetStrumento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdResetStrumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdResetStrumento.ForeColor = System.Drawing.Color.Blue
        Me.cmdResetStrumento.Location = New System.Drawing.Point(330, 17)
        Me.cmdResetStrumento.Name = "cmdResetStrumento"
        Me.cmdResetStrumento.Size = New System.Drawing.Size(90, 88)
        Me.cmdResetStrumento.TabIndex = 9
        Me.cmdResetStrumento.Text = "Reset Strumento"
        Me.cmdResetStrumento.UseVisualStyleBackColor = False
        '
        'txtConfigModbusAddress
        '
        Me.txtConfigModbusAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtConfigModbusAddress.Location = New System.Drawing.Point(101, 45)
        Me.txtConfigModbusAddress.Mask = "99999"
        Me.txtConfigModbusAddress.Name = "txtConfigModbusAddress"
        Me.txtConfigModbusAddress.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtConfigModbusAddress.ReadOnly = True
        Me.txtConfigModbusAddress.Size = New System.Drawing.Size(43, 20)
        Me.txtConfigModbusAddress.TabIndex = 2
        Me.txtConfigModbusAddress.Text = "1"
        Me.txtConfigModbusAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtConfigModbusAddress.ValidatingType = GetType(Integer)
        '
        'lblIndirizzoModbus
        '
        Me.lblIndirizzoModbus.AutoSize = True
        Me.lblIndirizzoModbus.Location = New System.Drawing.Point(9, 48)
        Me.lblIndirizzoModbus.Name = "lblIndirizzoModbus"
        Me.lblIndirizzoModbus.Size = New System.Drawing.Size(86, 13)
        Me.lblIndirizzoModbus.TabIndex = 97
        Me.lblIndirizzoModbus.Text = "Indirizzo Modbus"
        '
        'cmbConfigParita
        '
        Me.cmbConfigParita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConfigParita.Enabled = False
        Me.cmbConfigParita.FormattingEnabled = True
        Me.cmbConfigParita.Items.AddRange(New Object() {"None", "Odd", "Even", "Mark", "Space"})
        Me.cmbConfigParita.Location = New System.Drawing.Point(186, 16)
        Me.cmbConfigParita.Name = "cmbConfigParita"
        Me.cmbConfigParita.Size = New System.Drawing.Size(56, 21)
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
        Me.cmbConfigBaudRate.Enabled = False
        Me.cmbConfigBaudRate.FormattingEnabled = True
        Me.cmbConfigBaudRate.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "14400", "19200", "38400", "57600", "115200"})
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
        'lblCommStatus
        '
        Me.lblCommStatus.BackColor = System.Drawing.Color.Lime
        Me.lblCommStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCommStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommStatus.Location = New System.Drawing.Point(436, 6)
        Me.lblCommStatus.Name = "lblCommStatus"
        Me.lblCommStatus.Size = New System.Drawing.Size(164, 27)
        Me.lblCommStatus.TabIndex = 144
        Me.lblCommStatus.Text = "OK"
        Me.lblCommStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdDoContinuousRead
        '
        Me.cmdDoContinuousRead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoContinuousRead.Location = New System.Drawing.Point(436, 35)
        Me.cmdDoContinuousRead.Name = "cmdDoContinuousRead"
        Me.cmdDoContinuousRead.Size = New System.Drawing.Size(164, 28)
        Me.cmdDoContinuousRead.TabIndex = 40
        Me.cmdDoContinuousRead.Text = "Avvia lettura dati"
        Me.cmdDoContinuousRead.UseVisualStyleBackColor = True
        '
        'cmdDoWrite
        '
        Me.cmdDoWrite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoWrite.Location = New System.Drawing.Point(436, 95)
        Me.cmdDoWrite.Name = "cmdDoWrite"
        Me.cmdDoWrite.Size = New System.Drawing.Size(164, 29)
        Me.cmdDoWrite.TabIndex = 42
        Me.cmdDoWrite.Text = "Scrivi dati strumento"
        Me.cmdDoWrite.UseVisualStyleBackColor = True
        '
        'cmdDoRead
        '
        Me.cmdDoRead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoRead.Location = New System.Drawing.Point(436, 64)
        Me.cmdDoRead.Name = "cmdDoRead"
        Me.cmdDoRead.Size = New System.Drawing.Size(164, 29)
        Me.cmdDoRead.TabIndex = 41
        Me.cmdDoRead.Text = "Lettura dati singola"
        Me.cmdDoRead.UseVisualStyleBackColor = True
        '
        'tmrLetturaContinua
        '
        Me.tmrLetturaContinua.Interval = 500
        '
        'grpUscite
        '
        Me.grpUscite.Controls.Add(Me.cmbWireBreak)
        Me.grpUscite.Controls.Add(Me.lblWireBreak)
        Me.grpUscite.Controls.Add(Me.lblOutputIS)
        Me.grpUscite.Controls.Add(Me.lblOutputFreqUM)
        Me.grpUscite.Controls.Add(Me.lblOutputCurrUM4)
        Me.grpUscite.Controls.Add(Me.lblOutputCurrUM3)
        Me.grpUscite.Controls.Add(Me.lblOutputTensUM2)
        Me.grpUscite.Controls.Add(Me.lblOutputCurrUM2)
        Me.grpUscite.Controls.Add(Me.lblOutputTensUM1)
        Me.grpUscite.Controls.Add(Me.lblOutputCurrUM1)
        Me.grpUscite.Controls.Add(Me.cmbOutputInversCurr4)
        Me.grpUscite.Controls.Add(Me.cmbOutputInversCurr3)
        Me.grpUscite.Controls.Add(Me.txtOutputFreqVal)
        Me.grpUscite.Controls.Add(Me.txtOutputCurrVal4)
        Me.grpUscite.Controls.Add(Me.txtOutputCurrVal3)
        Me.grpUscite.Controls.Add(Me.txtOutputFreqFS)
        Me.grpUscite.Controls.Add(Me.txtOutputCurrFS4)
        Me.grpUscite.Controls.Add(Me.txtOutputCurrFS3)
        Me.grpUscite.Controls.Add(Me.txtOutputFreqIS)
        Me.grpUscite.Controls.Add(Me.txtOutputCurrIS4)
        Me.grpUscite.Controls.Add(Me.txtOutputCurrIS3)
        Me.grpUscite.Controls.Add(Me.lblOutputCurr3)
        Me.grpUscite.Controls.Add(Me.lblOutputFreq)
        Me.grpUscite.Controls.Add(Me.lblOutputCurr4)
        Me.grpUscite.Controls.Add(Me.cmbOutputInversTens2)
        Me.grpUscite.Controls.Add(Me.cmbOutputInversCurr2)
        Me.grpUscite.Controls.Add(Me.cmbOutputInversTens1)
        Me.grpUscite.Controls.Add(Me.cmbOutputInversCurr1)
        Me.grpUscite.Controls.Add(Me.txtOutputCurrVal1)
        Me.grpUscite.Controls.Add(Me.txtOutputTensVal2)
        Me.grpUscite.Controls.Add(Me.txtOutputCurrVal2)
        Me.grpUscite.Controls.Add(Me.txtOutputTensVal1)
        Me.grpUscite.Controls.Add(Me.lblOutputValue)
        Me.grpUscite.Controls.Add(Me.txtOutputCurrFS1)
        Me.grpUscite.Controls.Add(Me.txtOutputTensFS2)
        Me.grpUscite.Controls.Add(Me.txtOutputCurrFS2)
        Me.grpUscite.Controls.Add(Me.txtOutputTensFS1)
        Me.grpUscite.Controls.Add(Me.lblOutputFS)
        Me.grpUscite.Controls.Add(Me.txtOutputCurrIS1)
        Me.grpUscite.Controls.Add(Me.txtOutputTensIS2)
        Me.grpUscite.Controls.Add(Me.txtOutputCurrIS2)
        Me.grpUscite.Controls.Add(Me.txtOutputTensIS1)
        Me.grpUscite.Controls.Add(Me.lblOutputTens1)
        Me.grpUscite.Controls.Add(Me.lblOutputTens2)
        Me.grpUscite.Controls.Add(Me.lblOutputCurr2)
        Me.grpUscite.Controls.Add(Me.lblOutputCurr1)
        Me.grpUscite.Controls.Add(Me.lblOutputInvers)
        Me.grpUscite.Location = New System.Drawing.Point(251, 129)
        Me.grpUscite.Name = "grpUscite"
        Me.grpUscite.Size = New System.Drawing.Size(351, 221)
        Me.grpUscite.TabIndex = 145
        Me.grpUscite.TabStop = False
        Me.grpUscite.Text = "Uscite"
        '
        'cmbWireBreak
        '
        Me.cmbWireBreak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWireBreak.Enabled = False
        Me.cmbWireBreak.FormattingEnabled = True
        Me.cmbWireBreak.Items.AddRange(New Object() {"24mA, 11V", "0mA, 10,5V"})
        Me.cmbWireBreak.Location = New System.Drawing.Point(260, 11)
        Me.cmbWireBreak.Name = "cmbWireBreak"
        Me.cmbWireBreak.Size = New System.Drawing.Size(81, 21)
        Me.cmbWireBreak.TabIndex = 215
        '
        'lblWireBreak
        '
        Me.lblWireBreak.Location = New System.Drawing.Point(198, 10)
        Me.lblWireBreak.Name = "lblWireBreak"
        Me.lblWireBreak.Size = New System.Drawing.Size(61, 20)
        Me.lblWireBreak.TabIndex = 214
        Me.lblWireBreak.Text = "Wire Break"
        Me.lblWireBreak.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutputIS
        '
        Me.lblOutputIS.Location = New System.Drawing.Point(136, 29)
        Me.lblOutputIS.Name = "lblOutputIS"
        Me.lblOutputIS.Size = New System.Drawing.Size(62, 20)
        Me.lblOutputIS.TabIndex = 30
        Me.lblOutputIS.Text = "Begin scale"
        Me.lblOutputIS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutputFreqUM
        '
        Me.lblOutputFreqUM.AutoSize = True
        Me.lblOutputFreqUM.Enabled = False
        Me.lblOutputFreqUM.Location = New System.Drawing.Point(321, 199)
        Me.lblOutputFreqUM.Name = "lblOutputFreqUM"
        Me.lblOutputFreqUM.Size = New System.Drawing.Size(20, 13)
        Me.lblOutputFreqUM.TabIndex = 213
        Me.lblOutputFreqUM.Tag = ""
        Me.lblOutputFreqUM.Text = "Hz"
        '
        'lblOutputCurrUM4
        '
        Me.lblOutputCurrUM4.AutoSize = True
        Me.lblOutputCurrUM4.Enabled = False
        Me.lblOutputCurrUM4.Location = New System.Drawing.Point(321, 175)
        Me.lblOutputCurrUM4.Name = "lblOutputCurrUM4"
        Me.lblOutputCurrUM4.Size = New System.Drawing.Size(20, 13)
        Me.lblOutputCurrUM4.TabIndex = 212
        Me.lblOutputCurrUM4.Tag = ""
        Me.lblOutputCurrUM4.Text = "uA"
        '
        'lblOutputCurrUM3
        '
        Me.lblOutputCurrUM3.AutoSize = True
        Me.lblOutputCurrUM3.Enabled = False
        Me.lblOutputCurrUM3.Location = New System.Drawing.Point(321, 151)
        Me.lblOutputCurrUM3.Name = "lblOutputCurrUM3"
        Me.lblOutputCurrUM3.Size = New System.Drawing.Size(20, 13)
        Me.lblOutputCurrUM3.TabIndex = 211
        Me.lblOutputCurrUM3.Tag = ""
        Me.lblOutputCurrUM3.Text = "uA"
        '
        'lblOutputTensUM2
        '
        Me.lblOutputTensUM2.AutoSize = True
        Me.lblOutputTensUM2.Enabled = False
        Me.lblOutputTensUM2.Location = New System.Drawing.Point(321, 127)
        Me.lblOutputTensUM2.Name = "lblOutputTensUM2"
        Me.lblOutputTensUM2.Size = New System.Drawing.Size(22, 13)
        Me.lblOutputTensUM2.TabIndex = 210
        Me.lblOutputTensUM2.Tag = ""
        Me.lblOutputTensUM2.Text = "mV"
        '
        'lblOutputCurrUM2
        '
        Me.lblOutputCurrUM2.AutoSize = True
        Me.lblOutputCurrUM2.Enabled = False
        Me.lblOutputCurrUM2.Location = New System.Drawing.Point(321, 103)
        Me.lblOutputCurrUM2.Name = "lblOutputCurrUM2"
        Me.lblOutputCurrUM2.Size = New System.Drawing.Size(20, 13)
        Me.lblOutputCurrUM2.TabIndex = 209
        Me.lblOutputCurrUM2.Tag = ""
        Me.lblOutputCurrUM2.Text = "uA"
        '
        'lblOutputTensUM1
        '
        Me.lblOutputTensUM1.AutoSize = True
        Me.lblOutputTensUM1.Enabled = False
        Me.lblOutputTensUM1.Location = New System.Drawing.Point(321, 79)
        Me.lblOutputTensUM1.Name = "lblOutputTensUM1"
        Me.lblOutputTensUM1.Size = New System.Drawing.Size(22, 13)
        Me.lblOutputTensUM1.TabIndex = 208
        Me.lblOutputTensUM1.Tag = ""
        Me.lblOutputTensUM1.Text = "mV"
        '
        'lblOutputCurrUM1
        '
        Me.lblOutputCurrUM1.AutoSize = True
        Me.lblOutputCurrUM1.Enabled = False
        Me.lblOutputCurrUM1.Location = New System.Drawing.Point(321, 55)
        Me.lblOutputCurrUM1.Name = "lblOutputCurrUM1"
        Me.lblOutputCurrUM1.Size = New System.Drawing.Size(20, 13)
        Me.lblOutputCurrUM1.TabIndex = 207
        Me.lblOutputCurrUM1.Tag = ""
        Me.lblOutputCurrUM1.Text = "uA"
        '
        'cmbOutputInversCurr4
        '
        Me.cmbOutputInversCurr4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputInversCurr4.Enabled = False
        Me.cmbOutputInversCurr4.FormattingEnabled = True
        Me.cmbOutputInversCurr4.Location = New System.Drawing.Point(72, 172)
        Me.cmbOutputInversCurr4.Name = "cmbOutputInversCurr4"
        Me.cmbOutputInversCurr4.Size = New System.Drawing.Size(62, 21)
        Me.cmbOutputInversCurr4.TabIndex = 35
        '
        'cmbOutputInversCurr3
        '
        Me.cmbOutputInversCurr3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputInversCurr3.Enabled = False
        Me.cmbOutputInversCurr3.FormattingEnabled = True
        Me.cmbOutputInversCurr3.Location = New System.Drawing.Point(72, 148)
        Me.cmbOutputInversCurr3.Name = "cmbOutputInversCurr3"
        Me.cmbOutputInversCurr3.Size = New System.Drawing.Size(62, 21)
        Me.cmbOutputInversCurr3.TabIndex = 32
        '
        'txtOutputFreqVal
        '
        Me.txtOutputFreqVal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOutputFreqVal.Enabled = False
        Me.txtOutputFreqVal.Location = New System.Drawing.Point(261, 196)
        Me.txtOutputFreqVal.Name = "txtOutputFreqVal"
        Me.txtOutputFreqVal.ReadOnly = True
        Me.txtOutputFreqVal.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputFreqVal.TabIndex = 203
        Me.txtOutputFreqVal.TabStop = False
        Me.txtOutputFreqVal.Tag = ""
        Me.txtOutputFreqVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputCurrVal4
        '
        Me.txtOutputCurrVal4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOutputCurrVal4.Enabled = False
        Me.txtOutputCurrVal4.Location = New System.Drawing.Point(261, 172)
        Me.txtOutputCurrVal4.Name = "txtOutputCurrVal4"
        Me.txtOutputCurrVal4.ReadOnly = True
        Me.txtOutputCurrVal4.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputCurrVal4.TabIndex = 202
        Me.txtOutputCurrVal4.TabStop = False
        Me.txtOutputCurrVal4.Tag = ""
        Me.txtOutputCurrVal4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputCurrVal3
        '
        Me.txtOutputCurrVal3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOutputCurrVal3.Enabled = False
        Me.txtOutputCurrVal3.Location = New System.Drawing.Point(261, 148)
        Me.txtOutputCurrVal3.Name = "txtOutputCurrVal3"
        Me.txtOutputCurrVal3.ReadOnly = True
        Me.txtOutputCurrVal3.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputCurrVal3.TabIndex = 201
        Me.txtOutputCurrVal3.TabStop = False
        Me.txtOutputCurrVal3.Tag = ""
        Me.txtOutputCurrVal3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputFreqFS
        '
        Me.txtOutputFreqFS.BackColor = System.Drawing.Color.White
        Me.txtOutputFreqFS.Enabled = False
        Me.txtOutputFreqFS.Location = New System.Drawing.Point(201, 196)
        Me.txtOutputFreqFS.Name = "txtOutputFreqFS"
        Me.txtOutputFreqFS.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputFreqFS.TabIndex = 39
        Me.txtOutputFreqFS.Tag = ""
        Me.txtOutputFreqFS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputCurrFS4
        '
        Me.txtOutputCurrFS4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOutputCurrFS4.Enabled = False
        Me.txtOutputCurrFS4.Location = New System.Drawing.Point(201, 172)
        Me.txtOutputCurrFS4.Name = "txtOutputCurrFS4"
        Me.txtOutputCurrFS4.ReadOnly = True
        Me.txtOutputCurrFS4.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputCurrFS4.TabIndex = 37
        Me.txtOutputCurrFS4.Tag = ""
        Me.txtOutputCurrFS4.Text = "20000"
        Me.txtOutputCurrFS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputCurrFS3
        '
        Me.txtOutputCurrFS3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOutputCurrFS3.Enabled = False
        Me.txtOutputCurrFS3.Location = New System.Drawing.Point(201, 148)
        Me.txtOutputCurrFS3.Name = "txtOutputCurrFS3"
        Me.txtOutputCurrFS3.ReadOnly = True
        Me.txtOutputCurrFS3.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputCurrFS3.TabIndex = 34
        Me.txtOutputCurrFS3.Tag = ""
        Me.txtOutputCurrFS3.Text = "20000"
        Me.txtOutputCurrFS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputFreqIS
        '
        Me.txtOutputFreqIS.BackColor = System.Drawing.Color.White
        Me.txtOutputFreqIS.Enabled = False
        Me.txtOutputFreqIS.Location = New System.Drawing.Point(140, 196)
        Me.txtOutputFreqIS.Name = "txtOutputFreqIS"
        Me.txtOutputFreqIS.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputFreqIS.TabIndex = 38
        Me.txtOutputFreqIS.Tag = ""
        Me.txtOutputFreqIS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputCurrIS4
        '
        Me.txtOutputCurrIS4.BackColor = System.Drawing.Color.White
        Me.txtOutputCurrIS4.Enabled = False
        Me.txtOutputCurrIS4.Location = New System.Drawing.Point(140, 172)
        Me.txtOutputCurrIS4.Name = "txtOutputCurrIS4"
        Me.txtOutputCurrIS4.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputCurrIS4.TabIndex = 36
        Me.txtOutputCurrIS4.Tag = ""
        Me.txtOutputCurrIS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputCurrIS3
        '
        Me.txtOutputCurrIS3.BackColor = System.Drawing.Color.White
        Me.txtOutputCurrIS3.Enabled = False
        Me.txtOutputCurrIS3.Location = New System.Drawing.Point(140, 148)
        Me.txtOutputCurrIS3.Name = "txtOutputCurrIS3"
        Me.txtOutputCurrIS3.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputCurrIS3.TabIndex = 33
        Me.txtOutputCurrIS3.Tag = ""
        Me.txtOutputCurrIS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblOutputCurr3
        '
        Me.lblOutputCurr3.AutoSize = True
        Me.lblOutputCurr3.Enabled = False
        Me.lblOutputCurr3.Location = New System.Drawing.Point(7, 151)
        Me.lblOutputCurr3.Name = "lblOutputCurr3"
        Me.lblOutputCurr3.Size = New System.Drawing.Size(56, 13)
        Me.lblOutputCurr3.TabIndex = 197
        Me.lblOutputCurr3.Tag = ""
        Me.lblOutputCurr3.Text = "Corrente 3"
        '
        'lblOutputFreq
        '
        Me.lblOutputFreq.AutoSize = True
        Me.lblOutputFreq.Enabled = False
        Me.lblOutputFreq.Location = New System.Drawing.Point(7, 199)
        Me.lblOutputFreq.Name = "lblOutputFreq"
        Me.lblOutputFreq.Size = New System.Drawing.Size(57, 13)
        Me.lblOutputFreq.TabIndex = 196
        Me.lblOutputFreq.Tag = ""
        Me.lblOutputFreq.Text = "Frequenza"
        '
        'lblOutputCurr4
        '
        Me.lblOutputCurr4.AutoSize = True
        Me.lblOutputCurr4.Enabled = False
        Me.lblOutputCurr4.Location = New System.Drawing.Point(7, 175)
        Me.lblOutputCurr4.Name = "lblOutputCurr4"
        Me.lblOutputCurr4.Size = New System.Drawing.Size(56, 13)
        Me.lblOutputCurr4.TabIndex = 195
        Me.lblOutputCurr4.Tag = ""
        Me.lblOutputCurr4.Text = "Corrente 4"
        '
        'cmbOutputInversTens2
        '
        Me.cmbOutputInversTens2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputInversTens2.Enabled = False
        Me.cmbOutputInversTens2.FormattingEnabled = True
        Me.cmbOutputInversTens2.Location = New System.Drawing.Point(72, 124)
        Me.cmbOutputInversTens2.Name = "cmbOutputInversTens2"
        Me.cmbOutputInversTens2.Size = New System.Drawing.Size(62, 21)
        Me.cmbOutputInversTens2.TabIndex = 29
        '
        'cmbOutputInversCurr2
        '
        Me.cmbOutputInversCurr2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputInversCurr2.Enabled = False
        Me.cmbOutputInversCurr2.FormattingEnabled = True
        Me.cmbOutputInversCurr2.Location = New System.Drawing.Point(72, 100)
        Me.cmbOutputInversCurr2.Name = "cmbOutputInversCurr2"
        Me.cmbOutputInversCurr2.Size = New System.Drawing.Size(62, 21)
        Me.cmbOutputInversCurr2.TabIndex = 26
        '
        'cmbOutputInversTens1
        '
        Me.cmbOutputInversTens1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputInversTens1.Enabled = False
        Me.cmbOutputInversTens1.FormattingEnabled = True
        Me.cmbOutputInversTens1.Location = New System.Drawing.Point(72, 76)
        Me.cmbOutputInversTens1.Name = "cmbOutputInversTens1"
        Me.cmbOutputInversTens1.Size = New System.Drawing.Size(62, 21)
        Me.cmbOutputInversTens1.TabIndex = 23
        '
        'cmbOutputInversCurr1
        '
        Me.cmbOutputInversCurr1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputInversCurr1.Enabled = False
        Me.cmbOutputInversCurr1.FormattingEnabled = True
        Me.cmbOutputInversCurr1.Location = New System.Drawing.Point(72, 52)
        Me.cmbOutputInversCurr1.Name = "cmbOutputInversCurr1"
        Me.cmbOutputInversCurr1.Size = New System.Drawing.Size(62, 21)
        Me.cmbOutputInversCurr1.TabIndex = 20
        '
        'txtOutputCurrVal1
        '
        Me.txtOutputCurrVal1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOutputCurrVal1.Enabled = False
        Me.txtOutputCurrVal1.Location = New System.Drawing.Point(261, 52)
        Me.txtOutputCurrVal1.Name = "txtOutputCurrVal1"
        Me.txtOutputCurrVal1.ReadOnly = True
        Me.txtOutputCurrVal1.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputCurrVal1.TabIndex = 139
        Me.txtOutputCurrVal1.TabStop = False
        Me.txtOutputCurrVal1.Tag = ""
        Me.txtOutputCurrVal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputTensVal2
        '
        Me.txtOutputTensVal2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOutputTensVal2.Enabled = False
        Me.txtOutputTensVal2.Location = New System.Drawing.Point(261, 124)
        Me.txtOutputTensVal2.Name = "txtOutputTensVal2"
        Me.txtOutputTensVal2.ReadOnly = True
        Me.txtOutputTensVal2.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputTensVal2.TabIndex = 137
        Me.txtOutputTensVal2.TabStop = False
        Me.txtOutputTensVal2.Tag = ""
        Me.txtOutputTensVal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputCurrVal2
        '
        Me.txtOutputCurrVal2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOutputCurrVal2.Enabled = False
        Me.txtOutputCurrVal2.Location = New System.Drawing.Point(261, 100)
        Me.txtOutputCurrVal2.Name = "txtOutputCurrVal2"
        Me.txtOutputCurrVal2.ReadOnly = True
        Me.txtOutputCurrVal2.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputCurrVal2.TabIndex = 136
        Me.txtOutputCurrVal2.TabStop = False
        Me.txtOutputCurrVal2.Tag = ""
        Me.txtOutputCurrVal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputTensVal1
        '
        Me.txtOutputTensVal1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOutputTensVal1.Enabled = False
        Me.txtOutputTensVal1.Location = New System.Drawing.Point(261, 76)
        Me.txtOutputTensVal1.Name = "txtOutputTensVal1"
        Me.txtOutputTensVal1.ReadOnly = True
        Me.txtOutputTensVal1.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputTensVal1.TabIndex = 135
        Me.txtOutputTensVal1.TabStop = False
        Me.txtOutputTensVal1.Tag = ""
        Me.txtOutputTensVal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblOutputValue
        '
        Me.lblOutputValue.Location = New System.Drawing.Point(263, 32)
        Me.lblOutputValue.Name = "lblOutputValue"
        Me.lblOutputValue.Size = New System.Drawing.Size(56, 20)
        Me.lblOutputValue.TabIndex = 138
        Me.lblOutputValue.Text = "Valore"
        Me.lblOutputValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOutputCurrFS1
        '
        Me.txtOutputCurrFS1.BackColor = System.Drawing.Color.White
        Me.txtOutputCurrFS1.Enabled = False
        Me.txtOutputCurrFS1.Location = New System.Drawing.Point(201, 52)
        Me.txtOutputCurrFS1.Name = "txtOutputCurrFS1"
        Me.txtOutputCurrFS1.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputCurrFS1.TabIndex = 22
        Me.txtOutputCurrFS1.Tag = ""
        Me.txtOutputCurrFS1.Text = "20000"
        Me.txtOutputCurrFS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputTensFS2
        '
        Me.txtOutputTensFS2.BackColor = System.Drawing.Color.White
        Me.txtOutputTensFS2.Enabled = False
        Me.txtOutputTensFS2.Location = New System.Drawing.Point(201, 124)
        Me.txtOutputTensFS2.Name = "txtOutputTensFS2"
        Me.txtOutputTensFS2.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputTensFS2.TabIndex = 31
        Me.txtOutputTensFS2.Tag = ""
        Me.txtOutputTensFS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputCurrFS2
        '
        Me.txtOutputCurrFS2.BackColor = System.Drawing.Color.White
        Me.txtOutputCurrFS2.Enabled = False
        Me.txtOutputCurrFS2.Location = New System.Drawing.Point(201, 100)
        Me.txtOutputCurrFS2.Name = "txtOutputCurrFS2"
        Me.txtOutputCurrFS2.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputCurrFS2.TabIndex = 28
        Me.txtOutputCurrFS2.Tag = ""
        Me.txtOutputCurrFS2.Text = "20000"
        Me.txtOutputCurrFS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputTensFS1
        '
        Me.txtOutputTensFS1.BackColor = System.Drawing.Color.White
        Me.txtOutputTensFS1.Enabled = False
        Me.txtOutputTensFS1.Location = New System.Drawing.Point(201, 76)
        Me.txtOutputTensFS1.Name = "txtOutputTensFS1"
        Me.txtOutputTensFS1.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputTensFS1.TabIndex = 25
        Me.txtOutputTensFS1.Tag = ""
        Me.txtOutputTensFS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblOutputFS
        '
        Me.lblOutputFS.Location = New System.Drawing.Point(190, 30)
        Me.lblOutputFS.Name = "lblOutputFS"
        Me.lblOutputFS.Size = New System.Drawing.Size(75, 20)
        Me.lblOutputFS.TabIndex = 133
        Me.lblOutputFS.Text = "Fondo scala"
        Me.lblOutputFS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOutputCurrIS1
        '
        Me.txtOutputCurrIS1.BackColor = System.Drawing.Color.White
        Me.txtOutputCurrIS1.Enabled = False
        Me.txtOutputCurrIS1.Location = New System.Drawing.Point(140, 52)
        Me.txtOutputCurrIS1.Name = "txtOutputCurrIS1"
        Me.txtOutputCurrIS1.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputCurrIS1.TabIndex = 21
        Me.txtOutputCurrIS1.Tag = ""
        Me.txtOutputCurrIS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputTensIS2
        '
        Me.txtOutputTensIS2.BackColor = System.Drawing.Color.White
        Me.txtOutputTensIS2.Enabled = False
        Me.txtOutputTensIS2.Location = New System.Drawing.Point(140, 124)
        Me.txtOutputTensIS2.Name = "txtOutputTensIS2"
        Me.txtOutputTensIS2.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputTensIS2.TabIndex = 30
        Me.txtOutputTensIS2.Tag = ""
        Me.txtOutputTensIS2.Text = "0"
        Me.txtOutputTensIS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputCurrIS2
        '
        Me.txtOutputCurrIS2.BackColor = System.Drawing.Color.White
        Me.txtOutputCurrIS2.Enabled = False
        Me.txtOutputCurrIS2.Location = New System.Drawing.Point(140, 100)
        Me.txtOutputCurrIS2.Name = "txtOutputCurrIS2"
        Me.txtOutputCurrIS2.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputCurrIS2.TabIndex = 27
        Me.txtOutputCurrIS2.Tag = ""
        Me.txtOutputCurrIS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutputTensIS1
        '
        Me.txtOutputTensIS1.BackColor = System.Drawing.Color.White
        Me.txtOutputTensIS1.Enabled = False
        Me.txtOutputTensIS1.Location = New System.Drawing.Point(140, 76)
        Me.txtOutputTensIS1.Name = "txtOutputTensIS1"
        Me.txtOutputTensIS1.Size = New System.Drawing.Size(56, 20)
        Me.txtOutputTensIS1.TabIndex = 24
        Me.txtOutputTensIS1.Tag = ""
        Me.txtOutputTensIS1.Text = "0"
        Me.txtOutputTensIS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblOutputTens1
        '
        Me.lblOutputTens1.AutoSize = True
        Me.lblOutputTens1.Enabled = False
        Me.lblOutputTens1.Location = New System.Drawing.Point(7, 79)
        Me.lblOutputTens1.Name = "lblOutputTens1"
        Me.lblOutputTens1.Size = New System.Drawing.Size(60, 13)
        Me.lblOutputTens1.TabIndex = 70
        Me.lblOutputTens1.Tag = ""
        Me.lblOutputTens1.Text = "Tensione 1"
        '
        'lblOutputTens2
        '
        Me.lblOutputTens2.AutoSize = True
        Me.lblOutputTens2.Enabled = False
        Me.lblOutputTens2.Location = New System.Drawing.Point(7, 127)
        Me.lblOutputTens2.Name = "lblOutputTens2"
        Me.lblOutputTens2.Size = New System.Drawing.Size(60, 13)
        Me.lblOutputTens2.TabIndex = 65
        Me.lblOutputTens2.Tag = ""
        Me.lblOutputTens2.Text = "Tensione 2"
        '
        'lblOutputCurr2
        '
        Me.lblOutputCurr2.AutoSize = True
        Me.lblOutputCurr2.Enabled = False
        Me.lblOutputCurr2.Location = New System.Drawing.Point(7, 103)
        Me.lblOutputCurr2.Name = "lblOutputCurr2"
        Me.lblOutputCurr2.Size = New System.Drawing.Size(56, 13)
        Me.lblOutputCurr2.TabIndex = 60
        Me.lblOutputCurr2.Tag = ""
        Me.lblOutputCurr2.Text = "Corrente 2"
        '
        'lblOutputCurr1
        '
        Me.lblOutputCurr1.AutoSize = True
        Me.lblOutputCurr1.Enabled = False
        Me.lblOutputCurr1.Location = New System.Drawing.Point(7, 55)
        Me.lblOutputCurr1.Name = "lblOutputCurr1"
        Me.lblOutputCurr1.Size = New System.Drawing.Size(56, 13)
        Me.lblOutputCurr1.TabIndex = 55
        Me.lblOutputCurr1.Tag = ""
        Me.lblOutputCurr1.Text = "Corrente 1"
        '
        'lblOutputInvers
        '
        Me.lblOutputInvers.Location = New System.Drawing.Point(75, 17)
        Me.lblOutputInvers.Name = "lblOutputInvers"
        Me.lblOutputInvers.Size = New System.Drawing.Size(57, 30)
        Me.lblOutputInvers.TabIndex = 191
        Me.lblOutputInvers.Text = "Routing / Inversione"
        Me.lblOutputInvers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLetturaFLOAT
        '
        Me.lblLetturaFLOAT.Location = New System.Drawing.Point(93, 14)
        Me.lblLetturaFLOAT.Name = "lblLetturaFLOAT"
        Me.lblLetturaFLOAT.Size = New System.Drawing.Size(56, 33)
        Me.lblLetturaFLOAT.TabIndex = 30
        Me.lblLetturaFLOAT.Text = "Lettura (FLOAT)"
        Me.lblLetturaFLOAT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInput1
        '
        Me.lblInput1.AutoSize = True
        Me.lblInput1.Location = New System.Drawing.Point(6, 55)
        Me.lblInput1.Name = "lblInput1"
        Me.lblInput1.Size = New System.Drawing.Size(56, 13)
        Me.lblInput1.TabIndex = 55
        Me.lblInput1.Tag = ""
        Me.lblInput1.Text = "Ingresso 1"
        '
        'lblInput3
        '
        Me.lblInput3.AutoSize = True
        Me.lblInput3.Location = New System.Drawing.Point(6, 103)
        Me.lblInput3.Name = "lblInput3"
        Me.lblInput3.Size = New System.Drawing.Size(56, 13)
        Me.lblInput3.TabIndex = 60
        Me.lblInput3.Tag = ""
        Me.lblInput3.Text = "Ingresso 3"
        '
        'lblInput4
        '
        Me.lblInput4.AutoSize = True
        Me.lblInput4.Location = New System.Drawing.Point(6, 127)
        Me.lblInput4.Name = "lblInput4"
        Me.lblInput4.Size = New System.Drawing.Size(56, 13)
        Me.lblInput4.TabIndex = 65
        Me.lblInput4.Tag = ""
        Me.lblInput4.Text = "Ingresso 4"
        '
        'txtInputRead2
        '
        Me.txtInputRead2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtInputRead2.Location = New System.Drawing.Point(75, 76)
        Me.txtInputRead2.Name = "txtInputRead2"
        Me.txtInputRead2.ReadOnly = True
        Me.txtInputRead2.Size = New System.Drawing.Size(86, 20)
        Me.txtInputRead2.TabIndex = 1
        Me.txtInputRead2.TabStop = False
        Me.txtInputRead2.Tag = ""
        Me.txtInputRead2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInputRead3
        '
        Me.txtInputRead3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtInputRead3.Location = New System.Drawing.Point(75, 100)
        Me.txtInputRead3.Name = "txtInputRead3"
        Me.txtInputRead3.ReadOnly = True
        Me.txtInputRead3.Size = New System.Drawing.Size(86, 20)
        Me.txtInputRead3.TabIndex = 2
        Me.txtInputRead3.TabStop = False
        Me.txtInputRead3.Tag = ""
        Me.txtInputRead3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInputRead4
        '
        Me.txtInputRead4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtInputRead4.Location = New System.Drawing.Point(75, 124)
        Me.txtInputRead4.Name = "txtInputRead4"
        Me.txtInputRead4.ReadOnly = True
        Me.txtInputRead4.Size = New System.Drawing.Size(86, 20)
        Me.txtInputRead4.TabIndex = 3
        Me.txtInputRead4.TabStop = False
        Me.txtInputRead4.Tag = ""
        Me.txtInputRead4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInputRead1
        '
        Me.txtInputRead1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtInputRead1.Location = New System.Drawing.Point(75, 52)
        Me.txtInputRead1.Name = "txtInputRead1"
        Me.txtInputRead1.ReadOnly = True
        Me.txtInputRead1.Size = New System.Drawing.Size(86, 20)
        Me.txtInputRead1.TabIndex = 105
        Me.txtInputRead1.TabStop = False
        Me.txtInputRead1.Tag = ""
        Me.txtInputRead1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pctOverload1
        '
        Me.pctOverload1.BackColor = System.Drawing.Color.LightGray
        Me.pctOverload1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctOverload1.Enabled = False
        Me.pctOverload1.Location = New System.Drawing.Point(167, 52)
        Me.pctOverload1.Name = "pctOverload1"
        Me.pctOverload1.Size = New System.Drawing.Size(20, 20)
        Me.pctOverload1.TabIndex = 139
        Me.pctOverload1.TabStop = False
        Me.pctOverload1.Tag = ""
        '
        'pctOverload2
        '
        Me.pctOverload2.BackColor = System.Drawing.Color.LightGray
        Me.pctOverload2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctOverload2.Enabled = False
        Me.pctOverload2.Location = New System.Drawing.Point(167, 76)
        Me.pctOverload2.Name = "pctOverload2"
        Me.pctOverload2.Size = New System.Drawing.Size(20, 20)
        Me.pctOverload2.TabIndex = 140
        Me.pctOverload2.TabStop = False
        Me.pctOverload2.Tag = ""
        '
        'pctOverload3
        '
        Me.pctOverload3.BackColor = System.Drawing.Color.LightGray
        Me.pctOverload3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctOverload3.Enabled = False
        Me.pctOverload3.Location = New System.Drawing.Point(167, 100)
        Me.pctOverload3.Name = "pctOverload3"
        Me.pctOverload3.Size = New System.Drawing.Size(20, 20)
        Me.pctOverload3.TabIndex = 141
        Me.pctOverload3.TabStop = False
        Me.pctOverload3.Tag = ""
        '
        'pctOverload4
        '
        Me.pctOverload4.BackColor = System.Drawing.Color.LightGray
        Me.pctOverload4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctOverload4.Enabled = False
        Me.pctOverload4.Location = New System.Drawing.Point(167, 124)
        Me.pctOverload4.Name = "pctOverload4"
        Me.pctOverload4.Size = New System.Drawing.Size(20, 20)
        Me.pctOverload4.TabIndex = 142
        Me.pctOverload4.TabStop = False
        Me.pctOverload4.Tag = ""
        '
        'lblOverload
        '
        Me.lblOverload.AutoSize = True
        Me.lblOverload.Location = New System.Drawing.Point(152, 29)
        Me.lblOverload.Name = "lblOverload"
        Me.lblOverload.Size = New System.Drawing.Size(50, 13)
        Me.lblOverload.TabIndex = 143
        Me.lblOverload.Text = "Overload"
        '
        'lblInput5
        '
        Me.lblInput5.AutoSize = True
        Me.lblInput5.Location = New System.Drawing.Point(6, 151)
        Me.lblInput5.Name = "lblInput5"
        Me.lblInput5.Size = New System.Drawing.Size(56, 13)
        Me.lblInput5.TabIndex = 156
        Me.lblInput5.Tag = ""
        Me.lblInput5.Text = "Ingresso 5"
        '
        'lblInput6
        '
        Me.lblInput6.AutoSize = True
        Me.lblInput6.Location = New System.Drawing.Point(6, 175)
        Me.lblInput6.Name = "lblInput6"
        Me.lblInput6.Size = New System.Drawing.Size(56, 13)
        Me.lblInput6.TabIndex = 159
        Me.lblInput6.Tag = ""
        Me.lblInput6.Text = "Ingresso 6"
        '
        'txtInputRead6
        '
        Me.txtInputRead6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtInputRead6.Location = New System.Drawing.Point(75, 172)
        Me.txtInputRead6.Name = "txtInputRead6"
        Me.txtInputRead6.ReadOnly = True
        Me.txtInputRead6.Size = New System.Drawing.Size(86, 20)
        Me.txtInputRead6.TabIndex = 145
        Me.txtInputRead6.TabStop = False
        Me.txtInputRead6.Tag = ""
        Me.txtInputRead6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInputRead5
        '
        Me.txtInputRead5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtInputRead5.Location = New System.Drawing.Point(75, 148)
        Me.txtInputRead5.Name = "txtInputRead5"
        Me.txtInputRead5.ReadOnly = True
        Me.txtInputRead5.Size = New System.Drawing.Size(86, 20)
        Me.txtInputRead5.TabIndex = 160
        Me.txtInputRead5.TabStop = False
        Me.txtInputRead5.Tag = ""
        Me.txtInputRead5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pctOverload5
        '
        Me.pctOverload5.BackColor = System.Drawing.Color.LightGray
        Me.pctOverload5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctOverload5.Enabled = False
        Me.pctOverload5.Location = New System.Drawing.Point(167, 148)
        Me.pctOverload5.Name = "pctOverload5"
        Me.pctOverload5.Size = New System.Drawing.Size(20, 20)
        Me.pctOverload5.TabIndex = 165
        Me.pctOverload5.TabStop = False
        Me.pctOverload5.Tag = ""
        '
        'pctOverload6
        '
        Me.pctOverload6.BackColor = System.Drawing.Color.LightGray
        Me.pctOverload6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pctOverload6.Enabled = False
        Me.pctOverload6.Location = New System.Drawing.Point(167, 172)
        Me.pctOverload6.Name = "pctOverload6"
        Me.pctOverload6.Size = New System.Drawing.Size(20, 20)
        Me.pctOverload6.TabIndex = 166
        Me.pctOverload6.TabStop = False
        Me.pctOverload6.Tag = ""
        '
        'grpIngressi
        '
        Me.grpIngressi.Controls.Add(Me.lblInputUM6)
        Me.grpIngressi.Controls.Add(Me.lblInputUM5)
        Me.grpIngressi.Controls.Add(Me.lblInputUM4)
        Me.grpIngressi.Controls.Add(Me.lblInputUM3)
        Me.grpIngressi.Controls.Add(Me.lblInputUM2)
        Me.grpIngressi.Controls.Add(Me.lblInputUM1)
        Me.grpIngressi.Controls.Add(Me.pctOverload6)
        Me.grpIngressi.Controls.Add(Me.pctOverload5)
        Me.grpIngressi.Controls.Add(Me.txtInputRead5)
        Me.grpIngressi.Controls.Add(Me.txtInputRead6)
        Me.grpIngressi.Controls.Add(Me.lblInput6)
        Me.grpIngressi.Controls.Add(Me.lblInput5)
        Me.grpIngressi.Controls.Add(Me.lblOverload)
        Me.grpIngressi.Controls.Add(Me.pctOverload4)
        Me.grpIngressi.Controls.Add(Me.pctOverload3)
        Me.grpIngressi.Controls.Add(Me.pctOverload2)
        Me.grpIngressi.Controls.Add(Me.pctOverload1)
        Me.grpIngressi.Controls.Add(Me.txtInputRead1)
        Me.grpIngressi.Controls.Add(Me.txtInputRead4)
        Me.grpIngressi.Controls.Add(Me.txtInputRead3)
        Me.grpIngressi.Controls.Add(Me.txtInputRead2)
        Me.grpIngressi.Controls.Add(Me.lblInput2)
        Me.grpIngressi.Controls.Add(Me.lblInput4)
        Me.grpIngressi.Controls.Add(Me.lblInput3)
        Me.grpIngressi.Controls.Add(Me.lblInput1)
        Me.grpIngressi.Controls.Add(Me.lblLetturaFLOAT)
        Me.grpIngressi.Location = New System.Drawing.Point(6, 129)
        Me.grpIngressi.Name = "grpIngressi"
        Me.grpIngressi.Size = New System.Drawing.Size(239, 221)
        Me.grpIngressi.TabIndex = 89
        Me.grpIngressi.TabStop = False
        Me.grpIngressi.Text = "Ingressi"
        '
        'lblInputUM6
        '
        Me.lblInputUM6.AutoSize = True
        Me.lblInputUM6.Location = New System.Drawing.Point(193, 175)
        Me.lblInputUM6.Name = "lblInputUM6"
        Me.lblInputUM6.Size = New System.Drawing.Size(27, 13)
        Me.lblInputUM6.TabIndex = 172
        Me.lblInputUM6.Tag = ""
        Me.lblInputUM6.Text = "u.m."
        '
        'lblInputUM5
        '
        Me.lblInputUM5.AutoSize = True
        Me.lblInputUM5.Location = New System.Drawing.Point(193, 151)
        Me.lblInputUM5.Name = "lblInputUM5"
        Me.lblInputUM5.Size = New System.Drawing.Size(27, 13)
        Me.lblInputUM5.TabIndex = 171
        Me.lblInputUM5.Tag = ""
        Me.lblInputUM5.Text = "u.m."
        '
        'lblInputUM4
        '
        Me.lblInputUM4.AutoSize = True
        Me.lblInputUM4.Location = New System.Drawing.Point(193, 127)
        Me.lblInputUM4.Name = "lblInputUM4"
        Me.lblInputUM4.Size = New System.Drawing.Size(27, 13)
        Me.lblInputUM4.TabIndex = 170
        Me.lblInputUM4.Tag = ""
        Me.lblInputUM4.Text = "u.m."
        '
        'lblInputUM3
        '
        Me.lblInputUM3.AutoSize = True
        Me.lblInputUM3.Location = New System.Drawing.Point(193, 103)
        Me.lblInputUM3.Name = "lblInputUM3"
        Me.lblInputUM3.Size = New System.Drawing.Size(27, 13)
        Me.lblInputUM3.TabIndex = 169
        Me.lblInputUM3.Tag = ""
        Me.lblInputUM3.Text = "u.m."
        '
        'lblInputUM2
        '
        Me.lblInputUM2.AutoSize = True
        Me.lblInputUM2.Location = New System.Drawing.Point(193, 79)
        Me.lblInputUM2.Name = "lblInputUM2"
        Me.lblInputUM2.Size = New System.Drawing.Size(27, 13)
        Me.lblInputUM2.TabIndex = 168
        Me.lblInputUM2.Tag = ""
        Me.lblInputUM2.Text = "u.m."
        '
        'lblInputUM1
        '
        Me.lblInputUM1.AutoSize = True
        Me.lblInputUM1.Location = New System.Drawing.Point(193, 55)
        Me.lblInputUM1.Name = "lblInputUM1"
        Me.lblInputUM1.Size = New System.Drawing.Size(27, 13)
        Me.lblInputUM1.TabIndex = 167
        Me.lblInputUM1.Tag = ""
        Me.lblInputUM1.Text = "u.m."
        '
        'lblInput2
        '
        Me.lblInput2.AutoSize = True
        Me.lblInput2.Location = New System.Drawing.Point(6, 79)
        Me.lblInput2.Name = "lblInput2"
        Me.lblInput2.Size = New System.Drawing.Size(56, 13)
        Me.lblInput2.TabIndex = 70
        Me.lblInput2.Tag = ""
        Me.lblInput2.Text = "Ingresso 2"
        '
        'txtTrelease
        '
        Me.txtTrelease.Location = New System.Drawing.Point(77, 115)
        Me.txtTrelease.Name = "txtTrelease"
        Me.txtTrelease.Size = New System.Drawing.Size(72, 20)
        Me.txtTrelease.TabIndex = 19
        Me.txtTrelease.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSoglia
        '
        Me.txtSoglia.Location = New System.Drawing.Point(77, 45)
        Me.txtSoglia.Name = "txtSoglia"
        Me.txtSoglia.Size = New System.Drawing.Size(71, 20)
        Me.txtSoglia.TabIndex = 16
        Me.txtSoglia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTattacco
        '
        Me.txtTattacco.Location = New System.Drawing.Point(77, 92)
        Me.txtTattacco.Name = "txtTattacco"
        Me.txtTattacco.Size = New System.Drawing.Size(72, 20)
        Me.txtTattacco.TabIndex = 18
        Me.txtTattacco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIsteresi
        '
        Me.txtIsteresi.Location = New System.Drawing.Point(77, 69)
        Me.txtIsteresi.Name = "txtIsteresi"
        Me.txtIsteresi.Size = New System.Drawing.Size(71, 20)
        Me.txtIsteresi.TabIndex = 17
        Me.txtIsteresi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblUMTAttacco
        '
        Me.lblUMTAttacco.AutoSize = True
        Me.lblUMTAttacco.Location = New System.Drawing.Point(155, 95)
        Me.lblUMTAttacco.Name = "lblUMTAttacco"
        Me.lblUMTAttacco.Size = New System.Drawing.Size(12, 13)
        Me.lblUMTAttacco.TabIndex = 181
        Me.lblUMTAttacco.Tag = ""
        Me.lblUMTAttacco.Text = "s"
        '
        'lblUMFS
        '
        Me.lblUMFS.AutoSize = True
        Me.lblUMFS.Location = New System.Drawing.Point(149, 72)
        Me.lblUMFS.Name = "lblUMFS"
        Me.lblUMFS.Size = New System.Drawing.Size(31, 13)
        Me.lblUMFS.TabIndex = 180
        Me.lblUMFS.Tag = ""
        Me.lblUMFS.Text = "% FS"
        '
        'lblUMSoglia
        '
        Me.lblUMSoglia.AutoSize = True
        Me.lblUMSoglia.Location = New System.Drawing.Point(149, 48)
        Me.lblUMSoglia.Name = "lblUMSoglia"
        Me.lblUMSoglia.Size = New System.Drawing.Size(27, 13)
        Me.lblUMSoglia.TabIndex = 179
        Me.lblUMSoglia.Tag = ""
        Me.lblUMSoglia.Text = "u.m."
        '
        'lblUMTRelease
        '
        Me.lblUMTRelease.AutoSize = True
        Me.lblUMTRelease.Location = New System.Drawing.Point(155, 118)
        Me.lblUMTRelease.Name = "lblUMTRelease"
        Me.lblUMTRelease.Size = New System.Drawing.Size(12, 13)
        Me.lblUMTRelease.TabIndex = 178
        Me.lblUMTRelease.Tag = ""
        Me.lblUMTRelease.Text = "s"
        '
        'cmbTipoSoglia
        '
        Me.cmbTipoSoglia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoSoglia.FormattingEnabled = True
        Me.cmbTipoSoglia.Location = New System.Drawing.Point(77, 19)
        Me.cmbTipoSoglia.Name = "cmbTipoSoglia"
        Me.cmbTipoSoglia.Size = New System.Drawing.Size(99, 21)
        Me.cmbTipoSoglia.TabIndex = 15
        '
        'lblTRelease
        '
        Me.lblTRelease.AutoSize = True
        Me.lblTRelease.Location = New System.Drawing.Point(8, 118)
        Me.lblTRelease.Name = "lblTRelease"
        Me.lblTRelease.Size = New System.Drawing.Size(68, 13)
        Me.lblTRelease.TabIndex = 171
        Me.lblTRelease.Tag = ""
        Me.lblTRelease.Text = "Release time"
        '
        'lblTAttacco
        '
        Me.lblTAttacco.AutoSize = True
        Me.lblTAttacco.Location = New System.Drawing.Point(8, 95)
        Me.lblTAttacco.Name = "lblTAttacco"
        Me.lblTAttacco.Size = New System.Drawing.Size(64, 13)
        Me.lblTAttacco.TabIndex = 170
        Me.lblTAttacco.Tag = ""
        Me.lblTAttacco.Text = "Attack Time"
        '
        'lblIsteresi
        '
        Me.lblIsteresi.AutoSize = True
        Me.lblIsteresi.Location = New System.Drawing.Point(8, 72)
        Me.lblIsteresi.Name = "lblIsteresi"
        Me.lblIsteresi.Size = New System.Drawing.Size(40, 13)
        Me.lblIsteresi.TabIndex = 156
        Me.lblIsteresi.Tag = ""
        Me.lblIsteresi.Text = "Isteresi"
        '
        'lblSoglia
        '
        Me.lblSoglia.AutoSize = True
        Me.lblSoglia.Location = New System.Drawing.Point(8, 48)
        Me.lblSoglia.Name = "lblSoglia"
        Me.lblSoglia.Size = New System.Drawing.Size(36, 13)
        Me.lblSoglia.TabIndex = 65
        Me.lblSoglia.Tag = ""
        Me.lblSoglia.Text = "Soglia"
        '
        'lblTipo
        '
        Me.lblTipo.AutoSize = True
        Me.lblTipo.Location = New System.Drawing.Point(8, 22)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(28, 13)
        Me.lblTipo.TabIndex = 60
        Me.lblTipo.Tag = ""
        Me.lblTipo.Text = "Tipo"
        '
        'grpConfigAllarmi
        '
        Me.grpConfigAllarmi.Controls.Add(Me.txtTrelease)
        Me.grpConfigAllarmi.Controls.Add(Me.lblTipo)
        Me.grpConfigAllarmi.Controls.Add(Me.lblSoglia)
        Me.grpConfigAllarmi.Controls.Add(Me.txtSoglia)
        Me.grpConfigAllarmi.Controls.Add(Me.lblIsteresi)
        Me.grpConfigAllarmi.Controls.Add(Me.txtTattacco)
        Me.grpConfigAllarmi.Controls.Add(Me.lblTAttacco)
        Me.grpConfigAllarmi.Controls.Add(Me.lblTRelease)
        Me.grpConfigAllarmi.Controls.Add(Me.cmbTipoSoglia)
        Me.grpConfigAllarmi.Controls.Add(Me.txtIsteresi)
        Me.grpConfigAllarmi.Controls.Add(Me.lblUMTRelease)
        Me.grpConfigAllarmi.Controls.Add(Me.lblUMSoglia)
        Me.grpConfigAllarmi.Controls.Add(Me.lblUMTAttacco)
        Me.grpConfigAllarmi.Controls.Add(Me.lblUMFS)
        Me.grpConfigAllarmi.Location = New System.Drawing.Point(251, 356)
        Me.grpConfigAllarmi.Name = "grpConfigAllarmi"
        Me.grpConfigAllarmi.Size = New System.Drawing.Size(184, 148)
        Me.grpConfigAllarmi.TabIndex = 147
        Me.grpConfigAllarmi.TabStop = False
        Me.grpConfigAllarmi.Text = "Configurazione Allarmi"
        '
        'pctStrumEpik
        '
        Me.pctStrumEpik.Location = New System.Drawing.Point(436, 356)
        Me.pctStrumEpik.Name = "pctStrumEpik"
        Me.pctStrumEpik.Size = New System.Drawing.Size(166, 148)
        Me.pctStrumEpik.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctStrumEpik.TabIndex = 148
        Me.pctStrumEpik.TabStop = False
        Me.pctStrumEpik.Visible = False
        '
        'tabConfigIngressi
        '
        Me.tabConfigIngressi.Controls.Add(Me.tabCfgIn1)
        Me.tabConfigIngressi.Controls.Add(Me.tabCfgIn2)
        Me.tabConfigIngressi.Enabled = False
        Me.tabConfigIngressi.Location = New System.Drawing.Point(6, 356)
        Me.tabConfigIngressi.Name = "tabConfigIngressi"
        Me.tabConfigIngressi.SelectedIndex = 0
        Me.tabConfigIngressi.Size = New System.Drawing.Size(239, 152)
        Me.tabConfigIngressi.TabIndex = 149
        '
        'tabCfgIn1
        '
        Me.tabCfgIn1.BackColor = System.Drawing.SystemColors.Control
        Me.tabCfgIn1.Controls.Add(Me.chkMisuraRes2fili1)
        Me.tabCfgIn1.Controls.Add(Me.chkCompensGiuntoFreddo1)
        Me.tabCfgIn1.Controls.Add(Me.txtFondoScala1)
        Me.tabCfgIn1.Controls.Add(Me.txtInizioScala1)
        Me.tabCfgIn1.Controls.Add(Me.cmbIngressoSelezionato1)
        Me.tabCfgIn1.Controls.Add(Me.lblFondoScala1)
        Me.tabCfgIn1.Controls.Add(Me.lblInizioScala1)
        Me.tabCfgIn1.Controls.Add(Me.lblIngressoSelezionato1)
        Me.tabCfgIn1.Controls.Add(Me.lblUMFondoScala1)
        Me.tabCfgIn1.Controls.Add(Me.lblUMInizioScala1)
        Me.tabCfgIn1.Location = New System.Drawing.Point(4, 22)
        Me.tabCfgIn1.Name = "tabCfgIn1"
        Me.tabCfgIn1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCfgIn1.Size = New System.Drawing.Size(231, 126)
        Me.tabCfgIn1.TabIndex = 0
        Me.tabCfgIn1.Text = "Config. Ingressi 1"
        '
        'chkMisuraRes2fili1
        '
        Me.chkMisuraRes2fili1.AutoSize = True
        Me.chkMisuraRes2fili1.Enabled = False
        Me.chkMisuraRes2fili1.Location = New System.Drawing.Point(9, 103)
        Me.chkMisuraRes2fili1.Name = "chkMisuraRes2fili1"
        Me.chkMisuraRes2fili1.Size = New System.Drawing.Size(142, 17)
        Me.chkMisuraRes2fili1.TabIndex = 179
        Me.chkMisuraRes2fili1.Text = "Misura Resistenza a 2 fili"
        Me.chkMisuraRes2fili1.UseVisualStyleBackColor = True
        '
        'chkCompensGiuntoFreddo1
        '
        Me.chkCompensGiuntoFreddo1.AutoSize = True
        Me.chkCompensGiuntoFreddo1.Enabled = False
        Me.chkCompensGiuntoFreddo1.Location = New System.Drawing.Point(9, 86)
        Me.chkCompensGiuntoFreddo1.Name = "chkCompensGiuntoFreddo1"
        Me.chkCompensGiuntoFreddo1.Size = New System.Drawing.Size(171, 17)
        Me.chkCompensGiuntoFreddo1.TabIndex = 178
        Me.chkCompensGiuntoFreddo1.Text = "Compensazione Giunto Freddo"
        Me.chkCompensGiuntoFreddo1.UseVisualStyleBackColor = True
        '
        'txtFondoScala1
        '
        Me.txtFondoScala1.Location = New System.Drawing.Point(116, 60)
        Me.txtFondoScala1.Name = "txtFondoScala1"
        Me.txtFondoScala1.Size = New System.Drawing.Size(85, 20)
        Me.txtFondoScala1.TabIndex = 182
        Me.txtFondoScala1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInizioScala1
        '
        Me.txtInizioScala1.Location = New System.Drawing.Point(116, 36)
        Me.txtInizioScala1.Name = "txtInizioScala1"
        Me.txtInizioScala1.Size = New System.Drawing.Size(85, 20)
        Me.txtInizioScala1.TabIndex = 181
        Me.txtInizioScala1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbIngressoSelezionato1
        '
        Me.cmbIngressoSelezionato1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIngressoSelezionato1.FormattingEnabled = True
        Me.cmbIngressoSelezionato1.Location = New System.Drawing.Point(117, 6)
        Me.cmbIngressoSelezionato1.Name = "cmbIngressoSelezionato1"
        Me.cmbIngressoSelezionato1.Size = New System.Drawing.Size(106, 21)
        Me.cmbIngressoSelezionato1.TabIndex = 180
        '
        'lblFondoScala1
        '
        Me.lblFondoScala1.AutoSize = True
        Me.lblFondoScala1.Location = New System.Drawing.Point(6, 63)
        Me.lblFondoScala1.Name = "lblFondoScala1"
        Me.lblFondoScala1.Size = New System.Drawing.Size(67, 13)
        Me.lblFondoScala1.TabIndex = 185
        Me.lblFondoScala1.Tag = ""
        Me.lblFondoScala1.Text = "Fondo Scala"
        '
        'lblInizioScala1
        '
        Me.lblInizioScala1.AutoSize = True
        Me.lblInizioScala1.Location = New System.Drawing.Point(6, 40)
        Me.lblInizioScala1.Name = "lblInizioScala1"
        Me.lblInizioScala1.Size = New System.Drawing.Size(61, 13)
        Me.lblInizioScala1.TabIndex = 184
        Me.lblInizioScala1.Tag = ""
        Me.lblInizioScala1.Text = "Inizio Scala"
        '
        'lblIngressoSelezionato1
        '
        Me.lblIngressoSelezionato1.AutoSize = True
        Me.lblIngressoSelezionato1.Location = New System.Drawing.Point(6, 9)
        Me.lblIngressoSelezionato1.Name = "lblIngressoSelezionato1"
        Me.lblIngressoSelezionato1.Size = New System.Drawing.Size(105, 13)
        Me.lblIngressoSelezionato1.TabIndex = 183
        Me.lblIngressoSelezionato1.Text = "Ingresso Selezionato"
        Me.lblIngressoSelezionato1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUMFondoScala1
        '
        Me.lblUMFondoScala1.AutoSize = True
        Me.lblUMFondoScala1.Location = New System.Drawing.Point(204, 63)
        Me.lblUMFondoScala1.Name = "lblUMFondoScala1"
        Me.lblUMFondoScala1.Size = New System.Drawing.Size(27, 13)
        Me.lblUMFondoScala1.TabIndex = 187
        Me.lblUMFondoScala1.Tag = ""
        Me.lblUMFondoScala1.Text = "u.m."
        '
        'lblUMInizioScala1
        '
        Me.lblUMInizioScala1.AutoSize = True
        Me.lblUMInizioScala1.Location = New System.Drawing.Point(204, 39)
        Me.lblUMInizioScala1.Name = "lblUMInizioScala1"
        Me.lblUMInizioScala1.Size = New System.Drawing.Size(27, 13)
        Me.lblUMInizioScala1.TabIndex = 186
        Me.lblUMInizioScala1.Tag = ""
        Me.lblUMInizioScala1.Text = "u.m."
        '
        'tabCfgIn2
        '
        Me.tabCfgIn2.BackColor = System.Drawing.SystemColors.Control
        Me.tabCfgIn2.Controls.Add(Me.chkMisuraRes2fili2)
        Me.tabCfgIn2.Controls.Add(Me.chkCompensGiuntoFreddo2)
        Me.tabCfgIn2.Controls.Add(Me.txtFondoScala2)
        Me.tabCfgIn2.Controls.Add(Me.txtInizioScala2)
        Me.tabCfgIn2.Controls.Add(Me.cmbIngressoSelezionato2)
        Me.tabCfgIn2.Controls.Add(Me.lblFondoScala2)
        Me.tabCfgIn2.Controls.Add(Me.lblInizioScala2)
        Me.tabCfgIn2.Controls.Add(Me.lblIngressoSelezionato2)
        Me.tabCfgIn2.Controls.Add(Me.lblUMFondoScala2)
        Me.tabCfgIn2.Controls.Add(Me.lblUMInizioScala2)
        Me.tabCfgIn2.Location = New System.Drawing.Point(4, 22)
        Me.tabCfgIn2.Name = "tabCfgIn2"
        Me.tabCfgIn2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCfgIn2.Size = New System.Drawing.Size(231, 126)
        Me.tabCfgIn2.TabIndex = 1
        Me.tabCfgIn2.Text = "Config. Ingressi 2"
        '
        'chkMisuraRes2fili2
        '
        Me.chkMisuraRes2fili2.AutoSize = True
        Me.chkMisuraRes2fili2.Enabled = False
        Me.chkMisuraRes2fili2.Location = New System.Drawing.Point(9, 103)
        Me.chkMisuraRes2fili2.Name = "chkMisuraRes2fili2"
        Me.chkMisuraRes2fili2.Size = New System.Drawing.Size(142, 17)
        Me.chkMisuraRes2fili2.TabIndex = 189
        Me.chkMisuraRes2fili2.Text = "Misura Resistenza a 2 fili"
        Me.chkMisuraRes2fili2.UseVisualStyleBackColor = True
        '
        'chkCompensGiuntoFreddo2
        '
        Me.chkCompensGiuntoFreddo2.AutoSize = True
        Me.chkCompensGiuntoFreddo2.Enabled = False
        Me.chkCompensGiuntoFreddo2.Location = New System.Drawing.Point(9, 86)
        Me.chkCompensGiuntoFreddo2.Name = "chkCompensGiuntoFreddo2"
        Me.chkCompensGiuntoFreddo2.Size = New System.Drawing.Size(171, 17)
        Me.chkCompensGiuntoFreddo2.TabIndex = 188
        Me.chkCompensGiuntoFreddo2.Text = "Compensazione Giunto Freddo"
        Me.chkCompensGiuntoFreddo2.UseVisualStyleBackColor = True
        '
        'txtFondoScala2
        '
        Me.txtFondoScala2.Location = New System.Drawing.Point(116, 60)
        Me.txtFondoScala2.Name = "txtFondoScala2"
        Me.txtFondoScala2.Size = New System.Drawing.Size(85, 20)
        Me.txtFondoScala2.TabIndex = 192
        Me.txtFondoScala2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInizioScala2
        '
        Me.txtInizioScala2.Location = New System.Drawing.Point(116, 36)
        Me.txtInizioScala2.Name = "txtInizioScala2"
        Me.txtInizioScala2.Size = New System.Drawing.Size(85, 20)
        Me.txtInizioScala2.TabIndex = 191
        Me.txtInizioScala2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbIngressoSelezionato2
        '
        Me.cmbIngressoSelezionato2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIngressoSelezionato2.FormattingEnabled = True
        Me.cmbIngressoSelezionato2.Location = New System.Drawing.Point(117, 6)
        Me.cmbIngressoSelezionato2.Name = "cmbIngressoSelezionato2"
        Me.cmbIngressoSelezionato2.Size = New System.Drawing.Size(106, 21)
        Me.cmbIngressoSelezionato2.TabIndex = 190
        '
        'lblFondoScala2
        '
        Me.lblFondoScala2.AutoSize = True
        Me.lblFondoScala2.Location = New System.Drawing.Point(6, 63)
        Me.lblFondoScala2.Name = "lblFondoScala2"
        Me.lblFondoScala2.Size = New System.Drawing.Size(67, 13)
        Me.lblFondoScala2.TabIndex = 195
        Me.lblFondoScala2.Tag = ""
        Me.lblFondoScala2.Text = "Fondo Scala"
        '
        'lblInizioScala2
        '
        Me.lblInizioScala2.AutoSize = True
        Me.lblInizioScala2.Location = New System.Drawing.Point(6, 40)
        Me.lblInizioScala2.Name = "lblInizioScala2"
        Me.lblInizioScala2.Size = New System.Drawing.Size(61, 13)
        Me.lblInizioScala2.TabIndex = 194
        Me.lblInizioScala2.Tag = ""
        Me.lblInizioScala2.Text = "Inizio Scala"
        '
        'lblIngressoSelezionato2
        '
        Me.lblIngressoSelezionato2.AutoSize = True
        Me.lblIngressoSelezionato2.Location = New System.Drawing.Point(6, 9)
        Me.lblIngressoSelezionato2.Name = "lblIngressoSelezionato2"
        Me.lblIngressoSelezionato2.Size = New System.Drawing.Size(105, 13)
        Me.lblIngressoSelezionato2.TabIndex = 193
        Me.lblIngressoSelezionato2.Text = "Ingresso Selezionato"
        Me.lblIngressoSelezionato2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUMFondoScala2
        '
        Me.lblUMFondoScala2.AutoSize = True
        Me.lblUMFondoScala2.Location = New System.Drawing.Point(204, 63)
        Me.lblUMFondoScala2.Name = "lblUMFondoScala2"
        Me.lblUMFondoScala2.Size = New System.Drawing.Size(27, 13)
        Me.lblUMFondoScala2.TabIndex = 197
        Me.lblUMFondoScala2.Tag = ""
        Me.lblUMFondoScala2.Text = "u.m."
        '
        'lblUMInizioScala2
        '
        Me.lblUMInizioScala2.AutoSize = True
        Me.lblUMInizioScala2.Location = New System.Drawing.Point(204, 39)
        Me.lblUMInizioScala2.Name = "lblUMInizioScala2"
        Me.lblUMInizioScala2.Size = New System.Drawing.Size(27, 13)
        Me.lblUMInizioScala2.TabIndex = 196
        Me.lblUMInizioScala2.Tag = ""
        Me.lblUMInizioScala2.Text = "u.m."
        '
        'grpCanMatematico
        '
        Me.grpCanMatematico.Controls.Add(Me.lblFunzMatematica)
        Me.grpCanMatematico.Controls.Add(Me.lblInizioScalaMAT)
        Me.grpCanMatematico.Controls.Add(Me.txtInizioScalaMAT)
        Me.grpCanMatematico.Controls.Add(Me.lblFondoScalaMAT)
        Me.grpCanMatematico.Controls.Add(Me.cmbFunzMatematica)
        Me.grpCanMatematico.Controls.Add(Me.txtFondoScalaMAT)
        Me.grpCanMatematico.Location = New System.Drawing.Point(441, 356)
        Me.grpCanMatematico.Name = "grpCanMatematico"
        Me.grpCanMatematico.Size = New System.Drawing.Size(165, 148)
        Me.grpCanMatematico.TabIndex = 150
        Me.grpCanMatematico.TabStop = False
        Me.grpCanMatematico.Text = "Config. Canale Matematico"
        Me.grpCanMatematico.Visible = False
        '
        'lblFunzMatematica
        '
        Me.lblFunzMatematica.AutoSize = True
        Me.lblFunzMatematica.Location = New System.Drawing.Point(8, 22)
        Me.lblFunzMatematica.Name = "lblFunzMatematica"
        Me.lblFunzMatematica.Size = New System.Drawing.Size(50, 13)
        Me.lblFunzMatematica.TabIndex = 60
        Me.lblFunzMatematica.Tag = ""
        Me.lblFunzMatematica.Text = "Funzione"
        '
        'lblInizioScalaMAT
        '
        Me.lblInizioScalaMAT.AutoSize = True
        Me.lblInizioScalaMAT.Location = New System.Drawing.Point(8, 48)
        Me.lblInizioScalaMAT.Name = "lblInizioScalaMAT"
        Me.lblInizioScalaMAT.Size = New System.Drawing.Size(61, 13)
        Me.lblInizioScalaMAT.TabIndex = 65
        Me.lblInizioScalaMAT.Tag = ""
        Me.lblInizioScalaMAT.Text = "Inizio Scala"
        '
        'txtInizioScalaMAT
        '
        Me.txtInizioScalaMAT.Location = New System.Drawing.Point(77, 45)
        Me.txtInizioScalaMAT.Name = "txtInizioScalaMAT"
        Me.txtInizioScalaMAT.Size = New System.Drawing.Size(81, 20)
        Me.txtInizioScalaMAT.TabIndex = 16
        Me.txtInizioScalaMAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFondoScalaMAT
        '
        Me.lblFondoScalaMAT.AutoSize = True
        Me.lblFondoScalaMAT.Location = New System.Drawing.Point(8, 72)
        Me.lblFondoScalaMAT.Name = "lblFondoScalaMAT"
        Me.lblFondoScalaMAT.Size = New System.Drawing.Size(67, 13)
        Me.lblFondoScalaMAT.TabIndex = 156
        Me.lblFondoScalaMAT.Tag = ""
        Me.lblFondoScalaMAT.Text = "Fondo Scala"
        '
        'cmbFunzMatematica
        '
        Me.cmbFunzMatematica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFunzMatematica.FormattingEnabled = True
        Me.cmbFunzMatematica.Items.AddRange(New Object() {"Ch1+Ch2", "Ch1-Ch2", "AVG(C1,C2)", "Ch1*Ch2", "Ch1/Ch2", "MAX(C1,C2)", "MIN(C1,C2)", "RDND(C1,C2)"})
        Me.cmbFunzMatematica.Location = New System.Drawing.Point(64, 19)
        Me.cmbFunzMatematica.Name = "cmbFunzMatematica"
        Me.cmbFunzMatematica.Size = New System.Drawing.Size(94, 21)
        Me.cmbFunzMatematica.TabIndex = 15
        '
        'txtFondoScalaMAT
        '
        Me.txtFondoScalaMAT.Location = New System.Drawing.Point(77, 69)
        Me.txtFondoScalaMAT.Name = "txtFondoScalaMAT"
        Me.txtFondoScalaMAT.Size = New System.Drawing.Size(81, 20)
        Me.txtFondoScalaMAT.TabIndex = 17
        Me.txtFondoScalaMAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmConfigConvertitore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(607, 511)
        Me.Controls.Add(Me.grpCanMatematico)
        Me.Controls.Add(Me.tabConfigIngressi)
        Me.Controls.Add(Me.pctStrumEpik)
        Me.Controls.Add(Me.grpConfigAllarmi)
        Me.Controls.Add(Me.cmdDoWrite)
        Me.Controls.Add(Me.grpUscite)
        Me.Controls.Add(Me.grpGeneralConfig)
        Me.Controls.Add(Me.grpIngressi)
        Me.Controls.Add(Me.lblCommStatus)
        Me.Controls.Add(Me.cmdDoRead)
        Me.Controls.Add(Me.cmdDoContinuousRead)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmConfigConvertitore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Epik Easy Configurator - Configurazione Convertitori"
        Me.grpGeneralConfig.ResumeLayout(False)
        Me.grpGeneralConfig.PerformLayout()
        Me.grpCalibrazione.ResumeLayout(False)
        Me.grpUscite.ResumeLayout(False)
        Me.grpUscite.PerformLayout()
        CType(Me.pctOverload1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctOverload2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctOverload3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctOverload4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctOverload5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctOverload6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIngressi.ResumeLayout(False)
        Me.grpIngressi.PerformLayout()
        Me.grpConfigAllarmi.ResumeLayout(False)
        Me.grpConfigAllarmi.PerformLayout()
        CType(Me.pctStrumEpik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabConfigIngressi.ResumeLayout(False)
        Me.tabCfgIn1.ResumeLayout(False)
        Me.tabCfgIn1.PerformLayout()
        Me.tabCfgIn2.ResumeLayout(False)
        Me.tabCfgIn2.PerformLayout()
        Me.grpCanMatematico.ResumeLayout(False)
        Me.grpCanMatematico.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpGeneralConfig As System.Windows.Forms.GroupBox
    Friend WithEvents txtConfigModbusAddress As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblIndirizzoModbus As System.Windows.Forms.Label
    Friend WithEvents cmbConfigParita As System.Windows.Forms.ComboBox
    Friend WithEvents lblParità As System.Windows.Forms.Label
    Friend WithEvents cmbConfigBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents lblBaudRate As System.Windows.Forms.Label
    Friend WithEvents cmdDoWrite As System.Windows.Forms.Button
    Friend WithEvents cmdDoRead As System.Windows.Forms.Button
    Friend WithEvents cmdDoContinuousRead As System.Windows.Forms.Button
    Friend WithEvents cmdResetStrumento As System.Windows.Forms.Button
    Friend WithEvents tmrLetturaContinua As System.Windows.Forms.Timer
    Friend WithEvents txtCostTempoFiltroIIR As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblCostTempoFiltroIIR As System.Windows.Forms.Label
    Friend WithEvents lblCommStatus As System.Windows.Forms.Label
    Friend WithEvents grpUscite As System.Windows.Forms.GroupBox
    Friend WithEvents txtOutputCurrFS1 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputTensFS2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputCurrFS2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputTensFS1 As System.Windows.Forms.TextBox
    Friend WithEvents lblOutputFS As System.Windows.Forms.Label
    Friend WithEvents txtOutputCurrIS1 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputTensIS2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputCurrIS2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputTensIS1 As System.Windows.Forms.TextBox
    Friend WithEvents lblOutputTens1 As System.Windows.Forms.Label
    Friend WithEvents lblOutputTens2 As System.Windows.Forms.Label
    Friend WithEvents lblOutputCurr2 As System.Windows.Forms.Label
    Friend WithEvents lblOutputCurr1 As System.Windows.Forms.Label
    Friend WithEvents lblOutputIS As System.Windows.Forms.Label
    Friend WithEvents txtTempoFiltroAntirimbalzo As System.Windows.Forms.TextBox
    Friend WithEvents lblTempoFiltroAntiRimbalzo As System.Windows.Forms.Label
    Friend WithEvents lblLetturaFLOAT As System.Windows.Forms.Label
    Friend WithEvents lblInput1 As System.Windows.Forms.Label
    Friend WithEvents lblInput3 As System.Windows.Forms.Label
    Friend WithEvents lblInput4 As System.Windows.Forms.Label
    Friend WithEvents txtInputRead2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInputRead3 As System.Windows.Forms.TextBox
    Friend WithEvents txtInputRead4 As System.Windows.Forms.TextBox
    Friend WithEvents txtInputRead1 As System.Windows.Forms.TextBox
    Friend WithEvents pctOverload1 As System.Windows.Forms.PictureBox
    Friend WithEvents pctOverload2 As System.Windows.Forms.PictureBox
    Friend WithEvents pctOverload3 As System.Windows.Forms.PictureBox
    Friend WithEvents pctOverload4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblOverload As System.Windows.Forms.Label
    Friend WithEvents lblInput5 As System.Windows.Forms.Label
    Friend WithEvents lblInput6 As System.Windows.Forms.Label
    Friend WithEvents txtInputRead6 As System.Windows.Forms.TextBox
    Friend WithEvents txtInputRead5 As System.Windows.Forms.TextBox
    Friend WithEvents pctOverload5 As System.Windows.Forms.PictureBox
    Friend WithEvents pctOverload6 As System.Windows.Forms.PictureBox
    Friend WithEvents grpIngressi As System.Windows.Forms.GroupBox
    Friend WithEvents cmbOutputInversTens2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputInversCurr2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputInversTens1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputInversCurr1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtOutputCurrVal1 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputTensVal2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputCurrVal2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputTensVal1 As System.Windows.Forms.TextBox
    Friend WithEvents lblOutputValue As System.Windows.Forms.Label
    Friend WithEvents lblIsteresi As System.Windows.Forms.Label
    Friend WithEvents lblSoglia As System.Windows.Forms.Label
    Friend WithEvents lblTipo As System.Windows.Forms.Label
    Friend WithEvents cmbOutputInversCurr4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputInversCurr3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtOutputFreqVal As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputCurrVal4 As System.Windows.Forms.TextBox

    Friend WithEvents txtOutputCurrVal3 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputFreqFS As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputCurrFS4 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputCurrFS3 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputFreqIS As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputCurrIS4 As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputCurrIS3 As System.Windows.Forms.TextBox
    Friend WithEvents lblOutputCurr3 As System.Windows.Forms.Label
    Friend WithEvents lblOutputFreq As System.Windows.Forms.Label
    Friend WithEvents lblOutputCurr4 As System.Windows.Forms.Label
    Friend WithEvents lblOutputInvers As System.Windows.Forms.Label
    Friend WithEvents lblInputUM6 As System.Windows.Forms.Label
    Friend WithEvents lblInputUM5 As System.Windows.Forms.Label
    Friend WithEvents lblInputUM4 As System.Windows.Forms.Label
    Friend WithEvents lblInputUM3 As System.Windows.Forms.Label
    Friend WithEvents lblInputUM2 As System.Windows.Forms.Label
    Friend WithEvents lblInputUM1 As System.Windows.Forms.Label
    Friend WithEvents lblInput2 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoSoglia As System.Windows.Forms.ComboBox
    Friend WithEvents lblTRelease As System.Windows.Forms.Label
    Friend WithEvents lblTAttacco As System.Windows.Forms.Label
    Friend WithEvents grpCalibrazione As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCalibraUscite As System.Windows.Forms.Button
    Friend WithEvents cmdCalibraIngressi As System.Windows.Forms.Button
    Friend WithEvents lblUMTAttacco As System.Windows.Forms.Label
    Friend WithEvents lblUMFS As System.Windows.Forms.Label
    Friend WithEvents lblUMSoglia As System.Windows.Forms.Label
    Friend WithEvents lblUMTRelease As System.Windows.Forms.Label
    Friend WithEvents lblOutputFreqUM As System.Windows.Forms.Label
    Friend WithEvents lblOutputCurrUM4 As System.Windows.Forms.Label
    Friend WithEvents lblOutputCurrUM3 As System.Windows.Forms.Label
    Friend WithEvents lblOutputTensUM2 As System.Windows.Forms.Label
    Friend WithEvents lblOutputCurrUM2 As System.Windows.Forms.Label
    Friend WithEvents lblOutputTensUM1 As System.Windows.Forms.Label
    Friend WithEvents lblOutputCurrUM1 As System.Windows.Forms.Label
    Friend WithEvents txtSoglia As System.Windows.Forms.TextBox
    Friend WithEvents txtTrelease As System.Windows.Forms.TextBox
    Friend WithEvents txtTattacco As System.Windows.Forms.TextBox
    Friend WithEvents txtIsteresi As System.Windows.Forms.TextBox
    Friend WithEvents grpConfigAllarmi As System.Windows.Forms.GroupBox
    Friend WithEvents pctStrumEpik As System.Windows.Forms.PictureBox
    Friend WithEvents cmbWireBreak As System.Windows.Forms.ComboBox
    Friend WithEvents lblWireBreak As System.Windows.Forms.Label
    Friend WithEvents tabConfigIngressi As System.Windows.Forms.TabControl
    Friend WithEvents tabCfgIn1 As System.Windows.Forms.TabPage
    Friend WithEvents chkMisuraRes2fili1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCompensGiuntoFreddo1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtFondoScala1 As System.Windows.Forms.TextBox
    Friend WithEvents txtInizioScala1 As System.Windows.Forms.TextBox
    Friend WithEvents cmbIngressoSelezionato1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblFondoScala1 As System.Windows.Forms.Label
    Friend WithEvents lblInizioScala1 As System.Windows.Forms.Label
    Friend WithEvents lblIngressoSelezionato1 As System.Windows.Forms.Label
    Friend WithEvents lblUMFondoScala1 As System.Windows.Forms.Label
    Friend WithEvents lblUMInizioScala1 As System.Windows.Forms.Label
    Friend WithEvents tabCfgIn2 As System.Windows.Forms.TabPage
    Friend WithEvents chkMisuraRes2fili2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCompensGiuntoFreddo2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtFondoScala2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInizioScala2 As System.Windows.Forms.TextBox
    Friend WithEvents cmbIngressoSelezionato2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblFondoScala2 As System.Windows.Forms.Label
    Friend WithEvents lblInizioScala2 As System.Windows.Forms.Label
    Friend WithEvents lblIngressoSelezionato2 As System.Windows.Forms.Label
    Friend WithEvents lblUMFondoScala2 As System.Windows.Forms.Label
    Friend WithEvents lblUMInizioScala2 As System.Windows.Forms.Label
    Friend WithEvents grpCanMatematico As System.Windows.Forms.GroupBox
    Friend WithEvents lblFunzMatematica As System.Windows.Forms.Label
    Friend WithEvents lblInizioScalaMAT As System.Windows.Forms.Label
    Friend WithEvents txtInizioScalaMAT As System.Windows.Forms.TextBox
    Friend WithEvents lblFondoScalaMAT As System.Windows.Forms.Label
End Class

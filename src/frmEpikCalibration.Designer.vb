<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEpikCalibration
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEpikCalibration))
        Me.cmdAnalogFloatRead1 = New System.Windows.Forms.Button
        Me.txtAnalogFloatRead2 = New System.Windows.Forms.TextBox
        Me.txtAnalogFloatRead1 = New System.Windows.Forms.TextBox
        Me.txtAnalogFloatRead4 = New System.Windows.Forms.TextBox
        Me.txtAnalogFloatRead3 = New System.Windows.Forms.TextBox
        Me.lblAnalog2 = New System.Windows.Forms.Label
        Me.lblAnalog4 = New System.Windows.Forms.Label
        Me.lblAnalog3 = New System.Windows.Forms.Label
        Me.lblAnalog1 = New System.Windows.Forms.Label
        Me.txtAnalogFloatRead6 = New System.Windows.Forms.TextBox
        Me.txtAnalogFloatRead5 = New System.Windows.Forms.TextBox
        Me.txtAnalogFloatRead8 = New System.Windows.Forms.TextBox
        Me.txtAnalogFloatRead7 = New System.Windows.Forms.TextBox
        Me.lblAnalog6 = New System.Windows.Forms.Label
        Me.lblAnalog8 = New System.Windows.Forms.Label
        Me.lblAnalog7 = New System.Windows.Forms.Label
        Me.lblAnalog5 = New System.Windows.Forms.Label
        Me.cmdAnalogFloatRead2 = New System.Windows.Forms.Button
        Me.cmdAnalogFloatRead4 = New System.Windows.Forms.Button
        Me.cmdAnalogFloatRead3 = New System.Windows.Forms.Button
        Me.cmdAnalogFloatRead8 = New System.Windows.Forms.Button
        Me.cmdAnalogFloatRead7 = New System.Windows.Forms.Button
        Me.cmdAnalogFloatRead6 = New System.Windows.Forms.Button
        Me.cmdAnalogFloatRead5 = New System.Windows.Forms.Button
        Me.cmdFreq3 = New System.Windows.Forms.Button
        Me.cmdFreq2 = New System.Windows.Forms.Button
        Me.cmdFreq1 = New System.Windows.Forms.Button
        Me.cmdTemp = New System.Windows.Forms.Button
        Me.txtFreq1 = New System.Windows.Forms.TextBox
        Me.txtTemp = New System.Windows.Forms.TextBox
        Me.txtFreq3 = New System.Windows.Forms.TextBox
        Me.txtFreq2 = New System.Windows.Forms.TextBox
        Me.lblFreq1 = New System.Windows.Forms.Label
        Me.lblFreq3 = New System.Windows.Forms.Label
        Me.lblFreq2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmdAnaGain1 = New System.Windows.Forms.Button
        Me.cmdAnaOffset1 = New System.Windows.Forms.Button
        Me.grpAnal1 = New System.Windows.Forms.GroupBox
        Me.grpAnal2 = New System.Windows.Forms.GroupBox
        Me.cmdAnaOffset2 = New System.Windows.Forms.Button
        Me.cmdAnaGain2 = New System.Windows.Forms.Button
        Me.grpAnal4 = New System.Windows.Forms.GroupBox
        Me.cmdAnaOffset4 = New System.Windows.Forms.Button
        Me.cmdAnaGain4 = New System.Windows.Forms.Button
        Me.grpAnal3 = New System.Windows.Forms.GroupBox
        Me.cmdAnaOffset3 = New System.Windows.Forms.Button
        Me.cmdAnaGain3 = New System.Windows.Forms.Button
        Me.grpAnal8 = New System.Windows.Forms.GroupBox
        Me.cmdAnaOffset8 = New System.Windows.Forms.Button
        Me.cmdAnaGain8 = New System.Windows.Forms.Button
        Me.grpAnal7 = New System.Windows.Forms.GroupBox
        Me.cmdAnaOffset7 = New System.Windows.Forms.Button
        Me.cmdAnaGain7 = New System.Windows.Forms.Button
        Me.grpAnal6 = New System.Windows.Forms.GroupBox
        Me.cmdAnaOffset6 = New System.Windows.Forms.Button
        Me.cmdAnaGain6 = New System.Windows.Forms.Button
        Me.grpAnal5 = New System.Windows.Forms.GroupBox
        Me.cmdAnaOffset5 = New System.Windows.Forms.Button
        Me.cmdAnaGain5 = New System.Windows.Forms.Button
        Me.cmdGainV2 = New System.Windows.Forms.Button
        Me.cmdOffsetV2 = New System.Windows.Forms.Button
        Me.cmdGainI2 = New System.Windows.Forms.Button
        Me.cmdOffsetI2 = New System.Windows.Forms.Button
        Me.cmdGainV1 = New System.Windows.Forms.Button
        Me.cmdOffsetV1 = New System.Windows.Forms.Button
        Me.txtOffsetV2 = New System.Windows.Forms.TextBox
        Me.txtGainI2 = New System.Windows.Forms.TextBox
        Me.txtGainV2 = New System.Windows.Forms.TextBox
        Me.lblOffsetV2 = New System.Windows.Forms.Label
        Me.lblGainV2 = New System.Windows.Forms.Label
        Me.lblGainI2 = New System.Windows.Forms.Label
        Me.cmdGainI1 = New System.Windows.Forms.Button
        Me.txtOffsetV1 = New System.Windows.Forms.TextBox
        Me.txtGainI1 = New System.Windows.Forms.TextBox
        Me.txtOffsetI2 = New System.Windows.Forms.TextBox
        Me.txtGainV1 = New System.Windows.Forms.TextBox
        Me.lblOffsetV1 = New System.Windows.Forms.Label
        Me.lblOffsetI2 = New System.Windows.Forms.Label
        Me.lblGainV1 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmdTuttiOG = New System.Windows.Forms.Button
        Me.cmdOffsetI1 = New System.Windows.Forms.Button
        Me.txtOffsetI1 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmbInputType = New System.Windows.Forms.ComboBox
        Me.lblTipoIngresso = New System.Windows.Forms.Label
        Me.cmdResetStrumento = New System.Windows.Forms.Button
        Me.chkMisuraRes2fili = New System.Windows.Forms.CheckBox
        Me.chkCompensGiuntoFreddo = New System.Windows.Forms.CheckBox
        Me.cmdAvviaCalib = New System.Windows.Forms.Button
        Me.cmdFermaCalib = New System.Windows.Forms.Button
        Me.cmdWriteCJC2W = New System.Windows.Forms.Button
        Me.cmdTuttiFloat = New System.Windows.Forms.Button
        Me.lblCalibStatus = New System.Windows.Forms.Label
        Me.lblLastActionOutcome = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmdScriviTipoIngresso = New System.Windows.Forms.Button
        Me.cmdLeggiTipoIngresso = New System.Windows.Forms.Button
        Me.grpAnal1.SuspendLayout()
        Me.grpAnal2.SuspendLayout()
        Me.grpAnal4.SuspendLayout()
        Me.grpAnal3.SuspendLayout()
        Me.grpAnal8.SuspendLayout()
        Me.grpAnal7.SuspendLayout()
        Me.grpAnal6.SuspendLayout()
        Me.grpAnal5.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdAnalogFloatRead1
        '
        Me.cmdAnalogFloatRead1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnalogFloatRead1.Location = New System.Drawing.Point(357, 1)
        Me.cmdAnalogFloatRead1.Name = "cmdAnalogFloatRead1"
        Me.cmdAnalogFloatRead1.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnalogFloatRead1.TabIndex = 161
        Me.cmdAnalogFloatRead1.Text = "Leggi"
        Me.cmdAnalogFloatRead1.UseVisualStyleBackColor = True
        '
        'txtAnalogFloatRead2
        '
        Me.txtAnalogFloatRead2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead2.Location = New System.Drawing.Point(287, 28)
        Me.txtAnalogFloatRead2.Name = "txtAnalogFloatRead2"
        Me.txtAnalogFloatRead2.ReadOnly = True
        Me.txtAnalogFloatRead2.Size = New System.Drawing.Size(64, 20)
        Me.txtAnalogFloatRead2.TabIndex = 160
        Me.txtAnalogFloatRead2.TabStop = False
        '
        'txtAnalogFloatRead1
        '
        Me.txtAnalogFloatRead1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead1.Location = New System.Drawing.Point(287, 4)
        Me.txtAnalogFloatRead1.Name = "txtAnalogFloatRead1"
        Me.txtAnalogFloatRead1.ReadOnly = True
        Me.txtAnalogFloatRead1.Size = New System.Drawing.Size(64, 20)
        Me.txtAnalogFloatRead1.TabIndex = 159
        Me.txtAnalogFloatRead1.TabStop = False
        '
        'txtAnalogFloatRead4
        '
        Me.txtAnalogFloatRead4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead4.Enabled = False
        Me.txtAnalogFloatRead4.Location = New System.Drawing.Point(287, 77)
        Me.txtAnalogFloatRead4.Name = "txtAnalogFloatRead4"
        Me.txtAnalogFloatRead4.ReadOnly = True
        Me.txtAnalogFloatRead4.Size = New System.Drawing.Size(64, 20)
        Me.txtAnalogFloatRead4.TabIndex = 157
        Me.txtAnalogFloatRead4.TabStop = False
        '
        'txtAnalogFloatRead3
        '
        Me.txtAnalogFloatRead3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead3.Enabled = False
        Me.txtAnalogFloatRead3.Location = New System.Drawing.Point(287, 52)
        Me.txtAnalogFloatRead3.Name = "txtAnalogFloatRead3"
        Me.txtAnalogFloatRead3.ReadOnly = True
        Me.txtAnalogFloatRead3.Size = New System.Drawing.Size(64, 20)
        Me.txtAnalogFloatRead3.TabIndex = 156
        Me.txtAnalogFloatRead3.TabStop = False
        '
        'lblAnalog2
        '
        Me.lblAnalog2.AutoSize = True
        Me.lblAnalog2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalog2.Location = New System.Drawing.Point(210, 31)
        Me.lblAnalog2.Name = "lblAnalog2"
        Me.lblAnalog2.Size = New System.Drawing.Size(74, 13)
        Me.lblAnalog2.TabIndex = 155
        Me.lblAnalog2.Text = "Analogico 2"
        '
        'lblAnalog4
        '
        Me.lblAnalog4.AutoSize = True
        Me.lblAnalog4.Enabled = False
        Me.lblAnalog4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalog4.Location = New System.Drawing.Point(210, 80)
        Me.lblAnalog4.Name = "lblAnalog4"
        Me.lblAnalog4.Size = New System.Drawing.Size(74, 13)
        Me.lblAnalog4.TabIndex = 154
        Me.lblAnalog4.Text = "Analogico 4"
        '
        'lblAnalog3
        '
        Me.lblAnalog3.AutoSize = True
        Me.lblAnalog3.Enabled = False
        Me.lblAnalog3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalog3.Location = New System.Drawing.Point(210, 55)
        Me.lblAnalog3.Name = "lblAnalog3"
        Me.lblAnalog3.Size = New System.Drawing.Size(74, 13)
        Me.lblAnalog3.TabIndex = 153
        Me.lblAnalog3.Text = "Analogico 3"
        '
        'lblAnalog1
        '
        Me.lblAnalog1.AutoSize = True
        Me.lblAnalog1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalog1.Location = New System.Drawing.Point(210, 7)
        Me.lblAnalog1.Name = "lblAnalog1"
        Me.lblAnalog1.Size = New System.Drawing.Size(74, 13)
        Me.lblAnalog1.TabIndex = 152
        Me.lblAnalog1.Text = "Analogico 1"
        '
        'txtAnalogFloatRead6
        '
        Me.txtAnalogFloatRead6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead6.Enabled = False
        Me.txtAnalogFloatRead6.Location = New System.Drawing.Point(287, 127)
        Me.txtAnalogFloatRead6.Name = "txtAnalogFloatRead6"
        Me.txtAnalogFloatRead6.ReadOnly = True
        Me.txtAnalogFloatRead6.Size = New System.Drawing.Size(64, 20)
        Me.txtAnalogFloatRead6.TabIndex = 169
        Me.txtAnalogFloatRead6.TabStop = False
        '
        'txtAnalogFloatRead5
        '
        Me.txtAnalogFloatRead5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead5.Enabled = False
        Me.txtAnalogFloatRead5.Location = New System.Drawing.Point(287, 103)
        Me.txtAnalogFloatRead5.Name = "txtAnalogFloatRead5"
        Me.txtAnalogFloatRead5.ReadOnly = True
        Me.txtAnalogFloatRead5.Size = New System.Drawing.Size(64, 20)
        Me.txtAnalogFloatRead5.TabIndex = 168
        Me.txtAnalogFloatRead5.TabStop = False
        '
        'txtAnalogFloatRead8
        '
        Me.txtAnalogFloatRead8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead8.Enabled = False
        Me.txtAnalogFloatRead8.Location = New System.Drawing.Point(287, 176)
        Me.txtAnalogFloatRead8.Name = "txtAnalogFloatRead8"
        Me.txtAnalogFloatRead8.ReadOnly = True
        Me.txtAnalogFloatRead8.Size = New System.Drawing.Size(64, 20)
        Me.txtAnalogFloatRead8.TabIndex = 167
        Me.txtAnalogFloatRead8.TabStop = False
        '
        'txtAnalogFloatRead7
        '
        Me.txtAnalogFloatRead7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead7.Enabled = False
        Me.txtAnalogFloatRead7.Location = New System.Drawing.Point(287, 151)
        Me.txtAnalogFloatRead7.Name = "txtAnalogFloatRead7"
        Me.txtAnalogFloatRead7.ReadOnly = True
        Me.txtAnalogFloatRead7.Size = New System.Drawing.Size(64, 20)
        Me.txtAnalogFloatRead7.TabIndex = 166
        Me.txtAnalogFloatRead7.TabStop = False
        '
        'lblAnalog6
        '
        Me.lblAnalog6.AutoSize = True
        Me.lblAnalog6.Enabled = False
        Me.lblAnalog6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalog6.Location = New System.Drawing.Point(210, 130)
        Me.lblAnalog6.Name = "lblAnalog6"
        Me.lblAnalog6.Size = New System.Drawing.Size(74, 13)
        Me.lblAnalog6.TabIndex = 165
        Me.lblAnalog6.Text = "Analogico 6"
        '
        'lblAnalog8
        '
        Me.lblAnalog8.AutoSize = True
        Me.lblAnalog8.Enabled = False
        Me.lblAnalog8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalog8.Location = New System.Drawing.Point(210, 179)
        Me.lblAnalog8.Name = "lblAnalog8"
        Me.lblAnalog8.Size = New System.Drawing.Size(74, 13)
        Me.lblAnalog8.TabIndex = 164
        Me.lblAnalog8.Text = "Analogico 8"
        '
        'lblAnalog7
        '
        Me.lblAnalog7.AutoSize = True
        Me.lblAnalog7.Enabled = False
        Me.lblAnalog7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalog7.Location = New System.Drawing.Point(210, 154)
        Me.lblAnalog7.Name = "lblAnalog7"
        Me.lblAnalog7.Size = New System.Drawing.Size(74, 13)
        Me.lblAnalog7.TabIndex = 163
        Me.lblAnalog7.Text = "Analogico 7"
        '
        'lblAnalog5
        '
        Me.lblAnalog5.AutoSize = True
        Me.lblAnalog5.Enabled = False
        Me.lblAnalog5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalog5.Location = New System.Drawing.Point(210, 106)
        Me.lblAnalog5.Name = "lblAnalog5"
        Me.lblAnalog5.Size = New System.Drawing.Size(74, 13)
        Me.lblAnalog5.TabIndex = 162
        Me.lblAnalog5.Text = "Analogico 5"
        '
        'cmdAnalogFloatRead2
        '
        Me.cmdAnalogFloatRead2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnalogFloatRead2.Location = New System.Drawing.Point(357, 25)
        Me.cmdAnalogFloatRead2.Name = "cmdAnalogFloatRead2"
        Me.cmdAnalogFloatRead2.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnalogFloatRead2.TabIndex = 170
        Me.cmdAnalogFloatRead2.Text = "Leggi"
        Me.cmdAnalogFloatRead2.UseVisualStyleBackColor = True
        '
        'cmdAnalogFloatRead4
        '
        Me.cmdAnalogFloatRead4.Enabled = False
        Me.cmdAnalogFloatRead4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnalogFloatRead4.Location = New System.Drawing.Point(357, 73)
        Me.cmdAnalogFloatRead4.Name = "cmdAnalogFloatRead4"
        Me.cmdAnalogFloatRead4.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnalogFloatRead4.TabIndex = 172
        Me.cmdAnalogFloatRead4.Text = "Leggi"
        Me.cmdAnalogFloatRead4.UseVisualStyleBackColor = True
        '
        'cmdAnalogFloatRead3
        '
        Me.cmdAnalogFloatRead3.Enabled = False
        Me.cmdAnalogFloatRead3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnalogFloatRead3.Location = New System.Drawing.Point(357, 49)
        Me.cmdAnalogFloatRead3.Name = "cmdAnalogFloatRead3"
        Me.cmdAnalogFloatRead3.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnalogFloatRead3.TabIndex = 171
        Me.cmdAnalogFloatRead3.Text = "Leggi"
        Me.cmdAnalogFloatRead3.UseVisualStyleBackColor = True
        '
        'cmdAnalogFloatRead8
        '
        Me.cmdAnalogFloatRead8.Enabled = False
        Me.cmdAnalogFloatRead8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnalogFloatRead8.Location = New System.Drawing.Point(357, 171)
        Me.cmdAnalogFloatRead8.Name = "cmdAnalogFloatRead8"
        Me.cmdAnalogFloatRead8.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnalogFloatRead8.TabIndex = 176
        Me.cmdAnalogFloatRead8.Text = "Leggi"
        Me.cmdAnalogFloatRead8.UseVisualStyleBackColor = True
        '
        'cmdAnalogFloatRead7
        '
        Me.cmdAnalogFloatRead7.Enabled = False
        Me.cmdAnalogFloatRead7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnalogFloatRead7.Location = New System.Drawing.Point(357, 147)
        Me.cmdAnalogFloatRead7.Name = "cmdAnalogFloatRead7"
        Me.cmdAnalogFloatRead7.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnalogFloatRead7.TabIndex = 175
        Me.cmdAnalogFloatRead7.Text = "Leggi"
        Me.cmdAnalogFloatRead7.UseVisualStyleBackColor = True
        '
        'cmdAnalogFloatRead6
        '
        Me.cmdAnalogFloatRead6.Enabled = False
        Me.cmdAnalogFloatRead6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnalogFloatRead6.Location = New System.Drawing.Point(357, 123)
        Me.cmdAnalogFloatRead6.Name = "cmdAnalogFloatRead6"
        Me.cmdAnalogFloatRead6.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnalogFloatRead6.TabIndex = 174
        Me.cmdAnalogFloatRead6.Text = "Leggi"
        Me.cmdAnalogFloatRead6.UseVisualStyleBackColor = True
        '
        'cmdAnalogFloatRead5
        '
        Me.cmdAnalogFloatRead5.Enabled = False
        Me.cmdAnalogFloatRead5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnalogFloatRead5.Location = New System.Drawing.Point(357, 99)
        Me.cmdAnalogFloatRead5.Name = "cmdAnalogFloatRead5"
        Me.cmdAnalogFloatRead5.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnalogFloatRead5.TabIndex = 173
        Me.cmdAnalogFloatRead5.Text = "Leggi"
        Me.cmdAnalogFloatRead5.UseVisualStyleBackColor = True
        '
        'cmdFreq3
        '
        Me.cmdFreq3.Enabled = False
        Me.cmdFreq3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFreq3.Location = New System.Drawing.Point(357, 270)
        Me.cmdFreq3.Name = "cmdFreq3"
        Me.cmdFreq3.Size = New System.Drawing.Size(51, 23)
        Me.cmdFreq3.TabIndex = 188
        Me.cmdFreq3.Text = "Leggi"
        Me.cmdFreq3.UseVisualStyleBackColor = True
        '
        'cmdFreq2
        '
        Me.cmdFreq2.Enabled = False
        Me.cmdFreq2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFreq2.Location = New System.Drawing.Point(357, 246)
        Me.cmdFreq2.Name = "cmdFreq2"
        Me.cmdFreq2.Size = New System.Drawing.Size(51, 23)
        Me.cmdFreq2.TabIndex = 187
        Me.cmdFreq2.Text = "Leggi"
        Me.cmdFreq2.UseVisualStyleBackColor = True
        '
        'cmdFreq1
        '
        Me.cmdFreq1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFreq1.Location = New System.Drawing.Point(357, 222)
        Me.cmdFreq1.Name = "cmdFreq1"
        Me.cmdFreq1.Size = New System.Drawing.Size(51, 23)
        Me.cmdFreq1.TabIndex = 186
        Me.cmdFreq1.Text = "Leggi"
        Me.cmdFreq1.UseVisualStyleBackColor = True
        '
        'cmdTemp
        '
        Me.cmdTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTemp.Location = New System.Drawing.Point(357, 198)
        Me.cmdTemp.Name = "cmdTemp"
        Me.cmdTemp.Size = New System.Drawing.Size(51, 23)
        Me.cmdTemp.TabIndex = 185
        Me.cmdTemp.Text = "Leggi"
        Me.cmdTemp.UseVisualStyleBackColor = True
        '
        'txtFreq1
        '
        Me.txtFreq1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq1.Location = New System.Drawing.Point(287, 226)
        Me.txtFreq1.Name = "txtFreq1"
        Me.txtFreq1.ReadOnly = True
        Me.txtFreq1.Size = New System.Drawing.Size(64, 20)
        Me.txtFreq1.TabIndex = 184
        Me.txtFreq1.TabStop = False
        '
        'txtTemp
        '
        Me.txtTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTemp.Location = New System.Drawing.Point(287, 202)
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.ReadOnly = True
        Me.txtTemp.Size = New System.Drawing.Size(64, 20)
        Me.txtTemp.TabIndex = 183
        Me.txtTemp.TabStop = False
        '
        'txtFreq3
        '
        Me.txtFreq3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq3.Enabled = False
        Me.txtFreq3.Location = New System.Drawing.Point(287, 275)
        Me.txtFreq3.Name = "txtFreq3"
        Me.txtFreq3.ReadOnly = True
        Me.txtFreq3.Size = New System.Drawing.Size(64, 20)
        Me.txtFreq3.TabIndex = 182
        Me.txtFreq3.TabStop = False
        '
        'txtFreq2
        '
        Me.txtFreq2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreq2.Enabled = False
        Me.txtFreq2.Location = New System.Drawing.Point(287, 250)
        Me.txtFreq2.Name = "txtFreq2"
        Me.txtFreq2.ReadOnly = True
        Me.txtFreq2.Size = New System.Drawing.Size(64, 20)
        Me.txtFreq2.TabIndex = 181
        Me.txtFreq2.TabStop = False
        '
        'lblFreq1
        '
        Me.lblFreq1.AutoSize = True
        Me.lblFreq1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreq1.Location = New System.Drawing.Point(244, 229)
        Me.lblFreq1.Name = "lblFreq1"
        Me.lblFreq1.Size = New System.Drawing.Size(43, 13)
        Me.lblFreq1.TabIndex = 180
        Me.lblFreq1.Text = "Freq 1"
        '
        'lblFreq3
        '
        Me.lblFreq3.AutoSize = True
        Me.lblFreq3.Enabled = False
        Me.lblFreq3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreq3.Location = New System.Drawing.Point(244, 278)
        Me.lblFreq3.Name = "lblFreq3"
        Me.lblFreq3.Size = New System.Drawing.Size(43, 13)
        Me.lblFreq3.TabIndex = 179
        Me.lblFreq3.Text = "Freq 3"
        '
        'lblFreq2
        '
        Me.lblFreq2.AutoSize = True
        Me.lblFreq2.Enabled = False
        Me.lblFreq2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreq2.Location = New System.Drawing.Point(244, 253)
        Me.lblFreq2.Name = "lblFreq2"
        Me.lblFreq2.Size = New System.Drawing.Size(43, 13)
        Me.lblFreq2.TabIndex = 178
        Me.lblFreq2.Text = "Freq 2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(244, 205)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 177
        Me.Label8.Text = "Temp."
        '
        'cmdAnaGain1
        '
        Me.cmdAnaGain1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaGain1.Location = New System.Drawing.Point(64, 14)
        Me.cmdAnaGain1.Name = "cmdAnaGain1"
        Me.cmdAnaGain1.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaGain1.TabIndex = 190
        Me.cmdAnaGain1.Text = "Gain"
        Me.cmdAnaGain1.UseVisualStyleBackColor = True
        '
        'cmdAnaOffset1
        '
        Me.cmdAnaOffset1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaOffset1.Location = New System.Drawing.Point(7, 14)
        Me.cmdAnaOffset1.Name = "cmdAnaOffset1"
        Me.cmdAnaOffset1.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaOffset1.TabIndex = 189
        Me.cmdAnaOffset1.Text = "Offset"
        Me.cmdAnaOffset1.UseVisualStyleBackColor = True
        '
        'grpAnal1
        '
        Me.grpAnal1.Controls.Add(Me.cmdAnaOffset1)
        Me.grpAnal1.Controls.Add(Me.cmdAnaGain1)
        Me.grpAnal1.Location = New System.Drawing.Point(414, 1)
        Me.grpAnal1.Name = "grpAnal1"
        Me.grpAnal1.Size = New System.Drawing.Size(119, 42)
        Me.grpAnal1.TabIndex = 192
        Me.grpAnal1.TabStop = False
        Me.grpAnal1.Text = "Analogico 1"
        '
        'grpAnal2
        '
        Me.grpAnal2.Controls.Add(Me.cmdAnaOffset2)
        Me.grpAnal2.Controls.Add(Me.cmdAnaGain2)
        Me.grpAnal2.Location = New System.Drawing.Point(414, 49)
        Me.grpAnal2.Name = "grpAnal2"
        Me.grpAnal2.Size = New System.Drawing.Size(119, 42)
        Me.grpAnal2.TabIndex = 193
        Me.grpAnal2.TabStop = False
        Me.grpAnal2.Text = "Analogico 2"
        '
        'cmdAnaOffset2
        '
        Me.cmdAnaOffset2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaOffset2.Location = New System.Drawing.Point(7, 14)
        Me.cmdAnaOffset2.Name = "cmdAnaOffset2"
        Me.cmdAnaOffset2.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaOffset2.TabIndex = 189
        Me.cmdAnaOffset2.Text = "Offset"
        Me.cmdAnaOffset2.UseVisualStyleBackColor = True
        '
        'cmdAnaGain2
        '
        Me.cmdAnaGain2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaGain2.Location = New System.Drawing.Point(64, 14)
        Me.cmdAnaGain2.Name = "cmdAnaGain2"
        Me.cmdAnaGain2.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaGain2.TabIndex = 190
        Me.cmdAnaGain2.Text = "Gain"
        Me.cmdAnaGain2.UseVisualStyleBackColor = True
        '
        'grpAnal4
        '
        Me.grpAnal4.Controls.Add(Me.cmdAnaOffset4)
        Me.grpAnal4.Controls.Add(Me.cmdAnaGain4)
        Me.grpAnal4.Location = New System.Drawing.Point(414, 145)
        Me.grpAnal4.Name = "grpAnal4"
        Me.grpAnal4.Size = New System.Drawing.Size(119, 42)
        Me.grpAnal4.TabIndex = 195
        Me.grpAnal4.TabStop = False
        Me.grpAnal4.Text = "Analogico 4"
        '
        'cmdAnaOffset4
        '
        Me.cmdAnaOffset4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaOffset4.Location = New System.Drawing.Point(7, 14)
        Me.cmdAnaOffset4.Name = "cmdAnaOffset4"
        Me.cmdAnaOffset4.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaOffset4.TabIndex = 189
        Me.cmdAnaOffset4.Text = "Offset"
        Me.cmdAnaOffset4.UseVisualStyleBackColor = True
        '
        'cmdAnaGain4
        '
        Me.cmdAnaGain4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaGain4.Location = New System.Drawing.Point(64, 14)
        Me.cmdAnaGain4.Name = "cmdAnaGain4"
        Me.cmdAnaGain4.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaGain4.TabIndex = 190
        Me.cmdAnaGain4.Text = "Gain"
        Me.cmdAnaGain4.UseVisualStyleBackColor = True
        '
        'grpAnal3
        '
        Me.grpAnal3.Controls.Add(Me.cmdAnaOffset3)
        Me.grpAnal3.Controls.Add(Me.cmdAnaGain3)
        Me.grpAnal3.Location = New System.Drawing.Point(414, 97)
        Me.grpAnal3.Name = "grpAnal3"
        Me.grpAnal3.Size = New System.Drawing.Size(119, 42)
        Me.grpAnal3.TabIndex = 194
        Me.grpAnal3.TabStop = False
        Me.grpAnal3.Text = "Analogico 3"
        '
        'cmdAnaOffset3
        '
        Me.cmdAnaOffset3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaOffset3.Location = New System.Drawing.Point(7, 14)
        Me.cmdAnaOffset3.Name = "cmdAnaOffset3"
        Me.cmdAnaOffset3.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaOffset3.TabIndex = 189
        Me.cmdAnaOffset3.Text = "Offset"
        Me.cmdAnaOffset3.UseVisualStyleBackColor = True
        '
        'cmdAnaGain3
        '
        Me.cmdAnaGain3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaGain3.Location = New System.Drawing.Point(64, 14)
        Me.cmdAnaGain3.Name = "cmdAnaGain3"
        Me.cmdAnaGain3.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaGain3.TabIndex = 190
        Me.cmdAnaGain3.Text = "Gain"
        Me.cmdAnaGain3.UseVisualStyleBackColor = True
        '
        'grpAnal8
        '
        Me.grpAnal8.Controls.Add(Me.cmdAnaOffset8)
        Me.grpAnal8.Controls.Add(Me.cmdAnaGain8)
        Me.grpAnal8.Enabled = False
        Me.grpAnal8.Location = New System.Drawing.Point(414, 337)
        Me.grpAnal8.Name = "grpAnal8"
        Me.grpAnal8.Size = New System.Drawing.Size(119, 42)
        Me.grpAnal8.TabIndex = 199
        Me.grpAnal8.TabStop = False
        Me.grpAnal8.Text = "Analogico 8"
        '
        'cmdAnaOffset8
        '
        Me.cmdAnaOffset8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaOffset8.Location = New System.Drawing.Point(7, 14)
        Me.cmdAnaOffset8.Name = "cmdAnaOffset8"
        Me.cmdAnaOffset8.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaOffset8.TabIndex = 189
        Me.cmdAnaOffset8.Text = "Offset"
        Me.cmdAnaOffset8.UseVisualStyleBackColor = True
        '
        'cmdAnaGain8
        '
        Me.cmdAnaGain8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaGain8.Location = New System.Drawing.Point(64, 14)
        Me.cmdAnaGain8.Name = "cmdAnaGain8"
        Me.cmdAnaGain8.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaGain8.TabIndex = 190
        Me.cmdAnaGain8.Text = "Gain"
        Me.cmdAnaGain8.UseVisualStyleBackColor = True
        '
        'grpAnal7
        '
        Me.grpAnal7.Controls.Add(Me.cmdAnaOffset7)
        Me.grpAnal7.Controls.Add(Me.cmdAnaGain7)
        Me.grpAnal7.Enabled = False
        Me.grpAnal7.Location = New System.Drawing.Point(414, 289)
        Me.grpAnal7.Name = "grpAnal7"
        Me.grpAnal7.Size = New System.Drawing.Size(119, 42)
        Me.grpAnal7.TabIndex = 198
        Me.grpAnal7.TabStop = False
        Me.grpAnal7.Text = "Analogico 7"
        '
        'cmdAnaOffset7
        '
        Me.cmdAnaOffset7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaOffset7.Location = New System.Drawing.Point(7, 14)
        Me.cmdAnaOffset7.Name = "cmdAnaOffset7"
        Me.cmdAnaOffset7.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaOffset7.TabIndex = 189
        Me.cmdAnaOffset7.Text = "Offset"
        Me.cmdAnaOffset7.UseVisualStyleBackColor = True
        '
        'cmdAnaGain7
        '
        Me.cmdAnaGain7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaGain7.Location = New System.Drawing.Point(64, 14)
        Me.cmdAnaGain7.Name = "cmdAnaGain7"
        Me.cmdAnaGain7.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaGain7.TabIndex = 190
        Me.cmdAnaGain7.Text = "Gain"
        Me.cmdAnaGain7.UseVisualStyleBackColor = True
        '
        'grpAnal6
        '
        Me.grpAnal6.Controls.Add(Me.cmdAnaOffset6)
        Me.grpAnal6.Controls.Add(Me.cmdAnaGain6)
        Me.grpAnal6.Enabled = False
        Me.grpAnal6.Location = New System.Drawing.Point(414, 241)
        Me.grpAnal6.Name = "grpAnal6"
        Me.grpAnal6.Size = New System.Drawing.Size(119, 42)
        Me.grpAnal6.TabIndex = 197
        Me.grpAnal6.TabStop = False
        Me.grpAnal6.Text = "Analogico 6"
        '
        'cmdAnaOffset6
        '
        Me.cmdAnaOffset6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaOffset6.Location = New System.Drawing.Point(7, 14)
        Me.cmdAnaOffset6.Name = "cmdAnaOffset6"
        Me.cmdAnaOffset6.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaOffset6.TabIndex = 189
        Me.cmdAnaOffset6.Text = "Offset"
        Me.cmdAnaOffset6.UseVisualStyleBackColor = True
        '
        'cmdAnaGain6
        '
        Me.cmdAnaGain6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaGain6.Location = New System.Drawing.Point(64, 14)
        Me.cmdAnaGain6.Name = "cmdAnaGain6"
        Me.cmdAnaGain6.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaGain6.TabIndex = 190
        Me.cmdAnaGain6.Text = "Gain"
        Me.cmdAnaGain6.UseVisualStyleBackColor = True
        '
        'grpAnal5
        '
        Me.grpAnal5.Controls.Add(Me.cmdAnaOffset5)
        Me.grpAnal5.Controls.Add(Me.cmdAnaGain5)
        Me.grpAnal5.Enabled = False
        Me.grpAnal5.Location = New System.Drawing.Point(414, 193)
        Me.grpAnal5.Name = "grpAnal5"
        Me.grpAnal5.Size = New System.Drawing.Size(119, 42)
        Me.grpAnal5.TabIndex = 196
        Me.grpAnal5.TabStop = False
        Me.grpAnal5.Text = "Analogico 5"
        '
        'cmdAnaOffset5
        '
        Me.cmdAnaOffset5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaOffset5.Location = New System.Drawing.Point(7, 14)
        Me.cmdAnaOffset5.Name = "cmdAnaOffset5"
        Me.cmdAnaOffset5.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaOffset5.TabIndex = 189
        Me.cmdAnaOffset5.Text = "Offset"
        Me.cmdAnaOffset5.UseVisualStyleBackColor = True
        '
        'cmdAnaGain5
        '
        Me.cmdAnaGain5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnaGain5.Location = New System.Drawing.Point(64, 14)
        Me.cmdAnaGain5.Name = "cmdAnaGain5"
        Me.cmdAnaGain5.Size = New System.Drawing.Size(51, 23)
        Me.cmdAnaGain5.TabIndex = 190
        Me.cmdAnaGain5.Text = "Gain"
        Me.cmdAnaGain5.UseVisualStyleBackColor = True
        '
        'cmdGainV2
        '
        Me.cmdGainV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGainV2.Location = New System.Drawing.Point(153, 295)
        Me.cmdGainV2.Name = "cmdGainV2"
        Me.cmdGainV2.Size = New System.Drawing.Size(51, 23)
        Me.cmdGainV2.TabIndex = 220
        Me.cmdGainV2.Text = "Scrivi"
        Me.cmdGainV2.UseVisualStyleBackColor = True
        '
        'cmdOffsetV2
        '
        Me.cmdOffsetV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOffsetV2.Location = New System.Drawing.Point(153, 271)
        Me.cmdOffsetV2.Name = "cmdOffsetV2"
        Me.cmdOffsetV2.Size = New System.Drawing.Size(51, 23)
        Me.cmdOffsetV2.TabIndex = 219
        Me.cmdOffsetV2.Text = "Scrivi"
        Me.cmdOffsetV2.UseVisualStyleBackColor = True
        '
        'cmdGainI2
        '
        Me.cmdGainI2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGainI2.Location = New System.Drawing.Point(153, 247)
        Me.cmdGainI2.Name = "cmdGainI2"
        Me.cmdGainI2.Size = New System.Drawing.Size(51, 23)
        Me.cmdGainI2.TabIndex = 218
        Me.cmdGainI2.Text = "Scrivi"
        Me.cmdGainI2.UseVisualStyleBackColor = True
        '
        'cmdOffsetI2
        '
        Me.cmdOffsetI2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOffsetI2.Location = New System.Drawing.Point(153, 221)
        Me.cmdOffsetI2.Name = "cmdOffsetI2"
        Me.cmdOffsetI2.Size = New System.Drawing.Size(51, 23)
        Me.cmdOffsetI2.TabIndex = 217
        Me.cmdOffsetI2.Text = "Scrivi"
        Me.cmdOffsetI2.UseVisualStyleBackColor = True
        '
        'cmdGainV1
        '
        Me.cmdGainV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGainV1.Location = New System.Drawing.Point(153, 197)
        Me.cmdGainV1.Name = "cmdGainV1"
        Me.cmdGainV1.Size = New System.Drawing.Size(51, 23)
        Me.cmdGainV1.TabIndex = 216
        Me.cmdGainV1.Text = "Scrivi"
        Me.cmdGainV1.UseVisualStyleBackColor = True
        '
        'cmdOffsetV1
        '
        Me.cmdOffsetV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOffsetV1.Location = New System.Drawing.Point(153, 173)
        Me.cmdOffsetV1.Name = "cmdOffsetV1"
        Me.cmdOffsetV1.Size = New System.Drawing.Size(51, 23)
        Me.cmdOffsetV1.TabIndex = 215
        Me.cmdOffsetV1.Text = "Scrivi"
        Me.cmdOffsetV1.UseVisualStyleBackColor = True
        '
        'txtOffsetV2
        '
        Me.txtOffsetV2.BackColor = System.Drawing.Color.White
        Me.txtOffsetV2.Location = New System.Drawing.Point(83, 275)
        Me.txtOffsetV2.Name = "txtOffsetV2"
        Me.txtOffsetV2.Size = New System.Drawing.Size(64, 20)
        Me.txtOffsetV2.TabIndex = 214
        Me.txtOffsetV2.TabStop = False
        '
        'txtGainI2
        '
        Me.txtGainI2.BackColor = System.Drawing.Color.White
        Me.txtGainI2.Location = New System.Drawing.Point(83, 251)
        Me.txtGainI2.Name = "txtGainI2"
        Me.txtGainI2.Size = New System.Drawing.Size(64, 20)
        Me.txtGainI2.TabIndex = 213
        Me.txtGainI2.TabStop = False
        '
        'txtGainV2
        '
        Me.txtGainV2.BackColor = System.Drawing.Color.White
        Me.txtGainV2.Location = New System.Drawing.Point(83, 299)
        Me.txtGainV2.Name = "txtGainV2"
        Me.txtGainV2.Size = New System.Drawing.Size(64, 20)
        Me.txtGainV2.TabIndex = 212
        Me.txtGainV2.TabStop = False
        '
        'lblOffsetV2
        '
        Me.lblOffsetV2.AutoSize = True
        Me.lblOffsetV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffsetV2.Location = New System.Drawing.Point(13, 277)
        Me.lblOffsetV2.Name = "lblOffsetV2"
        Me.lblOffsetV2.Size = New System.Drawing.Size(60, 13)
        Me.lblOffsetV2.TabIndex = 211
        Me.lblOffsetV2.Text = "Offset V2"
        '
        'lblGainV2
        '
        Me.lblGainV2.AutoSize = True
        Me.lblGainV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGainV2.Location = New System.Drawing.Point(13, 301)
        Me.lblGainV2.Name = "lblGainV2"
        Me.lblGainV2.Size = New System.Drawing.Size(52, 13)
        Me.lblGainV2.TabIndex = 210
        Me.lblGainV2.Text = "Gain V2"
        '
        'lblGainI2
        '
        Me.lblGainI2.AutoSize = True
        Me.lblGainI2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGainI2.Location = New System.Drawing.Point(13, 253)
        Me.lblGainI2.Name = "lblGainI2"
        Me.lblGainI2.Size = New System.Drawing.Size(48, 13)
        Me.lblGainI2.TabIndex = 209
        Me.lblGainI2.Text = "Gain I2"
        '
        'cmdGainI1
        '
        Me.cmdGainI1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGainI1.Location = New System.Drawing.Point(153, 149)
        Me.cmdGainI1.Name = "cmdGainI1"
        Me.cmdGainI1.Size = New System.Drawing.Size(51, 23)
        Me.cmdGainI1.TabIndex = 208
        Me.cmdGainI1.Text = "Scrivi"
        Me.cmdGainI1.UseVisualStyleBackColor = True
        '
        'txtOffsetV1
        '
        Me.txtOffsetV1.BackColor = System.Drawing.Color.White
        Me.txtOffsetV1.Location = New System.Drawing.Point(83, 176)
        Me.txtOffsetV1.Name = "txtOffsetV1"
        Me.txtOffsetV1.Size = New System.Drawing.Size(64, 20)
        Me.txtOffsetV1.TabIndex = 207
        Me.txtOffsetV1.TabStop = False
        '
        'txtGainI1
        '
        Me.txtGainI1.BackColor = System.Drawing.Color.White
        Me.txtGainI1.Location = New System.Drawing.Point(83, 152)
        Me.txtGainI1.Name = "txtGainI1"
        Me.txtGainI1.Size = New System.Drawing.Size(64, 20)
        Me.txtGainI1.TabIndex = 206
        Me.txtGainI1.TabStop = False
        '
        'txtOffsetI2
        '
        Me.txtOffsetI2.BackColor = System.Drawing.Color.White
        Me.txtOffsetI2.Location = New System.Drawing.Point(83, 225)
        Me.txtOffsetI2.Name = "txtOffsetI2"
        Me.txtOffsetI2.Size = New System.Drawing.Size(64, 20)
        Me.txtOffsetI2.TabIndex = 205
        Me.txtOffsetI2.TabStop = False
        '
        'txtGainV1
        '
        Me.txtGainV1.BackColor = System.Drawing.Color.White
        Me.txtGainV1.Location = New System.Drawing.Point(83, 200)
        Me.txtGainV1.Name = "txtGainV1"
        Me.txtGainV1.Size = New System.Drawing.Size(64, 20)
        Me.txtGainV1.TabIndex = 204
        Me.txtGainV1.TabStop = False
        '
        'lblOffsetV1
        '
        Me.lblOffsetV1.AutoSize = True
        Me.lblOffsetV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffsetV1.Location = New System.Drawing.Point(13, 178)
        Me.lblOffsetV1.Name = "lblOffsetV1"
        Me.lblOffsetV1.Size = New System.Drawing.Size(60, 13)
        Me.lblOffsetV1.TabIndex = 203
        Me.lblOffsetV1.Text = "Offset V1"
        '
        'lblOffsetI2
        '
        Me.lblOffsetI2.AutoSize = True
        Me.lblOffsetI2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffsetI2.Location = New System.Drawing.Point(13, 227)
        Me.lblOffsetI2.Name = "lblOffsetI2"
        Me.lblOffsetI2.Size = New System.Drawing.Size(56, 13)
        Me.lblOffsetI2.TabIndex = 202
        Me.lblOffsetI2.Text = "Offset I2"
        '
        'lblGainV1
        '
        Me.lblGainV1.AutoSize = True
        Me.lblGainV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGainV1.Location = New System.Drawing.Point(13, 202)
        Me.lblGainV1.Name = "lblGainV1"
        Me.lblGainV1.Size = New System.Drawing.Size(52, 13)
        Me.lblGainV1.TabIndex = 201
        Me.lblGainV1.Text = "Gain V1"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(13, 154)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 13)
        Me.Label18.TabIndex = 200
        Me.Label18.Text = "Gain I1"
        '
        'cmdTuttiOG
        '
        Me.cmdTuttiOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTuttiOG.Location = New System.Drawing.Point(16, 350)
        Me.cmdTuttiOG.Name = "cmdTuttiOG"
        Me.cmdTuttiOG.Size = New System.Drawing.Size(188, 24)
        Me.cmdTuttiOG.TabIndex = 221
        Me.cmdTuttiOG.Text = "Leggi Tutti"
        Me.cmdTuttiOG.UseVisualStyleBackColor = True
        '
        'cmdOffsetI1
        '
        Me.cmdOffsetI1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOffsetI1.Location = New System.Drawing.Point(153, 126)
        Me.cmdOffsetI1.Name = "cmdOffsetI1"
        Me.cmdOffsetI1.Size = New System.Drawing.Size(51, 23)
        Me.cmdOffsetI1.TabIndex = 224
        Me.cmdOffsetI1.Text = "Scrivi"
        Me.cmdOffsetI1.UseVisualStyleBackColor = True
        '
        'txtOffsetI1
        '
        Me.txtOffsetI1.BackColor = System.Drawing.Color.White
        Me.txtOffsetI1.Location = New System.Drawing.Point(83, 129)
        Me.txtOffsetI1.Name = "txtOffsetI1"
        Me.txtOffsetI1.Size = New System.Drawing.Size(64, 20)
        Me.txtOffsetI1.TabIndex = 223
        Me.txtOffsetI1.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(13, 131)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 13)
        Me.Label16.TabIndex = 222
        Me.Label16.Text = "Offset I1"
        '
        'cmbInputType
        '
        Me.cmbInputType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInputType.FormattingEnabled = True
        Me.cmbInputType.Location = New System.Drawing.Point(91, 6)
        Me.cmbInputType.Name = "cmbInputType"
        Me.cmbInputType.Size = New System.Drawing.Size(84, 21)
        Me.cmbInputType.TabIndex = 225
        '
        'lblTipoIngresso
        '
        Me.lblTipoIngresso.AutoSize = True
        Me.lblTipoIngresso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoIngresso.Location = New System.Drawing.Point(8, 9)
        Me.lblTipoIngresso.Name = "lblTipoIngresso"
        Me.lblTipoIngresso.Size = New System.Drawing.Size(84, 13)
        Me.lblTipoIngresso.TabIndex = 227
        Me.lblTipoIngresso.Text = "Tipo Ingresso"
        Me.lblTipoIngresso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdResetStrumento
        '
        Me.cmdResetStrumento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdResetStrumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdResetStrumento.ForeColor = System.Drawing.Color.Blue
        Me.cmdResetStrumento.Location = New System.Drawing.Point(16, 67)
        Me.cmdResetStrumento.Name = "cmdResetStrumento"
        Me.cmdResetStrumento.Size = New System.Drawing.Size(89, 25)
        Me.cmdResetStrumento.TabIndex = 226
        Me.cmdResetStrumento.Text = "Reset"
        Me.cmdResetStrumento.UseVisualStyleBackColor = False
        '
        'chkMisuraRes2fili
        '
        Me.chkMisuraRes2fili.AutoSize = True
        Me.chkMisuraRes2fili.Location = New System.Drawing.Point(91, 324)
        Me.chkMisuraRes2fili.Name = "chkMisuraRes2fili"
        Me.chkMisuraRes2fili.Size = New System.Drawing.Size(56, 17)
        Me.chkMisuraRes2fili.TabIndex = 229
        Me.chkMisuraRes2fili.Text = "2/wire"
        Me.chkMisuraRes2fili.UseVisualStyleBackColor = True
        '
        'chkCompensGiuntoFreddo
        '
        Me.chkCompensGiuntoFreddo.AutoSize = True
        Me.chkCompensGiuntoFreddo.Location = New System.Drawing.Point(34, 324)
        Me.chkCompensGiuntoFreddo.Name = "chkCompensGiuntoFreddo"
        Me.chkCompensGiuntoFreddo.Size = New System.Drawing.Size(45, 17)
        Me.chkCompensGiuntoFreddo.TabIndex = 228
        Me.chkCompensGiuntoFreddo.Text = "CJC"
        Me.chkCompensGiuntoFreddo.UseVisualStyleBackColor = True
        '
        'cmdAvviaCalib
        '
        Me.cmdAvviaCalib.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAvviaCalib.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAvviaCalib.Location = New System.Drawing.Point(16, 92)
        Me.cmdAvviaCalib.Name = "cmdAvviaCalib"
        Me.cmdAvviaCalib.Size = New System.Drawing.Size(89, 26)
        Me.cmdAvviaCalib.TabIndex = 231
        Me.cmdAvviaCalib.Text = "Attiva Calib."
        Me.cmdAvviaCalib.UseVisualStyleBackColor = False
        '
        'cmdFermaCalib
        '
        Me.cmdFermaCalib.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdFermaCalib.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFermaCalib.Location = New System.Drawing.Point(106, 94)
        Me.cmdFermaCalib.Name = "cmdFermaCalib"
        Me.cmdFermaCalib.Size = New System.Drawing.Size(89, 26)
        Me.cmdFermaCalib.TabIndex = 230
        Me.cmdFermaCalib.Text = "Ferma Calib."
        Me.cmdFermaCalib.UseVisualStyleBackColor = False
        '
        'cmdWriteCJC2W
        '
        Me.cmdWriteCJC2W.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWriteCJC2W.Location = New System.Drawing.Point(153, 319)
        Me.cmdWriteCJC2W.Name = "cmdWriteCJC2W"
        Me.cmdWriteCJC2W.Size = New System.Drawing.Size(51, 23)
        Me.cmdWriteCJC2W.TabIndex = 233
        Me.cmdWriteCJC2W.Text = "Scrivi"
        Me.cmdWriteCJC2W.UseVisualStyleBackColor = True
        '
        'cmdTuttiFloat
        '
        Me.cmdTuttiFloat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTuttiFloat.Location = New System.Drawing.Point(220, 295)
        Me.cmdTuttiFloat.Name = "cmdTuttiFloat"
        Me.cmdTuttiFloat.Size = New System.Drawing.Size(188, 24)
        Me.cmdTuttiFloat.TabIndex = 234
        Me.cmdTuttiFloat.Text = "Leggi Tutti"
        Me.cmdTuttiFloat.UseVisualStyleBackColor = True
        '
        'lblCalibStatus
        '
        Me.lblCalibStatus.BackColor = System.Drawing.Color.Lime
        Me.lblCalibStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalibStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibStatus.Location = New System.Drawing.Point(106, 65)
        Me.lblCalibStatus.Name = "lblCalibStatus"
        Me.lblCalibStatus.Size = New System.Drawing.Size(88, 24)
        Me.lblCalibStatus.TabIndex = 235
        Me.lblCalibStatus.Text = "Fermo"
        Me.lblCalibStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLastActionOutcome
        '
        Me.lblLastActionOutcome.BackColor = System.Drawing.Color.Lime
        Me.lblLastActionOutcome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLastActionOutcome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastActionOutcome.Location = New System.Drawing.Point(263, 356)
        Me.lblLastActionOutcome.Name = "lblLastActionOutcome"
        Me.lblLastActionOutcome.Size = New System.Drawing.Size(88, 24)
        Me.lblLastActionOutcome.TabIndex = 236
        Me.lblLastActionOutcome.Text = "OK"
        Me.lblLastActionOutcome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Enabled = False
        Me.Label17.Location = New System.Drawing.Point(260, 337)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(97, 13)
        Me.Label17.TabIndex = 237
        Me.Label17.Text = "Esito Ultima Azione"
        '
        'cmdScriviTipoIngresso
        '
        Me.cmdScriviTipoIngresso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScriviTipoIngresso.Location = New System.Drawing.Point(95, 31)
        Me.cmdScriviTipoIngresso.Name = "cmdScriviTipoIngresso"
        Me.cmdScriviTipoIngresso.Size = New System.Drawing.Size(80, 23)
        Me.cmdScriviTipoIngresso.TabIndex = 238
        Me.cmdScriviTipoIngresso.Text = "Scrivi"
        Me.cmdScriviTipoIngresso.UseVisualStyleBackColor = True
        '
        'cmdLeggiTipoIngresso
        '
        Me.cmdLeggiTipoIngresso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLeggiTipoIngresso.Location = New System.Drawing.Point(12, 31)
        Me.cmdLeggiTipoIngresso.Name = "cmdLeggiTipoIngresso"
        Me.cmdLeggiTipoIngresso.Size = New System.Drawing.Size(80, 23)
        Me.cmdLeggiTipoIngresso.TabIndex = 239
        Me.cmdLeggiTipoIngresso.Text = "Leggi"
        Me.cmdLeggiTipoIngresso.UseVisualStyleBackColor = True
        '
        'frmEpikCalibration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(548, 389)
        Me.Controls.Add(Me.cmdLeggiTipoIngresso)
        Me.Controls.Add(Me.cmdScriviTipoIngresso)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblLastActionOutcome)
        Me.Controls.Add(Me.lblCalibStatus)
        Me.Controls.Add(Me.cmdTuttiFloat)
        Me.Controls.Add(Me.cmdWriteCJC2W)
        Me.Controls.Add(Me.cmdAvviaCalib)
        Me.Controls.Add(Me.cmdFermaCalib)
        Me.Controls.Add(Me.chkMisuraRes2fili)
        Me.Controls.Add(Me.chkCompensGiuntoFreddo)
        Me.Controls.Add(Me.cmbInputType)
        Me.Controls.Add(Me.lblTipoIngresso)
        Me.Controls.Add(Me.cmdResetStrumento)
        Me.Controls.Add(Me.cmdOffsetI1)
        Me.Controls.Add(Me.txtOffsetI1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmdTuttiOG)
        Me.Controls.Add(Me.cmdGainV2)
        Me.Controls.Add(Me.cmdOffsetV2)
        Me.Controls.Add(Me.cmdGainI2)
        Me.Controls.Add(Me.cmdOffsetI2)
        Me.Controls.Add(Me.cmdGainV1)
        Me.Controls.Add(Me.cmdOffsetV1)
        Me.Controls.Add(Me.txtOffsetV2)
        Me.Controls.Add(Me.txtGainI2)
        Me.Controls.Add(Me.txtGainV2)
        Me.Controls.Add(Me.lblOffsetV2)
        Me.Controls.Add(Me.lblGainV2)
        Me.Controls.Add(Me.lblGainI2)
        Me.Controls.Add(Me.cmdGainI1)
        Me.Controls.Add(Me.txtOffsetV1)
        Me.Controls.Add(Me.txtGainI1)
        Me.Controls.Add(Me.txtOffsetI2)
        Me.Controls.Add(Me.txtGainV1)
        Me.Controls.Add(Me.lblOffsetV1)
        Me.Controls.Add(Me.lblOffsetI2)
        Me.Controls.Add(Me.lblGainV1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.grpAnal8)
        Me.Controls.Add(Me.grpAnal7)
        Me.Controls.Add(Me.grpAnal6)
        Me.Controls.Add(Me.grpAnal5)
        Me.Controls.Add(Me.grpAnal4)
        Me.Controls.Add(Me.grpAnal3)
        Me.Controls.Add(Me.grpAnal2)
        Me.Controls.Add(Me.grpAnal1)
        Me.Controls.Add(Me.cmdFreq3)
        Me.Controls.Add(Me.cmdFreq2)
        Me.Controls.Add(Me.cmdFreq1)
        Me.Controls.Add(Me.cmdTemp)
        Me.Controls.Add(Me.txtFreq1)
        Me.Controls.Add(Me.txtTemp)
        Me.Controls.Add(Me.txtFreq3)
        Me.Controls.Add(Me.txtFreq2)
        Me.Controls.Add(Me.lblFreq1)
        Me.Controls.Add(Me.lblFreq3)
        Me.Controls.Add(Me.lblFreq2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmdAnalogFloatRead8)
        Me.Controls.Add(Me.cmdAnalogFloatRead7)
        Me.Controls.Add(Me.cmdAnalogFloatRead6)
        Me.Controls.Add(Me.cmdAnalogFloatRead5)
        Me.Controls.Add(Me.cmdAnalogFloatRead4)
        Me.Controls.Add(Me.cmdAnalogFloatRead3)
        Me.Controls.Add(Me.cmdAnalogFloatRead2)
        Me.Controls.Add(Me.txtAnalogFloatRead6)
        Me.Controls.Add(Me.txtAnalogFloatRead5)
        Me.Controls.Add(Me.txtAnalogFloatRead8)
        Me.Controls.Add(Me.txtAnalogFloatRead7)
        Me.Controls.Add(Me.lblAnalog6)
        Me.Controls.Add(Me.lblAnalog8)
        Me.Controls.Add(Me.lblAnalog7)
        Me.Controls.Add(Me.lblAnalog5)
        Me.Controls.Add(Me.cmdAnalogFloatRead1)
        Me.Controls.Add(Me.txtAnalogFloatRead2)
        Me.Controls.Add(Me.txtAnalogFloatRead1)
        Me.Controls.Add(Me.txtAnalogFloatRead4)
        Me.Controls.Add(Me.txtAnalogFloatRead3)
        Me.Controls.Add(Me.lblAnalog2)
        Me.Controls.Add(Me.lblAnalog4)
        Me.Controls.Add(Me.lblAnalog3)
        Me.Controls.Add(Me.lblAnalog1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEpikCalibration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Calibrazione VELVORO"
        Me.grpAnal1.ResumeLayout(False)
        Me.grpAnal2.ResumeLayout(False)
        Me.grpAnal4.ResumeLayout(False)
        Me.grpAnal3.ResumeLayout(False)
        Me.grpAnal8.ResumeLayout(False)
        Me.grpAnal7.ResumeLayout(False)
        Me.grpAnal6.ResumeLayout(False)
        Me.grpAnal5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdAnalogFloatRead1 As System.Windows.Forms.Button
    Friend WithEvents txtAnalogFloatRead2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogFloatRead1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogFloatRead4 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogFloatRead3 As System.Windows.Forms.TextBox
    Friend WithEvents lblAnalog2 As System.Windows.Forms.Label
    Friend WithEvents lblAnalog4 As System.Windows.Forms.Label
    Friend WithEvents lblAnalog3 As System.Windows.Forms.Label
    Friend WithEvents lblAnalog1 As System.Windows.Forms.Label
    Friend WithEvents txtAnalogFloatRead6 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogFloatRead5 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogFloatRead8 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogFloatRead7 As System.Windows.Forms.TextBox
    Friend WithEvents lblAnalog6 As System.Windows.Forms.Label
    Friend WithEvents lblAnalog8 As System.Windows.Forms.Label
    Friend WithEvents lblAnalog7 As System.Windows.Forms.Label
    Friend WithEvents lblAnalog5 As System.Windows.Forms.Label
    Friend WithEvents cmdAnalogFloatRead2 As System.Windows.Forms.Button
    Friend WithEvents cmdAnalogFloatRead4 As System.Windows.Forms.Button
    Friend WithEvents cmdAnalogFloatRead3 As System.Windows.Forms.Button
    Friend WithEvents cmdAnalogFloatRead8 As System.Windows.Forms.Button
    Friend WithEvents cmdAnalogFloatRead7 As System.Windows.Forms.Button
    Friend WithEvents cmdAnalogFloatRead6 As System.Windows.Forms.Button
    Friend WithEvents cmdAnalogFloatRead5 As System.Windows.Forms.Button
    Friend WithEvents cmdFreq3 As System.Windows.Forms.Button
    Friend WithEvents cmdFreq2 As System.Windows.Forms.Button
    Friend WithEvents cmdFreq1 As System.Windows.Forms.Button
    Friend WithEvents cmdTemp As System.Windows.Forms.Button
    Friend WithEvents txtFreq1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq3 As System.Windows.Forms.TextBox
    Friend WithEvents txtFreq2 As System.Windows.Forms.TextBox
    Friend WithEvents lblFreq1 As System.Windows.Forms.Label
    Friend WithEvents lblFreq3 As System.Windows.Forms.Label
    Friend WithEvents lblFreq2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdAnaGain1 As System.Windows.Forms.Button
    Friend WithEvents cmdAnaOffset1 As System.Windows.Forms.Button
    Friend WithEvents grpAnal1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpAnal2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdAnaOffset2 As System.Windows.Forms.Button
    Friend WithEvents cmdAnaGain2 As System.Windows.Forms.Button
    Friend WithEvents grpAnal4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdAnaOffset4 As System.Windows.Forms.Button
    Friend WithEvents cmdAnaGain4 As System.Windows.Forms.Button
    Friend WithEvents grpAnal3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdAnaOffset3 As System.Windows.Forms.Button
    Friend WithEvents cmdAnaGain3 As System.Windows.Forms.Button
    Friend WithEvents grpAnal8 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdAnaOffset8 As System.Windows.Forms.Button
    Friend WithEvents cmdAnaGain8 As System.Windows.Forms.Button
    Friend WithEvents grpAnal7 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdAnaOffset7 As System.Windows.Forms.Button
    Friend WithEvents cmdAnaGain7 As System.Windows.Forms.Button
    Friend WithEvents grpAnal6 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdAnaOffset6 As System.Windows.Forms.Button
    Friend WithEvents cmdAnaGain6 As System.Windows.Forms.Button
    Friend WithEvents grpAnal5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdAnaOffset5 As System.Windows.Forms.Button
    Friend WithEvents cmdAnaGain5 As System.Windows.Forms.Button
    Friend WithEvents cmdGainV2 As System.Windows.Forms.Button
    Friend WithEvents cmdOffsetV2 As System.Windows.Forms.Button
    Friend WithEvents cmdGainI2 As System.Windows.Forms.Button
    Friend WithEvents cmdOffsetI2 As System.Windows.Forms.Button
    Friend WithEvents cmdGainV1 As System.Windows.Forms.Button
    Friend WithEvents cmdOffsetV1 As System.Windows.Forms.Button
    Friend WithEvents txtOffsetV2 As System.Windows.Forms.TextBox
    Friend WithEvents txtGainI2 As System.Windows.Forms.TextBox
    Friend WithEvents txtGainV2 As System.Windows.Forms.TextBox
    Friend WithEvents lblOffsetV2 As System.Windows.Forms.Label
    Friend WithEvents lblGainV2 As System.Windows.Forms.Label
    Friend WithEvents lblGainI2 As System.Windows.Forms.Label
    Friend WithEvents cmdGainI1 As System.Windows.Forms.Button
    Friend WithEvents txtOffsetV1 As System.Windows.Forms.TextBox
    Friend WithEvents txtGainI1 As System.Windows.Forms.TextBox
    Friend WithEvents txtOffsetI2 As System.Windows.Forms.TextBox
    Friend WithEvents txtGainV1 As System.Windows.Forms.TextBox
    Friend WithEvents lblOffsetV1 As System.Windows.Forms.Label
    Friend WithEvents lblOffsetI2 As System.Windows.Forms.Label
    Friend WithEvents lblGainV1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmdTuttiOG As System.Windows.Forms.Button
    Friend WithEvents cmdOffsetI1 As System.Windows.Forms.Button
    Friend WithEvents txtOffsetI1 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbInputType As System.Windows.Forms.ComboBox
    Friend WithEvents lblTipoIngresso As System.Windows.Forms.Label
    Friend WithEvents cmdResetStrumento As System.Windows.Forms.Button
    Friend WithEvents chkMisuraRes2fili As System.Windows.Forms.CheckBox
    Friend WithEvents chkCompensGiuntoFreddo As System.Windows.Forms.CheckBox
    Friend WithEvents cmdAvviaCalib As System.Windows.Forms.Button
    Friend WithEvents cmdFermaCalib As System.Windows.Forms.Button
    Friend WithEvents cmdWriteCJC2W As System.Windows.Forms.Button
    Friend WithEvents cmdTuttiFloat As System.Windows.Forms.Button
    Friend WithEvents lblCalibStatus As System.Windows.Forms.Label
    Friend WithEvents lblLastActionOutcome As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmdScriviTipoIngresso As System.Windows.Forms.Button
    Friend WithEvents cmdLeggiTipoIngresso As System.Windows.Forms.Button
End Class

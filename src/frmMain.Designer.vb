<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tabStrumenti = New System.Windows.Forms.TabPage()
        Me.tabDataLog = New System.Windows.Forms.TabPage()
        Me.grpScansione = New System.Windows.Forms.GroupBox()
        Me.lblPorta = New System.Windows.Forms.Label()
        Me.cmbPorta = New System.Windows.Forms.ComboBox()
        Me.lblBaud = New System.Windows.Forms.Label()
        Me.chkLstBaud = New System.Windows.Forms.CheckedListBox()
        Me.lblParita = New System.Windows.Forms.Label()
        Me.chkLstParita = New System.Windows.Forms.CheckedListBox()
        Me.lblIndirizzi = New System.Windows.Forms.Label()
        Me.nudIndirizzoDa = New System.Windows.Forms.NumericUpDown()
        Me.nudIndirizzoA = New System.Windows.Forms.NumericUpDown()
        Me.cmdAvviaScansione = New System.Windows.Forms.Button()
        Me.cmdArrestaScansione = New System.Windows.Forms.Button()
        Me.barRicerca = New System.Windows.Forms.ProgressBar()
        Me.lblStatoRicerca = New System.Windows.Forms.Label()
        Me.grdStrumenti = New System.Windows.Forms.DataGridView()
        Me.grpAzioni = New System.Windows.Forms.GroupBox()
        Me.cmdConfigura = New System.Windows.Forms.Button()
        Me.cmdTag = New System.Windows.Forms.Button()
        Me.cmdEthernet = New System.Windows.Forms.Button()
        Me.cmdFixID = New System.Windows.Forms.Button()
        Me.cmdAggiungiDL = New System.Windows.Forms.Button()
        Me.lblNumeroSerie = New System.Windows.Forms.Label()
        Me.txtNumeroSerie = New System.Windows.Forms.TextBox()
        Me.cmdNuovoIndirizzo = New System.Windows.Forms.Button()
        Me.lstDataLog = New System.Windows.Forms.ListBox()
        Me.cmdRimuoviDL = New System.Windows.Forms.Button()
        Me.chkLstCanali = New System.Windows.Forms.CheckedListBox()
        Me.cmdAvviaDL = New System.Windows.Forms.Button()
        Me.cmdArrestaDL = New System.Windows.Forms.Button()
        Me.cmdDatiRealTime = New System.Windows.Forms.Button()
        Me.zgcGrafico = New ZedGraph.ZedGraphControl()
        Me.colIndirizzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colModello = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFirmware = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBaud = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colParita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStato = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colIP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPorta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colHWCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tmrDataLog = New System.Windows.Forms.Timer(Me.components)
        Me.tabMain.SuspendLayout()
        Me.tabStrumenti.SuspendLayout()
        Me.tabDataLog.SuspendLayout()
        Me.grpScansione.SuspendLayout()
        Me.grpAzioni.SuspendLayout()
        CType(Me.nudIndirizzoDa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIndirizzoA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdStrumenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabMain
        '
        Me.tabMain.Controls.AddRange(New System.Windows.Forms.Control() {Me.tabStrumenti, Me.tabDataLog})
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Size = New System.Drawing.Size(892, 566)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.TabIndex = 0
        '
        'tabStrumenti
        '
        Me.tabStrumenti.Controls.AddRange(New System.Windows.Forms.Control() {Me.grpScansione, Me.grdStrumenti, Me.grpAzioni})
        Me.tabStrumenti.Location = New System.Drawing.Point(4, 22)
        Me.tabStrumenti.Size = New System.Drawing.Size(884, 540)
        Me.tabStrumenti.Text = "Strumenti"
        Me.tabStrumenti.Padding = New System.Windows.Forms.Padding(3)
        Me.tabStrumenti.Name = "tabStrumenti"
        '
        'tabDataLog
        '
        Me.tabDataLog.Controls.AddRange(New System.Windows.Forms.Control() {Me.lstDataLog, Me.cmdRimuoviDL, Me.chkLstCanali, Me.cmdAvviaDL, Me.cmdArrestaDL, Me.cmdDatiRealTime, Me.zgcGrafico})
        Me.tabDataLog.Location = New System.Drawing.Point(4, 22)
        Me.tabDataLog.Size = New System.Drawing.Size(884, 540)
        Me.tabDataLog.Text = "Data log"
        Me.tabDataLog.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDataLog.Name = "tabDataLog"
        '
        'grpScansione
        '
        Me.grpScansione.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblPorta, Me.cmbPorta, Me.lblBaud, Me.chkLstBaud, Me.lblParita, Me.chkLstParita, Me.lblIndirizzi, Me.nudIndirizzoDa, Me.nudIndirizzoA, Me.cmdAvviaScansione, Me.cmdArrestaScansione, Me.barRicerca, Me.lblStatoRicerca})
        Me.grpScansione.Location = New System.Drawing.Point(6, 6)
        Me.grpScansione.Size = New System.Drawing.Size(870, 112)
        Me.grpScansione.Text = "Ricerca strumenti"
        Me.grpScansione.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpScansione.Name = "grpScansione"
        Me.grpScansione.TabIndex = 1
        '
        'lblPorta
        '
        Me.lblPorta.AutoSize = True
        Me.lblPorta.Location = New System.Drawing.Point(10, 20)
        Me.lblPorta.Text = "Porta"
        Me.lblPorta.Name = "lblPorta"
        Me.lblPorta.TabIndex = 2
        '
        'cmbPorta
        '
        Me.cmbPorta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPorta.Location = New System.Drawing.Point(10, 38)
        Me.cmbPorta.Size = New System.Drawing.Size(100, 21)
        Me.cmbPorta.Name = "cmbPorta"
        Me.cmbPorta.TabIndex = 3
        '
        'lblBaud
        '
        Me.lblBaud.AutoSize = True
        Me.lblBaud.Location = New System.Drawing.Point(120, 20)
        Me.lblBaud.Text = "Baud rate"
        Me.lblBaud.Name = "lblBaud"
        Me.lblBaud.TabIndex = 4
        '
        'chkLstBaud
        '
        Me.chkLstBaud.CheckOnClick = True
        Me.chkLstBaud.MultiColumn = True
        Me.chkLstBaud.ColumnWidth = 66
        Me.chkLstBaud.Location = New System.Drawing.Point(120, 38)
        Me.chkLstBaud.Size = New System.Drawing.Size(200, 64)
        Me.chkLstBaud.Name = "chkLstBaud"
        Me.chkLstBaud.TabIndex = 5
        '
        'lblParita
        '
        Me.lblParita.AutoSize = True
        Me.lblParita.Location = New System.Drawing.Point(330, 20)
        Me.lblParita.Text = "Parità"
        Me.lblParita.Name = "lblParita"
        Me.lblParita.TabIndex = 6
        '
        'chkLstParita
        '
        Me.chkLstParita.CheckOnClick = True
        Me.chkLstParita.Location = New System.Drawing.Point(330, 38)
        Me.chkLstParita.Size = New System.Drawing.Size(90, 64)
        Me.chkLstParita.Name = "chkLstParita"
        Me.chkLstParita.TabIndex = 7
        '
        'lblIndirizzi
        '
        Me.lblIndirizzi.AutoSize = True
        Me.lblIndirizzi.Location = New System.Drawing.Point(430, 20)
        Me.lblIndirizzi.Text = "Indirizzi (da - a)"
        Me.lblIndirizzi.Name = "lblIndirizzi"
        Me.lblIndirizzi.TabIndex = 8
        '
        'nudIndirizzoDa
        '
        Me.nudIndirizzoDa.Location = New System.Drawing.Point(430, 38)
        Me.nudIndirizzoDa.Size = New System.Drawing.Size(55, 20)
        Me.nudIndirizzoDa.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIndirizzoDa.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.nudIndirizzoDa.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIndirizzoDa.Name = "nudIndirizzoDa"
        Me.nudIndirizzoDa.TabIndex = 9
        '
        'nudIndirizzoA
        '
        Me.nudIndirizzoA.Location = New System.Drawing.Point(490, 38)
        Me.nudIndirizzoA.Size = New System.Drawing.Size(55, 20)
        Me.nudIndirizzoA.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIndirizzoA.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.nudIndirizzoA.Value = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudIndirizzoA.Name = "nudIndirizzoA"
        Me.nudIndirizzoA.TabIndex = 10
        '
        'cmdAvviaScansione
        '
        Me.cmdAvviaScansione.Location = New System.Drawing.Point(560, 34)
        Me.cmdAvviaScansione.Size = New System.Drawing.Size(140, 27)
        Me.cmdAvviaScansione.Text = "Avvia ricerca"
        Me.cmdAvviaScansione.UseVisualStyleBackColor = True
        Me.cmdAvviaScansione.Name = "cmdAvviaScansione"
        Me.cmdAvviaScansione.TabIndex = 11
        '
        'cmdArrestaScansione
        '
        Me.cmdArrestaScansione.Enabled = False
        Me.cmdArrestaScansione.Location = New System.Drawing.Point(710, 34)
        Me.cmdArrestaScansione.Size = New System.Drawing.Size(140, 27)
        Me.cmdArrestaScansione.Text = "Arresta ricerca"
        Me.cmdArrestaScansione.UseVisualStyleBackColor = True
        Me.cmdArrestaScansione.Name = "cmdArrestaScansione"
        Me.cmdArrestaScansione.TabIndex = 12
        '
        'barRicerca
        '
        Me.barRicerca.Location = New System.Drawing.Point(430, 68)
        Me.barRicerca.Size = New System.Drawing.Size(420, 16)
        Me.barRicerca.Name = "barRicerca"
        Me.barRicerca.TabIndex = 13
        '
        'lblStatoRicerca
        '
        Me.lblStatoRicerca.AutoSize = True
        Me.lblStatoRicerca.Location = New System.Drawing.Point(430, 88)
        Me.lblStatoRicerca.Text = ""
        Me.lblStatoRicerca.Name = "lblStatoRicerca"
        Me.lblStatoRicerca.TabIndex = 14
        '
        'grdStrumenti
        '
        Me.grdStrumenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIndirizzo, Me.colTag, Me.colModello, Me.colFirmware, Me.colBaud, Me.colParita, Me.colStato, Me.colIP, Me.colPorta, Me.colHWCode})
        Me.grdStrumenti.AllowUserToAddRows = False
        Me.grdStrumenti.AllowUserToDeleteRows = False
        Me.grdStrumenti.ReadOnly = True
        Me.grdStrumenti.MultiSelect = False
        Me.grdStrumenti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdStrumenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdStrumenti.Location = New System.Drawing.Point(6, 124)
        Me.grdStrumenti.Size = New System.Drawing.Size(870, 306)
        Me.grdStrumenti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdStrumenti.Name = "grdStrumenti"
        Me.grdStrumenti.TabIndex = 15
        '
        'grpAzioni
        '
        Me.grpAzioni.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdConfigura, Me.cmdTag, Me.cmdEthernet, Me.cmdFixID, Me.cmdAggiungiDL, Me.lblNumeroSerie, Me.txtNumeroSerie, Me.cmdNuovoIndirizzo})
        Me.grpAzioni.Location = New System.Drawing.Point(6, 436)
        Me.grpAzioni.Size = New System.Drawing.Size(870, 96)
        Me.grpAzioni.Text = ""
        Me.grpAzioni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpAzioni.Name = "grpAzioni"
        Me.grpAzioni.TabIndex = 16
        '
        'cmdConfigura
        '
        Me.cmdConfigura.Location = New System.Drawing.Point(10, 18)
        Me.cmdConfigura.Size = New System.Drawing.Size(160, 27)
        Me.cmdConfigura.Text = "Configura"
        Me.cmdConfigura.UseVisualStyleBackColor = True
        Me.cmdConfigura.Name = "cmdConfigura"
        Me.cmdConfigura.TabIndex = 17
        '
        'cmdTag
        '
        Me.cmdTag.Location = New System.Drawing.Point(180, 18)
        Me.cmdTag.Size = New System.Drawing.Size(160, 27)
        Me.cmdTag.Text = "Tag strumento"
        Me.cmdTag.UseVisualStyleBackColor = True
        Me.cmdTag.Name = "cmdTag"
        Me.cmdTag.TabIndex = 18
        '
        'cmdEthernet
        '
        Me.cmdEthernet.Location = New System.Drawing.Point(350, 18)
        Me.cmdEthernet.Size = New System.Drawing.Size(160, 27)
        Me.cmdEthernet.Text = "Strumento Ethernet"
        Me.cmdEthernet.UseVisualStyleBackColor = True
        Me.cmdEthernet.Name = "cmdEthernet"
        Me.cmdEthernet.TabIndex = 19
        '
        'cmdFixID
        '
        Me.cmdFixID.Location = New System.Drawing.Point(520, 18)
        Me.cmdFixID.Size = New System.Drawing.Size(160, 27)
        Me.cmdFixID.Text = "Ripristina ID Modbus TCP"
        Me.cmdFixID.UseVisualStyleBackColor = True
        Me.cmdFixID.Name = "cmdFixID"
        Me.cmdFixID.TabIndex = 20
        '
        'cmdAggiungiDL
        '
        Me.cmdAggiungiDL.Location = New System.Drawing.Point(690, 18)
        Me.cmdAggiungiDL.Size = New System.Drawing.Size(170, 27)
        Me.cmdAggiungiDL.Text = "Aggiungi al data log"
        Me.cmdAggiungiDL.UseVisualStyleBackColor = True
        Me.cmdAggiungiDL.Name = "cmdAggiungiDL"
        Me.cmdAggiungiDL.TabIndex = 21
        '
        'lblNumeroSerie
        '
        Me.lblNumeroSerie.AutoSize = True
        Me.lblNumeroSerie.Location = New System.Drawing.Point(10, 62)
        Me.lblNumeroSerie.Text = "Numero di serie"
        Me.lblNumeroSerie.Name = "lblNumeroSerie"
        Me.lblNumeroSerie.TabIndex = 22
        '
        'txtNumeroSerie
        '
        Me.txtNumeroSerie.Location = New System.Drawing.Point(130, 58)
        Me.txtNumeroSerie.Size = New System.Drawing.Size(100, 20)
        Me.txtNumeroSerie.Name = "txtNumeroSerie"
        Me.txtNumeroSerie.TabIndex = 23
        '
        'cmdNuovoIndirizzo
        '
        Me.cmdNuovoIndirizzo.Location = New System.Drawing.Point(240, 55)
        Me.cmdNuovoIndirizzo.Size = New System.Drawing.Size(160, 27)
        Me.cmdNuovoIndirizzo.Text = "Nuovo indirizzo"
        Me.cmdNuovoIndirizzo.UseVisualStyleBackColor = True
        Me.cmdNuovoIndirizzo.Name = "cmdNuovoIndirizzo"
        Me.cmdNuovoIndirizzo.TabIndex = 24
        '
        'lstDataLog
        '
        Me.lstDataLog.Location = New System.Drawing.Point(6, 6)
        Me.lstDataLog.Size = New System.Drawing.Size(300, 199)
        Me.lstDataLog.Name = "lstDataLog"
        Me.lstDataLog.TabIndex = 25
        '
        'cmdRimuoviDL
        '
        Me.cmdRimuoviDL.Location = New System.Drawing.Point(6, 212)
        Me.cmdRimuoviDL.Size = New System.Drawing.Size(140, 27)
        Me.cmdRimuoviDL.Text = "Rimuovi"
        Me.cmdRimuoviDL.UseVisualStyleBackColor = True
        Me.cmdRimuoviDL.Name = "cmdRimuoviDL"
        Me.cmdRimuoviDL.TabIndex = 26
        '
        'chkLstCanali
        '
        Me.chkLstCanali.CheckOnClick = True
        Me.chkLstCanali.Location = New System.Drawing.Point(312, 6)
        Me.chkLstCanali.Size = New System.Drawing.Size(250, 199)
        Me.chkLstCanali.Name = "chkLstCanali"
        Me.chkLstCanali.TabIndex = 27
        '
        'cmdAvviaDL
        '
        Me.cmdAvviaDL.Location = New System.Drawing.Point(570, 6)
        Me.cmdAvviaDL.Size = New System.Drawing.Size(170, 27)
        Me.cmdAvviaDL.Text = "Avvia acquisizione"
        Me.cmdAvviaDL.UseVisualStyleBackColor = True
        Me.cmdAvviaDL.Name = "cmdAvviaDL"
        Me.cmdAvviaDL.TabIndex = 28
        '
        'cmdArrestaDL
        '
        Me.cmdArrestaDL.Enabled = False
        Me.cmdArrestaDL.Location = New System.Drawing.Point(570, 40)
        Me.cmdArrestaDL.Size = New System.Drawing.Size(170, 27)
        Me.cmdArrestaDL.Text = "Arresta acquisizione"
        Me.cmdArrestaDL.UseVisualStyleBackColor = True
        Me.cmdArrestaDL.Name = "cmdArrestaDL"
        Me.cmdArrestaDL.TabIndex = 29
        '
        'cmdDatiRealTime
        '
        Me.cmdDatiRealTime.Location = New System.Drawing.Point(570, 74)
        Me.cmdDatiRealTime.Size = New System.Drawing.Size(170, 27)
        Me.cmdDatiRealTime.Text = "Dati in tempo reale"
        Me.cmdDatiRealTime.UseVisualStyleBackColor = True
        Me.cmdDatiRealTime.Name = "cmdDatiRealTime"
        Me.cmdDatiRealTime.TabIndex = 30
        '
        'zgcGrafico
        '
        Me.zgcGrafico.Location = New System.Drawing.Point(6, 246)
        Me.zgcGrafico.Size = New System.Drawing.Size(870, 288)
        Me.zgcGrafico.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.zgcGrafico.Name = "zgcGrafico"
        Me.zgcGrafico.TabIndex = 31
        '
        'colIndirizzo
        '
        Me.colIndirizzo.HeaderText = "Indirizzo"
        Me.colIndirizzo.Name = "colIndirizzo"
        Me.colIndirizzo.Width = 60
        '
        'colTag
        '
        Me.colTag.HeaderText = "Tag"
        Me.colTag.Name = "colTag"
        Me.colTag.Width = 130
        '
        'colModello
        '
        Me.colModello.HeaderText = "Modello"
        Me.colModello.Name = "colModello"
        Me.colModello.Width = 100
        '
        'colFirmware
        '
        Me.colFirmware.HeaderText = "Firmware"
        Me.colFirmware.Name = "colFirmware"
        Me.colFirmware.Width = 60
        '
        'colBaud
        '
        Me.colBaud.HeaderText = "Baud"
        Me.colBaud.Name = "colBaud"
        Me.colBaud.Width = 60
        '
        'colParita
        '
        Me.colParita.HeaderText = "Parità"
        Me.colParita.Name = "colParita"
        Me.colParita.Width = 60
        '
        'colStato
        '
        Me.colStato.HeaderText = "Stato"
        Me.colStato.Name = "colStato"
        Me.colStato.Width = 50
        '
        'colIP
        '
        Me.colIP.HeaderText = "Indirizzo IP"
        Me.colIP.Name = "colIP"
        Me.colIP.Width = 100
        '
        'colPorta
        '
        Me.colPorta.HeaderText = "Porta"
        Me.colPorta.Name = "colPorta"
        Me.colPorta.Width = 100
        '
        'colHWCode
        '
        Me.colHWCode.HeaderText = "HW"
        Me.colHWCode.Name = "colHWCode"
        Me.colHWCode.Width = 40
        Me.colHWCode.Visible = False
        '
        'tmrDataLog
        '
        Me.tmrDataLog.Interval = 1000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 566)
        Me.Controls.Add(Me.tabMain)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QUAVOLIO"
        CType(Me.nudIndirizzoDa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIndirizzoA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdStrumenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpScansione.ResumeLayout(False)
        Me.grpScansione.PerformLayout()
        Me.grpAzioni.ResumeLayout(False)
        Me.grpAzioni.PerformLayout()
        Me.tabStrumenti.ResumeLayout(False)
        Me.tabDataLog.ResumeLayout(False)
        Me.tabMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tabStrumenti As System.Windows.Forms.TabPage
    Friend WithEvents tabDataLog As System.Windows.Forms.TabPage
    Friend WithEvents grpScansione As System.Windows.Forms.GroupBox
    Friend WithEvents lblPorta As System.Windows.Forms.Label
    Friend WithEvents cmbPorta As System.Windows.Forms.ComboBox
    Friend WithEvents lblBaud As System.Windows.Forms.Label
    Friend WithEvents chkLstBaud As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblParita As System.Windows.Forms.Label
    Friend WithEvents chkLstParita As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblIndirizzi As System.Windows.Forms.Label
    Friend WithEvents nudIndirizzoDa As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudIndirizzoA As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdAvviaScansione As System.Windows.Forms.Button
    Friend WithEvents cmdArrestaScansione As System.Windows.Forms.Button
    Friend WithEvents barRicerca As System.Windows.Forms.ProgressBar
    Friend WithEvents lblStatoRicerca As System.Windows.Forms.Label
    Friend WithEvents grdStrumenti As System.Windows.Forms.DataGridView
    Friend WithEvents grpAzioni As System.Windows.Forms.GroupBox
    Friend WithEvents cmdConfigura As System.Windows.Forms.Button
    Friend WithEvents cmdTag As System.Windows.Forms.Button
    Friend WithEvents cmdEthernet As System.Windows.Forms.Button
    Friend WithEvents cmdFixID As System.Windows.Forms.Button
    Friend WithEvents cmdAggiungiDL As System.Windows.Forms.Button
    Friend WithEvents lblNumeroSerie As System.Windows.Forms.Label
    Friend WithEvents txtNumeroSerie As System.Windows.Forms.TextBox
    Friend WithEvents cmdNuovoIndirizzo As System.Windows.Forms.Button
    Friend WithEvents lstDataLog As System.Windows.Forms.ListBox
    Friend WithEvents cmdRimuoviDL As System.Windows.Forms.Button
    Friend WithEvents chkLstCanali As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmdAvviaDL As System.Windows.Forms.Button
    Friend WithEvents cmdArrestaDL As System.Windows.Forms.Button
    Friend WithEvents cmdDatiRealTime As System.Windows.Forms.Button
    Friend WithEvents zgcGrafico As ZedGraph.ZedGraphControl
    Friend WithEvents colIndirizzo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colModello As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFirmware As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBaud As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colParita As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colIP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPorta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHWCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tmrDataLog As System.Windows.Forms.Timer
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalibrazione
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalibrazione))
        Me.txtAnalogFloatRead1 = New System.Windows.Forms.TextBox()
        Me.txtAnalogFloatRead4 = New System.Windows.Forms.TextBox()
        Me.txtAnalogFloatRead3 = New System.Windows.Forms.TextBox()
        Me.lblReading = New System.Windows.Forms.Label()
        Me.lblAnalog2 = New System.Windows.Forms.Label()
        Me.lblAnalog4 = New System.Windows.Forms.Label()
        Me.lblAnalog3 = New System.Windows.Forms.Label()
        Me.lblAnalog1 = New System.Windows.Forms.Label()
        Me.txtAnalogFloatRead2 = New System.Windows.Forms.TextBox()
        Me.cmdLeggi = New System.Windows.Forms.Button()
        Me.lblFasiOperazione = New System.Windows.Forms.Label()
        Me.cmdProcedi01 = New System.Windows.Forms.Button()
        Me.lblCalibration01 = New System.Windows.Forms.Label()
        Me.lblCalibration02 = New System.Windows.Forms.Label()
        Me.lblCalibration04 = New System.Windows.Forms.Label()
        Me.lblCalibration03 = New System.Windows.Forms.Label()
        Me.cmdProcedi02 = New System.Windows.Forms.Button()
        Me.lblCalibration08 = New System.Windows.Forms.Label()
        Me.lblCalibration07 = New System.Windows.Forms.Label()
        Me.cmdProcedi04 = New System.Windows.Forms.Button()
        Me.lblCalibration06 = New System.Windows.Forms.Label()
        Me.lblCalibration05 = New System.Windows.Forms.Label()
        Me.cmdProcedi03 = New System.Windows.Forms.Button()
        Me.lblCalibration15 = New System.Windows.Forms.Label()
        Me.lblCalibration14 = New System.Windows.Forms.Label()
        Me.lblCalibration13 = New System.Windows.Forms.Label()
        Me.lblCalibration12 = New System.Windows.Forms.Label()
        Me.lblCalibration11 = New System.Windows.Forms.Label()
        Me.cmdProcedi06 = New System.Windows.Forms.Button()
        Me.lblCalibration10 = New System.Windows.Forms.Label()
        Me.lblCalibration09 = New System.Windows.Forms.Label()
        Me.cmdProcedi05 = New System.Windows.Forms.Button()
        Me.cmdAvviaCalib = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtAnalogFloatRead1
        '
        Me.txtAnalogFloatRead1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead1.Location = New System.Drawing.Point(77, 46)
        Me.txtAnalogFloatRead1.Name = "txtAnalogFloatRead1"
        Me.txtAnalogFloatRead1.ReadOnly = True
        Me.txtAnalogFloatRead1.Size = New System.Drawing.Size(85, 20)
        Me.txtAnalogFloatRead1.TabIndex = 147
        Me.txtAnalogFloatRead1.TabStop = False
        '
        'txtAnalogFloatRead4
        '
        Me.txtAnalogFloatRead4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead4.Location = New System.Drawing.Point(77, 119)
        Me.txtAnalogFloatRead4.Name = "txtAnalogFloatRead4"
        Me.txtAnalogFloatRead4.ReadOnly = True
        Me.txtAnalogFloatRead4.Size = New System.Drawing.Size(85, 20)
        Me.txtAnalogFloatRead4.TabIndex = 145
        Me.txtAnalogFloatRead4.TabStop = False
        '
        'txtAnalogFloatRead3
        '
        Me.txtAnalogFloatRead3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead3.Location = New System.Drawing.Point(77, 94)
        Me.txtAnalogFloatRead3.Name = "txtAnalogFloatRead3"
        Me.txtAnalogFloatRead3.ReadOnly = True
        Me.txtAnalogFloatRead3.Size = New System.Drawing.Size(85, 20)
        Me.txtAnalogFloatRead3.TabIndex = 144
        Me.txtAnalogFloatRead3.TabStop = False
        '
        'lblReading
        '
        Me.lblReading.Location = New System.Drawing.Point(97, 10)
        Me.lblReading.Name = "lblReading"
        Me.lblReading.Size = New System.Drawing.Size(53, 33)
        Me.lblReading.TabIndex = 146
        Me.lblReading.Text = "Lettura (FLOAT)"
        Me.lblReading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAnalog2
        '
        Me.lblAnalog2.AutoSize = True
        Me.lblAnalog2.Location = New System.Drawing.Point(7, 72)
        Me.lblAnalog2.Name = "lblAnalog2"
        Me.lblAnalog2.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalog2.TabIndex = 142
        Me.lblAnalog2.Text = "Analogico 2"
        '
        'lblAnalog4
        '
        Me.lblAnalog4.AutoSize = True
        Me.lblAnalog4.Location = New System.Drawing.Point(7, 121)
        Me.lblAnalog4.Name = "lblAnalog4"
        Me.lblAnalog4.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalog4.TabIndex = 141
        Me.lblAnalog4.Text = "Analogico 4"
        '
        'lblAnalog3
        '
        Me.lblAnalog3.AutoSize = True
        Me.lblAnalog3.Location = New System.Drawing.Point(7, 96)
        Me.lblAnalog3.Name = "lblAnalog3"
        Me.lblAnalog3.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalog3.TabIndex = 140
        Me.lblAnalog3.Text = "Analogico 3"
        '
        'lblAnalog1
        '
        Me.lblAnalog1.AutoSize = True
        Me.lblAnalog1.Location = New System.Drawing.Point(7, 48)
        Me.lblAnalog1.Name = "lblAnalog1"
        Me.lblAnalog1.Size = New System.Drawing.Size(63, 13)
        Me.lblAnalog1.TabIndex = 139
        Me.lblAnalog1.Text = "Analogico 1"
        '
        'txtAnalogFloatRead2
        '
        Me.txtAnalogFloatRead2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAnalogFloatRead2.Location = New System.Drawing.Point(77, 70)
        Me.txtAnalogFloatRead2.Name = "txtAnalogFloatRead2"
        Me.txtAnalogFloatRead2.ReadOnly = True
        Me.txtAnalogFloatRead2.Size = New System.Drawing.Size(85, 20)
        Me.txtAnalogFloatRead2.TabIndex = 148
        Me.txtAnalogFloatRead2.TabStop = False
        '
        'cmdLeggi
        '
        Me.cmdLeggi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLeggi.Location = New System.Drawing.Point(10, 145)
        Me.cmdLeggi.Name = "cmdLeggi"
        Me.cmdLeggi.Size = New System.Drawing.Size(152, 26)
        Me.cmdLeggi.TabIndex = 151
        Me.cmdLeggi.Text = "Leggi"
        Me.cmdLeggi.UseVisualStyleBackColor = True
        '
        'lblFasiOperazione
        '
        Me.lblFasiOperazione.AutoSize = True
        Me.lblFasiOperazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFasiOperazione.Location = New System.Drawing.Point(262, 15)
        Me.lblFasiOperazione.Name = "lblFasiOperazione"
        Me.lblFasiOperazione.Size = New System.Drawing.Size(219, 20)
        Me.lblFasiOperazione.TabIndex = 167
        Me.lblFasiOperazione.Text = "FASI DELL'OPERAZIONE"
        '
        'cmdProcedi01
        '
        Me.cmdProcedi01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdProcedi01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcedi01.Location = New System.Drawing.Point(553, 72)
        Me.cmdProcedi01.Name = "cmdProcedi01"
        Me.cmdProcedi01.Size = New System.Drawing.Size(123, 26)
        Me.cmdProcedi01.TabIndex = 168
        Me.cmdProcedi01.Text = "Procedi"
        Me.cmdProcedi01.UseVisualStyleBackColor = False
        Me.cmdProcedi01.Visible = False
        '
        'lblCalibration01
        '
        Me.lblCalibration01.BackColor = System.Drawing.Color.Lime
        Me.lblCalibration01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration01.Location = New System.Drawing.Point(183, 46)
        Me.lblCalibration01.Name = "lblCalibration01"
        Me.lblCalibration01.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration01.TabIndex = 169
        Me.lblCalibration01.Text = "Attesa Avvio Calibrazione"
        Me.lblCalibration01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalibration02
        '
        Me.lblCalibration02.BackColor = System.Drawing.Color.White
        Me.lblCalibration02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration02.Location = New System.Drawing.Point(183, 71)
        Me.lblCalibration02.Name = "lblCalibration02"
        Me.lblCalibration02.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration02.TabIndex = 171
        Me.lblCalibration02.Text = "Se EI4T o EI4R imposto Tipo Analogico a ""mV"" o ""Ohm"""
        Me.lblCalibration02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalibration04
        '
        Me.lblCalibration04.BackColor = System.Drawing.Color.White
        Me.lblCalibration04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration04.Location = New System.Drawing.Point(183, 124)
        Me.lblCalibration04.Name = "lblCalibration04"
        Me.lblCalibration04.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration04.TabIndex = 175
        Me.lblCalibration04.Text = "Confermare 0 su tutti gli ingressi"
        Me.lblCalibration04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalibration03
        '
        Me.lblCalibration03.BackColor = System.Drawing.Color.White
        Me.lblCalibration03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration03.Location = New System.Drawing.Point(183, 98)
        Me.lblCalibration03.Name = "lblCalibration03"
        Me.lblCalibration03.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration03.TabIndex = 173
        Me.lblCalibration03.Text = "Scrivo 1 su COIL CALIBRAZIONE"
        Me.lblCalibration03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdProcedi02
        '
        Me.cmdProcedi02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdProcedi02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcedi02.Location = New System.Drawing.Point(553, 124)
        Me.cmdProcedi02.Name = "cmdProcedi02"
        Me.cmdProcedi02.Size = New System.Drawing.Size(123, 26)
        Me.cmdProcedi02.TabIndex = 172
        Me.cmdProcedi02.Text = "Procedi"
        Me.cmdProcedi02.UseVisualStyleBackColor = False
        Me.cmdProcedi02.Visible = False
        '
        'lblCalibration08
        '
        Me.lblCalibration08.BackColor = System.Drawing.Color.White
        Me.lblCalibration08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration08.Location = New System.Drawing.Point(183, 228)
        Me.lblCalibration08.Name = "lblCalibration08"
        Me.lblCalibration08.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration08.TabIndex = 183
        Me.lblCalibration08.Text = "Confermare valore ingresso 2 come FONDO SCALA"
        Me.lblCalibration08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalibration07
        '
        Me.lblCalibration07.BackColor = System.Drawing.Color.White
        Me.lblCalibration07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration07.Location = New System.Drawing.Point(183, 202)
        Me.lblCalibration07.Name = "lblCalibration07"
        Me.lblCalibration07.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration07.TabIndex = 181
        Me.lblCalibration07.Text = "Scrivo 1 su COIL GAIN per Ingresso 1"
        Me.lblCalibration07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdProcedi04
        '
        Me.cmdProcedi04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdProcedi04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcedi04.Location = New System.Drawing.Point(553, 228)
        Me.cmdProcedi04.Name = "cmdProcedi04"
        Me.cmdProcedi04.Size = New System.Drawing.Size(123, 26)
        Me.cmdProcedi04.TabIndex = 180
        Me.cmdProcedi04.Text = "Procedi"
        Me.cmdProcedi04.UseVisualStyleBackColor = False
        Me.cmdProcedi04.Visible = False
        '
        'lblCalibration06
        '
        Me.lblCalibration06.BackColor = System.Drawing.Color.White
        Me.lblCalibration06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration06.Location = New System.Drawing.Point(183, 176)
        Me.lblCalibration06.Name = "lblCalibration06"
        Me.lblCalibration06.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration06.TabIndex = 179
        Me.lblCalibration06.Text = "Confermare valore ingresso 1 come FONDO SCALA"
        Me.lblCalibration06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalibration05
        '
        Me.lblCalibration05.BackColor = System.Drawing.Color.White
        Me.lblCalibration05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration05.Location = New System.Drawing.Point(183, 150)
        Me.lblCalibration05.Name = "lblCalibration05"
        Me.lblCalibration05.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration05.TabIndex = 177
        Me.lblCalibration05.Text = "Scrivo 1 su tutti i COIL OFFSET"
        Me.lblCalibration05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdProcedi03
        '
        Me.cmdProcedi03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdProcedi03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcedi03.Location = New System.Drawing.Point(553, 176)
        Me.cmdProcedi03.Name = "cmdProcedi03"
        Me.cmdProcedi03.Size = New System.Drawing.Size(123, 26)
        Me.cmdProcedi03.TabIndex = 176
        Me.cmdProcedi03.Text = "Procedi"
        Me.cmdProcedi03.UseVisualStyleBackColor = False
        Me.cmdProcedi03.Visible = False
        '
        'lblCalibration15
        '
        Me.lblCalibration15.BackColor = System.Drawing.Color.White
        Me.lblCalibration15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration15.Location = New System.Drawing.Point(183, 410)
        Me.lblCalibration15.Name = "lblCalibration15"
        Me.lblCalibration15.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration15.TabIndex = 197
        Me.lblCalibration15.Text = "Calibrazione completata!"
        Me.lblCalibration15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalibration14
        '
        Me.lblCalibration14.BackColor = System.Drawing.Color.White
        Me.lblCalibration14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration14.Location = New System.Drawing.Point(183, 384)
        Me.lblCalibration14.Name = "lblCalibration14"
        Me.lblCalibration14.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration14.TabIndex = 195
        Me.lblCalibration14.Text = "Scrivo 0 su COIL CALIBRAZIONE"
        Me.lblCalibration14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalibration13
        '
        Me.lblCalibration13.BackColor = System.Drawing.Color.White
        Me.lblCalibration13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration13.Location = New System.Drawing.Point(183, 358)
        Me.lblCalibration13.Name = "lblCalibration13"
        Me.lblCalibration13.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration13.TabIndex = 193
        Me.lblCalibration13.Text = "Scrivo 1 su COIL GAIN per Ingresso 4"
        Me.lblCalibration13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalibration12
        '
        Me.lblCalibration12.BackColor = System.Drawing.Color.White
        Me.lblCalibration12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration12.Location = New System.Drawing.Point(183, 332)
        Me.lblCalibration12.Name = "lblCalibration12"
        Me.lblCalibration12.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration12.TabIndex = 191
        Me.lblCalibration12.Text = "Confermare valore ingresso 4 come FONDO SCALA"
        Me.lblCalibration12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalibration11
        '
        Me.lblCalibration11.BackColor = System.Drawing.Color.White
        Me.lblCalibration11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration11.Location = New System.Drawing.Point(183, 306)
        Me.lblCalibration11.Name = "lblCalibration11"
        Me.lblCalibration11.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration11.TabIndex = 189
        Me.lblCalibration11.Text = "Scrivo 1 su COIL GAIN per Ingresso 3"
        Me.lblCalibration11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdProcedi06
        '
        Me.cmdProcedi06.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdProcedi06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcedi06.Location = New System.Drawing.Point(553, 332)
        Me.cmdProcedi06.Name = "cmdProcedi06"
        Me.cmdProcedi06.Size = New System.Drawing.Size(123, 26)
        Me.cmdProcedi06.TabIndex = 188
        Me.cmdProcedi06.Text = "Procedi"
        Me.cmdProcedi06.UseVisualStyleBackColor = False
        Me.cmdProcedi06.Visible = False
        '
        'lblCalibration10
        '
        Me.lblCalibration10.BackColor = System.Drawing.Color.White
        Me.lblCalibration10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration10.Location = New System.Drawing.Point(183, 280)
        Me.lblCalibration10.Name = "lblCalibration10"
        Me.lblCalibration10.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration10.TabIndex = 187
        Me.lblCalibration10.Text = "Confermare valore ingresso 3 come FONDO SCALA"
        Me.lblCalibration10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalibration09
        '
        Me.lblCalibration09.BackColor = System.Drawing.Color.White
        Me.lblCalibration09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibration09.Location = New System.Drawing.Point(183, 254)
        Me.lblCalibration09.Name = "lblCalibration09"
        Me.lblCalibration09.Size = New System.Drawing.Size(365, 26)
        Me.lblCalibration09.TabIndex = 185
        Me.lblCalibration09.Text = "Scrivo 1 su COIL GAIN per Ingresso 2"
        Me.lblCalibration09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdProcedi05
        '
        Me.cmdProcedi05.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdProcedi05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcedi05.Location = New System.Drawing.Point(553, 280)
        Me.cmdProcedi05.Name = "cmdProcedi05"
        Me.cmdProcedi05.Size = New System.Drawing.Size(123, 26)
        Me.cmdProcedi05.TabIndex = 184
        Me.cmdProcedi05.Text = "Procedi"
        Me.cmdProcedi05.UseVisualStyleBackColor = False
        Me.cmdProcedi05.Visible = False
        '
        'cmdAvviaCalib
        '
        Me.cmdAvviaCalib.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAvviaCalib.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAvviaCalib.Location = New System.Drawing.Point(553, 46)
        Me.cmdAvviaCalib.Name = "cmdAvviaCalib"
        Me.cmdAvviaCalib.Size = New System.Drawing.Size(123, 26)
        Me.cmdAvviaCalib.TabIndex = 198
        Me.cmdAvviaCalib.Text = "Avvia"
        Me.cmdAvviaCalib.UseVisualStyleBackColor = False
        '
        'frmCalibrazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 441)
        Me.Controls.Add(Me.cmdAvviaCalib)
        Me.Controls.Add(Me.lblCalibration15)
        Me.Controls.Add(Me.lblCalibration14)
        Me.Controls.Add(Me.lblCalibration13)
        Me.Controls.Add(Me.lblCalibration12)
        Me.Controls.Add(Me.lblCalibration11)
        Me.Controls.Add(Me.cmdProcedi06)
        Me.Controls.Add(Me.lblCalibration10)
        Me.Controls.Add(Me.lblCalibration09)
        Me.Controls.Add(Me.cmdProcedi05)
        Me.Controls.Add(Me.lblCalibration08)
        Me.Controls.Add(Me.lblCalibration07)
        Me.Controls.Add(Me.cmdProcedi04)
        Me.Controls.Add(Me.lblCalibration06)
        Me.Controls.Add(Me.lblCalibration05)
        Me.Controls.Add(Me.cmdProcedi03)
        Me.Controls.Add(Me.lblCalibration04)
        Me.Controls.Add(Me.lblCalibration03)
        Me.Controls.Add(Me.cmdProcedi02)
        Me.Controls.Add(Me.lblCalibration02)
        Me.Controls.Add(Me.lblCalibration01)
        Me.Controls.Add(Me.cmdProcedi01)
        Me.Controls.Add(Me.lblFasiOperazione)
        Me.Controls.Add(Me.cmdLeggi)
        Me.Controls.Add(Me.txtAnalogFloatRead2)
        Me.Controls.Add(Me.txtAnalogFloatRead1)
        Me.Controls.Add(Me.txtAnalogFloatRead4)
        Me.Controls.Add(Me.txtAnalogFloatRead3)
        Me.Controls.Add(Me.lblReading)
        Me.Controls.Add(Me.lblAnalog2)
        Me.Controls.Add(Me.lblAnalog4)
        Me.Controls.Add(Me.lblAnalog3)
        Me.Controls.Add(Me.lblAnalog1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalibrazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Epik Easy Configurator - Calibrazione"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAnalogFloatRead1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogFloatRead4 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogFloatRead3 As System.Windows.Forms.TextBox
    Friend WithEvents lblReading As System.Windows.Forms.Label
    Friend WithEvents lblAnalog2 As System.Windows.Forms.Label
    Friend WithEvents lblAnalog4 As System.Windows.Forms.Label
    Friend WithEvents lblAnalog3 As System.Windows.Forms.Label
    Friend WithEvents lblAnalog1 As System.Windows.Forms.Label
    Friend WithEvents txtAnalogFloatRead2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdLeggi As System.Windows.Forms.Button
    Friend WithEvents lblFasiOperazione As System.Windows.Forms.Label
    Friend WithEvents cmdProcedi01 As System.Windows.Forms.Button
    Friend WithEvents lblCalibration01 As System.Windows.Forms.Label
    Friend WithEvents lblCalibration02 As System.Windows.Forms.Label
    Friend WithEvents lblCalibration04 As System.Windows.Forms.Label
    Friend WithEvents lblCalibration03 As System.Windows.Forms.Label
    Friend WithEvents cmdProcedi02 As System.Windows.Forms.Button
    Friend WithEvents lblCalibration08 As System.Windows.Forms.Label
    Friend WithEvents lblCalibration07 As System.Windows.Forms.Label
    Friend WithEvents cmdProcedi04 As System.Windows.Forms.Button
    Friend WithEvents lblCalibration06 As System.Windows.Forms.Label
    Friend WithEvents lblCalibration05 As System.Windows.Forms.Label
    Friend WithEvents cmdProcedi03 As System.Windows.Forms.Button
    Friend WithEvents lblCalibration15 As System.Windows.Forms.Label
    Friend WithEvents lblCalibration14 As System.Windows.Forms.Label
    Friend WithEvents lblCalibration13 As System.Windows.Forms.Label
    Friend WithEvents lblCalibration12 As System.Windows.Forms.Label
    Friend WithEvents lblCalibration11 As System.Windows.Forms.Label
    Friend WithEvents cmdProcedi06 As System.Windows.Forms.Button
    Friend WithEvents lblCalibration10 As System.Windows.Forms.Label
    Friend WithEvents lblCalibration09 As System.Windows.Forms.Label
    Friend WithEvents cmdProcedi05 As System.Windows.Forms.Button
    Friend WithEvents cmdAvviaCalib As System.Windows.Forms.Button
End Class

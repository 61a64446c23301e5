<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalibrazioneUscite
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalibrazioneUscite))
        Me.lblCalibrationStep = New System.Windows.Forms.Label()
        Me.lblLetturaCorrente1 = New System.Windows.Forms.Label()
        Me.lblUMCurr1 = New System.Windows.Forms.Label()
        Me.lblUMTens1 = New System.Windows.Forms.Label()
        Me.lblUMCurr2 = New System.Windows.Forms.Label()
        Me.cmdConfermaTensione1 = New System.Windows.Forms.Button()
        Me.cmdConfermaCorrente2 = New System.Windows.Forms.Button()
        Me.lblLetturaTensione1 = New System.Windows.Forms.Label()
        Me.lblLetturaCorrente2 = New System.Windows.Forms.Label()
        Me.lblUMTens2 = New System.Windows.Forms.Label()
        Me.lblUMCurr3 = New System.Windows.Forms.Label()
        Me.cmdConfermaTensione2 = New System.Windows.Forms.Button()
        Me.cmdConfermaCorrente3 = New System.Windows.Forms.Button()
        Me.lblLetturaTensione2 = New System.Windows.Forms.Label()
        Me.lblLetturaCorrente3 = New System.Windows.Forms.Label()
        Me.cmdConfermaCorrente1 = New System.Windows.Forms.Button()
        Me.lblUMCurr4 = New System.Windows.Forms.Label()
        Me.cmdConfermaCorrente4 = New System.Windows.Forms.Button()
        Me.lblLetturaCorrente4 = New System.Windows.Forms.Label()
        Me.txtLetturaCorrente1 = New System.Windows.Forms.MaskedTextBox()
        Me.txtLetturaTensione1 = New System.Windows.Forms.MaskedTextBox()
        Me.txtLetturaCorrente2 = New System.Windows.Forms.MaskedTextBox()
        Me.txtLetturaTensione2 = New System.Windows.Forms.MaskedTextBox()
        Me.txtLetturaCorrente3 = New System.Windows.Forms.MaskedTextBox()
        Me.txtLetturaCorrente4 = New System.Windows.Forms.MaskedTextBox()
        Me.SuspendLayout()
        '
        'lblCalibrationStep
        '
        Me.lblCalibrationStep.AutoSize = True
        Me.lblCalibrationStep.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lblCalibrationStep.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCalibrationStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibrationStep.Location = New System.Drawing.Point(0, 0)
        Me.lblCalibrationStep.Name = "lblCalibrationStep"
        Me.lblCalibrationStep.Size = New System.Drawing.Size(435, 96)
        Me.lblCalibrationStep.TabIndex = 205
        Me.lblCalibrationStep.Text = resources.GetString("lblCalibrationStep.Text")
        Me.lblCalibrationStep.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLetturaCorrente1
        '
        Me.lblLetturaCorrente1.AutoSize = True
        Me.lblLetturaCorrente1.Enabled = False
        Me.lblLetturaCorrente1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLetturaCorrente1.Location = New System.Drawing.Point(34, 103)
        Me.lblLetturaCorrente1.Name = "lblLetturaCorrente1"
        Me.lblLetturaCorrente1.Size = New System.Drawing.Size(128, 16)
        Me.lblLetturaCorrente1.TabIndex = 199
        Me.lblLetturaCorrente1.Text = "Lettura corrente 1"
        '
        'lblUMCurr1
        '
        Me.lblUMCurr1.AutoSize = True
        Me.lblUMCurr1.Enabled = False
        Me.lblUMCurr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUMCurr1.Location = New System.Drawing.Point(277, 103)
        Me.lblUMCurr1.Name = "lblUMCurr1"
        Me.lblUMCurr1.Size = New System.Drawing.Size(26, 16)
        Me.lblUMCurr1.TabIndex = 234
        Me.lblUMCurr1.Text = "uA"
        '
        'lblUMTens1
        '
        Me.lblUMTens1.AutoSize = True
        Me.lblUMTens1.Enabled = False
        Me.lblUMTens1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUMTens1.Location = New System.Drawing.Point(277, 129)
        Me.lblUMTens1.Name = "lblUMTens1"
        Me.lblUMTens1.Size = New System.Drawing.Size(30, 16)
        Me.lblUMTens1.TabIndex = 243
        Me.lblUMTens1.Text = "mV"
        '
        'lblUMCurr2
        '
        Me.lblUMCurr2.AutoSize = True
        Me.lblUMCurr2.Enabled = False
        Me.lblUMCurr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUMCurr2.Location = New System.Drawing.Point(277, 155)
        Me.lblUMCurr2.Name = "lblUMCurr2"
        Me.lblUMCurr2.Size = New System.Drawing.Size(26, 16)
        Me.lblUMCurr2.TabIndex = 242
        Me.lblUMCurr2.Text = "uA"
        '
        'cmdConfermaTensione1
        '
        Me.cmdConfermaTensione1.Enabled = False
        Me.cmdConfermaTensione1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfermaTensione1.Location = New System.Drawing.Point(309, 126)
        Me.cmdConfermaTensione1.Name = "cmdConfermaTensione1"
        Me.cmdConfermaTensione1.Size = New System.Drawing.Size(72, 22)
        Me.cmdConfermaTensione1.TabIndex = 241
        Me.cmdConfermaTensione1.Tag = "1"
        Me.cmdConfermaTensione1.Text = "Conferma"
        Me.cmdConfermaTensione1.UseVisualStyleBackColor = True
        '
        'cmdConfermaCorrente2
        '
        Me.cmdConfermaCorrente2.Enabled = False
        Me.cmdConfermaCorrente2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfermaCorrente2.Location = New System.Drawing.Point(309, 152)
        Me.cmdConfermaCorrente2.Name = "cmdConfermaCorrente2"
        Me.cmdConfermaCorrente2.Size = New System.Drawing.Size(72, 22)
        Me.cmdConfermaCorrente2.TabIndex = 240
        Me.cmdConfermaCorrente2.Tag = "2"
        Me.cmdConfermaCorrente2.Text = "Conferma"
        Me.cmdConfermaCorrente2.UseVisualStyleBackColor = True
        '
        'lblLetturaTensione1
        '
        Me.lblLetturaTensione1.AutoSize = True
        Me.lblLetturaTensione1.Enabled = False
        Me.lblLetturaTensione1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLetturaTensione1.Location = New System.Drawing.Point(34, 129)
        Me.lblLetturaTensione1.Name = "lblLetturaTensione1"
        Me.lblLetturaTensione1.Size = New System.Drawing.Size(130, 16)
        Me.lblLetturaTensione1.TabIndex = 237
        Me.lblLetturaTensione1.Text = "Lettura tensione 1"
        '
        'lblLetturaCorrente2
        '
        Me.lblLetturaCorrente2.AutoSize = True
        Me.lblLetturaCorrente2.Enabled = False
        Me.lblLetturaCorrente2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLetturaCorrente2.Location = New System.Drawing.Point(34, 155)
        Me.lblLetturaCorrente2.Name = "lblLetturaCorrente2"
        Me.lblLetturaCorrente2.Size = New System.Drawing.Size(128, 16)
        Me.lblLetturaCorrente2.TabIndex = 236
        Me.lblLetturaCorrente2.Text = "Lettura corrente 2"
        '
        'lblUMTens2
        '
        Me.lblUMTens2.AutoSize = True
        Me.lblUMTens2.Enabled = False
        Me.lblUMTens2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUMTens2.Location = New System.Drawing.Point(277, 181)
        Me.lblUMTens2.Name = "lblUMTens2"
        Me.lblUMTens2.Size = New System.Drawing.Size(30, 16)
        Me.lblUMTens2.TabIndex = 251
        Me.lblUMTens2.Text = "mV"
        '
        'lblUMCurr3
        '
        Me.lblUMCurr3.AutoSize = True
        Me.lblUMCurr3.Enabled = False
        Me.lblUMCurr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUMCurr3.Location = New System.Drawing.Point(277, 207)
        Me.lblUMCurr3.Name = "lblUMCurr3"
        Me.lblUMCurr3.Size = New System.Drawing.Size(26, 16)
        Me.lblUMCurr3.TabIndex = 250
        Me.lblUMCurr3.Text = "uA"
        '
        'cmdConfermaTensione2
        '
        Me.cmdConfermaTensione2.Enabled = False
        Me.cmdConfermaTensione2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfermaTensione2.Location = New System.Drawing.Point(309, 178)
        Me.cmdConfermaTensione2.Name = "cmdConfermaTensione2"
        Me.cmdConfermaTensione2.Size = New System.Drawing.Size(72, 22)
        Me.cmdConfermaTensione2.TabIndex = 249
        Me.cmdConfermaTensione2.Tag = "3"
        Me.cmdConfermaTensione2.Text = "Conferma"
        Me.cmdConfermaTensione2.UseVisualStyleBackColor = True
        '
        'cmdConfermaCorrente3
        '
        Me.cmdConfermaCorrente3.Enabled = False
        Me.cmdConfermaCorrente3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfermaCorrente3.Location = New System.Drawing.Point(309, 204)
        Me.cmdConfermaCorrente3.Name = "cmdConfermaCorrente3"
        Me.cmdConfermaCorrente3.Size = New System.Drawing.Size(72, 22)
        Me.cmdConfermaCorrente3.TabIndex = 248
        Me.cmdConfermaCorrente3.Tag = "4"
        Me.cmdConfermaCorrente3.Text = "Conferma"
        Me.cmdConfermaCorrente3.UseVisualStyleBackColor = True
        '
        'lblLetturaTensione2
        '
        Me.lblLetturaTensione2.AutoSize = True
        Me.lblLetturaTensione2.Enabled = False
        Me.lblLetturaTensione2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLetturaTensione2.Location = New System.Drawing.Point(34, 181)
        Me.lblLetturaTensione2.Name = "lblLetturaTensione2"
        Me.lblLetturaTensione2.Size = New System.Drawing.Size(130, 16)
        Me.lblLetturaTensione2.TabIndex = 245
        Me.lblLetturaTensione2.Text = "Lettura tensione 2"
        '
        'lblLetturaCorrente3
        '
        Me.lblLetturaCorrente3.AutoSize = True
        Me.lblLetturaCorrente3.Enabled = False
        Me.lblLetturaCorrente3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLetturaCorrente3.Location = New System.Drawing.Point(34, 207)
        Me.lblLetturaCorrente3.Name = "lblLetturaCorrente3"
        Me.lblLetturaCorrente3.Size = New System.Drawing.Size(128, 16)
        Me.lblLetturaCorrente3.TabIndex = 244
        Me.lblLetturaCorrente3.Text = "Lettura corrente 3"
        '
        'cmdConfermaCorrente1
        '
        Me.cmdConfermaCorrente1.Enabled = False
        Me.cmdConfermaCorrente1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfermaCorrente1.Location = New System.Drawing.Point(309, 100)
        Me.cmdConfermaCorrente1.Name = "cmdConfermaCorrente1"
        Me.cmdConfermaCorrente1.Size = New System.Drawing.Size(72, 22)
        Me.cmdConfermaCorrente1.TabIndex = 208
        Me.cmdConfermaCorrente1.Tag = "0"
        Me.cmdConfermaCorrente1.Text = "Conferma"
        Me.cmdConfermaCorrente1.UseVisualStyleBackColor = True
        '
        'lblUMCurr4
        '
        Me.lblUMCurr4.AutoSize = True
        Me.lblUMCurr4.Enabled = False
        Me.lblUMCurr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUMCurr4.Location = New System.Drawing.Point(277, 233)
        Me.lblUMCurr4.Name = "lblUMCurr4"
        Me.lblUMCurr4.Size = New System.Drawing.Size(26, 16)
        Me.lblUMCurr4.TabIndex = 255
        Me.lblUMCurr4.Text = "uA"
        '
        'cmdConfermaCorrente4
        '
        Me.cmdConfermaCorrente4.Enabled = False
        Me.cmdConfermaCorrente4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfermaCorrente4.Location = New System.Drawing.Point(309, 230)
        Me.cmdConfermaCorrente4.Name = "cmdConfermaCorrente4"
        Me.cmdConfermaCorrente4.Size = New System.Drawing.Size(72, 22)
        Me.cmdConfermaCorrente4.TabIndex = 254
        Me.cmdConfermaCorrente4.Tag = "5"
        Me.cmdConfermaCorrente4.Text = "Conferma"
        Me.cmdConfermaCorrente4.UseVisualStyleBackColor = True
        '
        'lblLetturaCorrente4
        '
        Me.lblLetturaCorrente4.AutoSize = True
        Me.lblLetturaCorrente4.Enabled = False
        Me.lblLetturaCorrente4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLetturaCorrente4.Location = New System.Drawing.Point(34, 233)
        Me.lblLetturaCorrente4.Name = "lblLetturaCorrente4"
        Me.lblLetturaCorrente4.Size = New System.Drawing.Size(128, 16)
        Me.lblLetturaCorrente4.TabIndex = 252
        Me.lblLetturaCorrente4.Text = "Lettura corrente 4"
        '
        'txtLetturaCorrente1
        '
        Me.txtLetturaCorrente1.Location = New System.Drawing.Point(168, 102)
        Me.txtLetturaCorrente1.Mask = "99999"
        Me.txtLetturaCorrente1.Name = "txtLetturaCorrente1"
        Me.txtLetturaCorrente1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLetturaCorrente1.Size = New System.Drawing.Size(95, 20)
        Me.txtLetturaCorrente1.TabIndex = 256
        Me.txtLetturaCorrente1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLetturaCorrente1.ValidatingType = GetType(Integer)
        '
        'txtLetturaTensione1
        '
        Me.txtLetturaTensione1.Location = New System.Drawing.Point(168, 128)
        Me.txtLetturaTensione1.Mask = "99999"
        Me.txtLetturaTensione1.Name = "txtLetturaTensione1"
        Me.txtLetturaTensione1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLetturaTensione1.Size = New System.Drawing.Size(95, 20)
        Me.txtLetturaTensione1.TabIndex = 257
        Me.txtLetturaTensione1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLetturaTensione1.ValidatingType = GetType(Integer)
        '
        'txtLetturaCorrente2
        '
        Me.txtLetturaCorrente2.Location = New System.Drawing.Point(168, 154)
        Me.txtLetturaCorrente2.Mask = "99999"
        Me.txtLetturaCorrente2.Name = "txtLetturaCorrente2"
        Me.txtLetturaCorrente2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLetturaCorrente2.Size = New System.Drawing.Size(95, 20)
        Me.txtLetturaCorrente2.TabIndex = 258
        Me.txtLetturaCorrente2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLetturaCorrente2.ValidatingType = GetType(Integer)
        '
        'txtLetturaTensione2
        '
        Me.txtLetturaTensione2.Location = New System.Drawing.Point(168, 180)
        Me.txtLetturaTensione2.Mask = "99999"
        Me.txtLetturaTensione2.Name = "txtLetturaTensione2"
        Me.txtLetturaTensione2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLetturaTensione2.Size = New System.Drawing.Size(95, 20)
        Me.txtLetturaTensione2.TabIndex = 259
        Me.txtLetturaTensione2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLetturaTensione2.ValidatingType = GetType(Integer)
        '
        'txtLetturaCorrente3
        '
        Me.txtLetturaCorrente3.Location = New System.Drawing.Point(168, 206)
        Me.txtLetturaCorrente3.Mask = "99999"
        Me.txtLetturaCorrente3.Name = "txtLetturaCorrente3"
        Me.txtLetturaCorrente3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLetturaCorrente3.Size = New System.Drawing.Size(95, 20)
        Me.txtLetturaCorrente3.TabIndex = 260
        Me.txtLetturaCorrente3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLetturaCorrente3.ValidatingType = GetType(Integer)
        '
        'txtLetturaCorrente4
        '
        Me.txtLetturaCorrente4.Location = New System.Drawing.Point(168, 232)
        Me.txtLetturaCorrente4.Mask = "99999"
        Me.txtLetturaCorrente4.Name = "txtLetturaCorrente4"
        Me.txtLetturaCorrente4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLetturaCorrente4.Size = New System.Drawing.Size(95, 20)
        Me.txtLetturaCorrente4.TabIndex = 261
        Me.txtLetturaCorrente4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLetturaCorrente4.ValidatingType = GetType(Integer)
        '
        'frmCalibrazioneUscite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(439, 259)
        Me.Controls.Add(Me.txtLetturaCorrente4)
        Me.Controls.Add(Me.txtLetturaCorrente3)
        Me.Controls.Add(Me.txtLetturaTensione2)
        Me.Controls.Add(Me.txtLetturaCorrente2)
        Me.Controls.Add(Me.txtLetturaTensione1)
        Me.Controls.Add(Me.txtLetturaCorrente1)
        Me.Controls.Add(Me.lblUMCurr4)
        Me.Controls.Add(Me.cmdConfermaCorrente4)
        Me.Controls.Add(Me.lblLetturaCorrente4)
        Me.Controls.Add(Me.lblUMTens2)
        Me.Controls.Add(Me.lblUMCurr3)
        Me.Controls.Add(Me.cmdConfermaTensione2)
        Me.Controls.Add(Me.cmdConfermaCorrente3)
        Me.Controls.Add(Me.lblLetturaTensione2)
        Me.Controls.Add(Me.lblLetturaCorrente3)
        Me.Controls.Add(Me.lblUMTens1)
        Me.Controls.Add(Me.lblUMCurr2)
        Me.Controls.Add(Me.cmdConfermaTensione1)
        Me.Controls.Add(Me.cmdConfermaCorrente2)
        Me.Controls.Add(Me.lblLetturaTensione1)
        Me.Controls.Add(Me.lblLetturaCorrente2)
        Me.Controls.Add(Me.lblUMCurr1)
        Me.Controls.Add(Me.cmdConfermaCorrente1)
        Me.Controls.Add(Me.lblCalibrationStep)
        Me.Controls.Add(Me.lblLetturaCorrente1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalibrazioneUscite"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Epik Easy Configurator - Calibrazione Uscite"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCalibrationStep As System.Windows.Forms.Label
    Friend WithEvents lblLetturaCorrente1 As System.Windows.Forms.Label
    Friend WithEvents lblUMCurr1 As System.Windows.Forms.Label
    Friend WithEvents lblUMTens1 As System.Windows.Forms.Label
    Friend WithEvents lblUMCurr2 As System.Windows.Forms.Label
    Friend WithEvents cmdConfermaTensione1 As System.Windows.Forms.Button
    Friend WithEvents cmdConfermaCorrente2 As System.Windows.Forms.Button
    Friend WithEvents lblLetturaTensione1 As System.Windows.Forms.Label
    Friend WithEvents lblLetturaCorrente2 As System.Windows.Forms.Label
    Friend WithEvents lblUMTens2 As System.Windows.Forms.Label
    Friend WithEvents lblUMCurr3 As System.Windows.Forms.Label
    Friend WithEvents cmdConfermaTensione2 As System.Windows.Forms.Button
    Friend WithEvents cmdConfermaCorrente3 As System.Windows.Forms.Button
    Friend WithEvents lblLetturaTensione2 As System.Windows.Forms.Label
    Friend WithEvents lblLetturaCorrente3 As System.Windows.Forms.Label
    Friend WithEvents cmdConfermaCorrente1 As System.Windows.Forms.Button
    Friend WithEvents lblUMCurr4 As System.Windows.Forms.Label
    Friend WithEvents cmdConfermaCorrente4 As System.Windows.Forms.Button
    Friend WithEvents lblLetturaCorrente4 As System.Windows.Forms.Label
    Friend WithEvents txtLetturaCorrente1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLetturaTensione1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLetturaCorrente2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLetturaTensione2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLetturaCorrente3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLetturaCorrente4 As System.Windows.Forms.MaskedTextBox
End Class

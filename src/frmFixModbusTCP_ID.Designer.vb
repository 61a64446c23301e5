<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFixModbusTCP_ID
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFixModbusTCP_ID))
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblMessage1 = New System.Windows.Forms.Label()
        Me.cmdRecuperaStrumento = New System.Windows.Forms.Button()
        Me.lblMessage2 = New System.Windows.Forms.Label()
        Me.barProgress = New System.Windows.Forms.ProgressBar()
        Me.cmdArresta = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.Location = New System.Drawing.Point(16, 164)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(133, 42)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'lblMessage1
        '
        Me.lblMessage1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblMessage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage1.Location = New System.Drawing.Point(12, 9)
        Me.lblMessage1.Name = "lblMessage1"
        Me.lblMessage1.Size = New System.Drawing.Size(360, 152)
        Me.lblMessage1.TabIndex = 1
        Me.lblMessage1.Text = resources.GetString("lblMessage1.Text")
        '
        'cmdRecuperaStrumento
        '
        Me.cmdRecuperaStrumento.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdRecuperaStrumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRecuperaStrumento.Location = New System.Drawing.Point(155, 164)
        Me.cmdRecuperaStrumento.Name = "cmdRecuperaStrumento"
        Me.cmdRecuperaStrumento.Size = New System.Drawing.Size(217, 42)
        Me.cmdRecuperaStrumento.TabIndex = 2
        Me.cmdRecuperaStrumento.Text = "Recupera Strumento"
        Me.cmdRecuperaStrumento.UseVisualStyleBackColor = True
        '
        'lblMessage2
        '
        Me.lblMessage2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblMessage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage2.Location = New System.Drawing.Point(14, 214)
        Me.lblMessage2.Name = "lblMessage2"
        Me.lblMessage2.Size = New System.Drawing.Size(360, 47)
        Me.lblMessage2.TabIndex = 3
        Me.lblMessage2.Text = "Attendere la fine del processo senza disconnettere la strumentazione..."
        '
        'barProgress
        '
        Me.barProgress.Location = New System.Drawing.Point(16, 264)
        Me.barProgress.Maximum = 256
        Me.barProgress.Name = "barProgress"
        Me.barProgress.Size = New System.Drawing.Size(233, 25)
        Me.barProgress.Step = 1
        Me.barProgress.TabIndex = 4
        '
        'cmdArresta
        '
        Me.cmdArresta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdArresta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdArresta.Location = New System.Drawing.Point(255, 264)
        Me.cmdArresta.Name = "cmdArresta"
        Me.cmdArresta.Size = New System.Drawing.Size(119, 25)
        Me.cmdArresta.TabIndex = 5
        Me.cmdArresta.Text = "Arresta"
        Me.cmdArresta.UseVisualStyleBackColor = True
        '
        'frmFixModbusTCP_ID
        '
        Me.AcceptButton = Me.cmdRecuperaStrumento
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdOK
        Me.ClientSize = New System.Drawing.Size(384, 294)
        Me.Controls.Add(Me.cmdArresta)
        Me.Controls.Add(Me.barProgress)
        Me.Controls.Add(Me.lblMessage2)
        Me.Controls.Add(Me.cmdRecuperaStrumento)
        Me.Controls.Add(Me.lblMessage1)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFixModbusTCP_ID"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "inserire nome"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblMessage1 As System.Windows.Forms.Label
    Friend WithEvents cmdRecuperaStrumento As System.Windows.Forms.Button
    Friend WithEvents lblMessage2 As System.Windows.Forms.Label
    Friend WithEvents barProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents cmdArresta As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAggiungiStrumentoDL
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
    'Non modificarla all'interno dell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAggiungiStrumentoDL))
        Me.cmdAnnulla = New System.Windows.Forms.Button()
        Me.lblTipo = New System.Windows.Forms.Label()
        Me.cmdCrea = New System.Windows.Forms.Button()
        Me.cmbTipoStrumento = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(108, 32)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(95, 29)
        Me.cmdAnnulla.TabIndex = 5
        Me.cmdAnnulla.Text = "Annulla"
        Me.cmdAnnulla.UseVisualStyleBackColor = True
        '
        'lblTipo
        '
        Me.lblTipo.AutoSize = True
        Me.lblTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipo.Location = New System.Drawing.Point(4, 8)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(32, 13)
        Me.lblTipo.TabIndex = 1
        Me.lblTipo.Text = "Tipo"
        '
        'cmdCrea
        '
        Me.cmdCrea.Location = New System.Drawing.Point(7, 32)
        Me.cmdCrea.Name = "cmdCrea"
        Me.cmdCrea.Size = New System.Drawing.Size(95, 29)
        Me.cmdCrea.TabIndex = 4
        Me.cmdCrea.Text = "Crea"
        Me.cmdCrea.UseVisualStyleBackColor = True
        '
        'cmbTipoStrumento
        '
        Me.cmbTipoStrumento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoStrumento.FormattingEnabled = True
        Me.cmbTipoStrumento.Location = New System.Drawing.Point(42, 5)
        Me.cmbTipoStrumento.Name = "cmbTipoStrumento"
        Me.cmbTipoStrumento.Size = New System.Drawing.Size(162, 21)
        Me.cmbTipoStrumento.TabIndex = 6
        '
        'frmAggiungiStrumentoDL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(213, 71)
        Me.Controls.Add(Me.cmbTipoStrumento)
        Me.Controls.Add(Me.cmdCrea)
        Me.Controls.Add(Me.lblTipo)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAggiungiStrumentoDL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aggiungi nuovo strumento"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdAnnulla As System.Windows.Forms.Button
    Friend WithEvents lblTipo As System.Windows.Forms.Label
    Friend WithEvents cmdCrea As System.Windows.Forms.Button
    Friend WithEvents cmbTipoStrumento As System.Windows.Forms.ComboBox
End Class

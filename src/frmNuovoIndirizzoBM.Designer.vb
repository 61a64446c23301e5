<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNuovoIndirizzoBM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNuovoIndirizzoBM))
        Me.cmdAssegnaIndirizzo = New System.Windows.Forms.Button()
        Me.lblNuovoIndirizzo = New System.Windows.Forms.Label()
        Me.cmdAnnulla = New System.Windows.Forms.Button()
        Me.txtNuovoIndirizzo = New System.Windows.Forms.MaskedTextBox()
        Me.SuspendLayout()
        '
        'cmdAssegnaIndirizzo
        '
        Me.cmdAssegnaIndirizzo.Location = New System.Drawing.Point(4, 34)
        Me.cmdAssegnaIndirizzo.Name = "cmdAssegnaIndirizzo"
        Me.cmdAssegnaIndirizzo.Size = New System.Drawing.Size(69, 29)
        Me.cmdAssegnaIndirizzo.TabIndex = 12
        Me.cmdAssegnaIndirizzo.Text = "Assegna"
        Me.cmdAssegnaIndirizzo.UseVisualStyleBackColor = True
        '
        'lblNuovoIndirizzo
        '
        Me.lblNuovoIndirizzo.AutoSize = True
        Me.lblNuovoIndirizzo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNuovoIndirizzo.Location = New System.Drawing.Point(12, 9)
        Me.lblNuovoIndirizzo.Name = "lblNuovoIndirizzo"
        Me.lblNuovoIndirizzo.Size = New System.Drawing.Size(95, 13)
        Me.lblNuovoIndirizzo.TabIndex = 11
        Me.lblNuovoIndirizzo.Text = "Nuovo Indirizzo"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(79, 34)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(69, 29)
        Me.cmdAnnulla.TabIndex = 10
        Me.cmdAnnulla.Text = "Annulla"
        Me.cmdAnnulla.UseVisualStyleBackColor = True
        '
        'txtNuovoIndirizzo
        '
        Me.txtNuovoIndirizzo.Location = New System.Drawing.Point(111, 6)
        Me.txtNuovoIndirizzo.Mask = "999"
        Me.txtNuovoIndirizzo.Name = "txtNuovoIndirizzo"
        Me.txtNuovoIndirizzo.Size = New System.Drawing.Size(31, 20)
        Me.txtNuovoIndirizzo.TabIndex = 17
        Me.txtNuovoIndirizzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmNuovoIndirizzoBM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(154, 73)
        Me.Controls.Add(Me.txtNuovoIndirizzo)
        Me.Controls.Add(Me.cmdAssegnaIndirizzo)
        Me.Controls.Add(Me.lblNuovoIndirizzo)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNuovoIndirizzoBM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nuovo Indirizzo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdAssegnaIndirizzo As System.Windows.Forms.Button
    Friend WithEvents lblNuovoIndirizzo As System.Windows.Forms.Label
    Friend WithEvents cmdAnnulla As System.Windows.Forms.Button
    Friend WithEvents txtNuovoIndirizzo As System.Windows.Forms.MaskedTextBox
End Class

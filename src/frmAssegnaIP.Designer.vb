<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssegnaIP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssegnaIP))
        Me.cmdAnnulla = New System.Windows.Forms.Button
        Me.lblNuovoIP = New System.Windows.Forms.Label
        Me.cmdAssegnaIP = New System.Windows.Forms.Button
        Me.txtIP1 = New System.Windows.Forms.TextBox
        Me.txtIP2 = New System.Windows.Forms.TextBox
        Me.txtIP3 = New System.Windows.Forms.TextBox
        Me.txtIP4 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(113, 31)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(77, 29)
        Me.cmdAnnulla.TabIndex = 5
        Me.cmdAnnulla.Text = "Annulla"
        Me.cmdAnnulla.UseVisualStyleBackColor = True
        '
        'lblNuovoIP
        '
        Me.lblNuovoIP.AutoSize = True
        Me.lblNuovoIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNuovoIP.Location = New System.Drawing.Point(4, 8)
        Me.lblNuovoIP.Name = "lblNuovoIP"
        Me.lblNuovoIP.Size = New System.Drawing.Size(60, 13)
        Me.lblNuovoIP.TabIndex = 1
        Me.lblNuovoIP.Text = "Nuovo IP"
        '
        'cmdAssegnaIP
        '
        Me.cmdAssegnaIP.Location = New System.Drawing.Point(20, 31)
        Me.cmdAssegnaIP.Name = "cmdAssegnaIP"
        Me.cmdAssegnaIP.Size = New System.Drawing.Size(87, 29)
        Me.cmdAssegnaIP.TabIndex = 4
        Me.cmdAssegnaIP.Text = "Assegna IP"
        Me.cmdAssegnaIP.UseVisualStyleBackColor = True
        '
        'txtIP1
        '
        Me.txtIP1.Location = New System.Drawing.Point(70, 5)
        Me.txtIP1.Name = "txtIP1"
        Me.txtIP1.Size = New System.Drawing.Size(31, 20)
        Me.txtIP1.TabIndex = 0
        Me.txtIP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIP2
        '
        Me.txtIP2.Location = New System.Drawing.Point(104, 5)
        Me.txtIP2.Name = "txtIP2"
        Me.txtIP2.Size = New System.Drawing.Size(31, 20)
        Me.txtIP2.TabIndex = 1
        Me.txtIP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIP3
        '
        Me.txtIP3.Location = New System.Drawing.Point(138, 5)
        Me.txtIP3.Name = "txtIP3"
        Me.txtIP3.Size = New System.Drawing.Size(31, 20)
        Me.txtIP3.TabIndex = 2
        Me.txtIP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIP4
        '
        Me.txtIP4.Location = New System.Drawing.Point(172, 5)
        Me.txtIP4.Name = "txtIP4"
        Me.txtIP4.Size = New System.Drawing.Size(31, 20)
        Me.txtIP4.TabIndex = 3
        Me.txtIP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmAssegnaIP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(214, 66)
        Me.Controls.Add(Me.txtIP4)
        Me.Controls.Add(Me.txtIP3)
        Me.Controls.Add(Me.txtIP2)
        Me.Controls.Add(Me.txtIP1)
        Me.Controls.Add(Me.cmdAssegnaIP)
        Me.Controls.Add(Me.lblNuovoIP)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAssegnaIP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Assegna nuovo IP"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdAnnulla As System.Windows.Forms.Button
    Friend WithEvents lblNuovoIP As System.Windows.Forms.Label
    Friend WithEvents cmdAssegnaIP As System.Windows.Forms.Button
    Friend WithEvents txtIP1 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP4 As System.Windows.Forms.TextBox
End Class

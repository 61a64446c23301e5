<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTagStrumento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTagStrumento))
        Me.cmdAssegnaTag = New System.Windows.Forms.Button()
        Me.lblTag = New System.Windows.Forms.Label()
        Me.cmdAnnulla = New System.Windows.Forms.Button()
        Me.txtTag = New System.Windows.Forms.TextBox()
        Me.lblTagDescr = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmdAssegnaTag
        '
        Me.cmdAssegnaTag.Location = New System.Drawing.Point(40, 70)
        Me.cmdAssegnaTag.Name = "cmdAssegnaTag"
        Me.cmdAssegnaTag.Size = New System.Drawing.Size(88, 29)
        Me.cmdAssegnaTag.TabIndex = 12
        Me.cmdAssegnaTag.Text = "Assegna"
        Me.cmdAssegnaTag.UseVisualStyleBackColor = True
        '
        'lblTag
        '
        Me.lblTag.AutoSize = True
        Me.lblTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTag.Location = New System.Drawing.Point(11, 47)
        Me.lblTag.Name = "lblTag"
        Me.lblTag.Size = New System.Drawing.Size(32, 13)
        Me.lblTag.TabIndex = 11
        Me.lblTag.Text = "TAG"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(134, 70)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(92, 29)
        Me.cmdAnnulla.TabIndex = 10
        Me.cmdAnnulla.Text = "Annulla"
        Me.cmdAnnulla.UseVisualStyleBackColor = True
        '
        'txtTag
        '
        Me.txtTag.Location = New System.Drawing.Point(49, 44)
        Me.txtTag.Name = "txtTag"
        Me.txtTag.Size = New System.Drawing.Size(191, 20)
        Me.txtTag.TabIndex = 13
        '
        'lblTagDescr
        '
        Me.lblTagDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTagDescr.Location = New System.Drawing.Point(12, 9)
        Me.lblTagDescr.Name = "lblTagDescr"
        Me.lblTagDescr.Size = New System.Drawing.Size(234, 32)
        Me.lblTagDescr.TabIndex = 14
        Me.lblTagDescr.Text = "Il Tag dello strumento può avere una lunghezza massima di 16 caratteri"
        '
        'frmTagStrumento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(252, 109)
        Me.Controls.Add(Me.lblTagDescr)
        Me.Controls.Add(Me.txtTag)
        Me.Controls.Add(Me.cmdAssegnaTag)
        Me.Controls.Add(Me.lblTag)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTagStrumento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modifica TAG Strumento"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdAssegnaTag As System.Windows.Forms.Button
    Friend WithEvents lblTag As System.Windows.Forms.Label
    Friend WithEvents cmdAnnulla As System.Windows.Forms.Button
    Friend WithEvents txtTag As System.Windows.Forms.TextBox
    Friend WithEvents lblTagDescr As System.Windows.Forms.Label

End Class

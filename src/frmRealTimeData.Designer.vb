<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRealTimeData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRealTimeData))
        Me.grdStrumData = New System.Windows.Forms.DataGridView
        Me.colStrumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSerialeIP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCanale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colValore = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colGrafica = New System.Windows.Forms.DataGridViewImageColumn
        Me.colToggleGrafica = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colHiddenTickOrCross = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdStrumData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdStrumData
        '
        Me.grdStrumData.AllowUserToAddRows = False
        Me.grdStrumData.AllowUserToDeleteRows = False
        Me.grdStrumData.AllowUserToResizeColumns = False
        Me.grdStrumData.AllowUserToResizeRows = False
        Me.grdStrumData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdStrumData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdStrumData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colStrumento, Me.colSerialeIP, Me.colCanale, Me.colValore, Me.colStatus, Me.colGrafica, Me.colToggleGrafica, Me.colHiddenTickOrCross})
        Me.grdStrumData.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.grdStrumData.Location = New System.Drawing.Point(12, 12)
        Me.grdStrumData.MultiSelect = False
        Me.grdStrumData.Name = "grdStrumData"
        Me.grdStrumData.RowHeadersVisible = False
        Me.grdStrumData.RowHeadersWidth = 5
        Me.grdStrumData.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdStrumData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdStrumData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdStrumData.ShowEditingIcon = False
        Me.grdStrumData.Size = New System.Drawing.Size(552, 518)
        Me.grdStrumData.TabIndex = 25
        '
        'colStrumento
        '
        Me.colStrumento.Frozen = True
        Me.colStrumento.HeaderText = "Tipo Strumento"
        Me.colStrumento.Name = "colStrumento"
        Me.colStrumento.ReadOnly = True
        Me.colStrumento.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colStrumento.Width = 130
        '
        'colSerialeIP
        '
        Me.colSerialeIP.Frozen = True
        Me.colSerialeIP.HeaderText = "Seriale/IP"
        Me.colSerialeIP.Name = "colSerialeIP"
        Me.colSerialeIP.ReadOnly = True
        Me.colSerialeIP.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'colCanale
        '
        Me.colCanale.Frozen = True
        Me.colCanale.HeaderText = "Canale"
        Me.colCanale.Name = "colCanale"
        Me.colCanale.ReadOnly = True
        Me.colCanale.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colCanale.Width = 70
        '
        'colValore
        '
        Me.colValore.Frozen = True
        Me.colValore.HeaderText = "Valore"
        Me.colValore.Name = "colValore"
        Me.colValore.ReadOnly = True
        Me.colValore.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colValore.Width = 70
        '
        'colStatus
        '
        Me.colStatus.Frozen = True
        Me.colStatus.HeaderText = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.ReadOnly = True
        Me.colStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colStatus.Width = 50
        '
        'colGrafica
        '
        Me.colGrafica.Frozen = True
        Me.colGrafica.HeaderText = "Grafica"
        Me.colGrafica.Image = My.Resources.cross
        Me.colGrafica.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.colGrafica.Name = "colGrafica"
        Me.colGrafica.ReadOnly = True
        Me.colGrafica.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colGrafica.Width = 50
        '
        'colToggleGrafica
        '
        Me.colToggleGrafica.Frozen = True
        Me.colToggleGrafica.HeaderText = "Gestisci"
        Me.colToggleGrafica.Name = "colToggleGrafica"
        Me.colToggleGrafica.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colToggleGrafica.Width = 60
        '
        'colHiddenTickOrCross
        '
        Me.colHiddenTickOrCross.Frozen = True
        Me.colHiddenTickOrCross.HeaderText = "Hidden"
        Me.colHiddenTickOrCross.Name = "colHiddenTickOrCross"
        Me.colHiddenTickOrCross.ReadOnly = True
        Me.colHiddenTickOrCross.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colHiddenTickOrCross.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colHiddenTickOrCross.Visible = False
        Me.colHiddenTickOrCross.Width = 10
        '
        'frmRealTimeData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 536)
        Me.Controls.Add(Me.grdStrumData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmRealTimeData"
        Me.Text = "Epik Easy Configurator - Dati in tempo reale"
        CType(Me.grdStrumData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdStrumData As System.Windows.Forms.DataGridView
    Friend WithEvents colStrumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSerialeIP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCanale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGrafica As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colToggleGrafica As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colHiddenTickOrCross As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

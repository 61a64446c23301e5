''' <summary>
''' Dialog that asks for a new address, accepts only a whole number from 1 to 254, stores it in
''' NuovoIndirizzo and reports the outcome through DialogResult.
''' </summary>
Public Class frmNuovoIndirizzoBM

    Private _NuovoIndirizzo As Short

    Public Property NuovoIndirizzo() As Short
        Get
            Return _NuovoIndirizzo
        End Get
        Set(ByVal value As Short)
            _NuovoIndirizzo = value
        End Set
    End Property

    Private Sub frmNuovoIndirizzoBM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each caption key joins the language prefix with a fixed code, so one code gives text in
        ' the selected language.
        Me.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0187")
        lblNuovoIndirizzo.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0187")
        cmdAssegnaIndirizzo.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0176")
        cmdAnnulla.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0185")
    End Sub

    Private Sub cmdAssegnaIndirizzo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAssegnaIndirizzo.Click
        Dim iIndirizzo As Integer
        ' The text is trimmed first, so input such as "0", "255" or "12a" shows the error instead.
        If Integer.TryParse(txtNuovoIndirizzo.Text.Trim(), iIndirizzo) AndAlso iIndirizzo <= 254 AndAlso iIndirizzo >= 1 Then
            NuovoIndirizzo = CShort(iIndirizzo)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0100"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
            ' With None a ShowDialog form stays open for correction.
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If
    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        ' On Cancel, NuovoIndirizzo keeps its previous value.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class

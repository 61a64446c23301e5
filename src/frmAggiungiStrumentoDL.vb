''' <summary>
''' Aggiunta di un nuovo strumento di data logging da associare ad un RS232
''' </summary>
Public Class frmAggiungiStrumentoDL

    ''' <summary>
    ''' Enum values filled on Load in the same order as the combo items, so a combo index picks the
    ''' matching value.
    ''' </summary>
    Dim m_oEnumArray As System.Array

    Private _InstrumentCode As Short
    Public Property InstrumentCode As Short
        Get
            Return _InstrumentCode
        End Get
        Set(value As Short)
            _InstrumentCode = value
        End Set
    End Property


    Private Sub frmAggiungiStrumentoDL_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' GetValues returns the values sorted by their binary value. The loop below adds the names
        ' in that same order.
        m_oEnumArray = [Enum].GetValues(GetType(modGlobal.tagHWCODE_EpikInstrument))

        ' Each text is looked up by language prefix plus a code, and GetString gives Nothing when
        ' the key is missing.
        Me.Text = My.Resources.ResourceManager.GetString(modGlobal.g_sLanguage & "0217")
        lblTipo.Text = My.Resources.ResourceManager.GetString(modGlobal.g_sLanguage & "0218")
        cmdCrea.Text = My.Resources.ResourceManager.GetString(modGlobal.g_sLanguage & "0219")
        cmdAnnulla.Text = My.Resources.ResourceManager.GetString(modGlobal.g_sLanguage & "0185")

        For Each iTipo As Short In m_oEnumArray
            cmbTipoStrumento.Items.Add(modGlobal.HWCodeToString(CType(iTipo, modGlobal.tagHWCODE_EpikInstrument)))
        Next

        ' Pre-selecting the first item gives cmdCrea a valid index. An empty enum would make this
        ' setter throw.
        cmbTipoStrumento.SelectedIndex = 0

    End Sub

    Private Sub cmdCrea_Click(sender As Object, e As System.EventArgs) Handles cmdCrea.Click

        ' The selected index reads the matching enum value back from the array, and the value is
        ' stored as Short.
        InstrumentCode = m_oEnumArray(cmbTipoStrumento.SelectedIndex)
        ' Setting DialogResult closes the modal form. The caller reads InstrumentCode only after
        ' OK.
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub cmdAnnulla_Click(sender As Object, e As System.EventArgs) Handles cmdAnnulla.Click
        ' Cancel closes the form and leaves InstrumentCode unchanged.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class

''' <summary>
''' Sends, over Modbus TCP to the address in IndirizzoTCP on port 502, a single-register write and a
''' single-coil write to every unit ID from 0 to 255, advancing a progress bar after each ID. The
''' Stop button clears a flag that the loop checks after each ID, ending the sweep early. The
''' connection is then closed and the dialog returns OK, while the cmdOK button returns Cancel.
''' IndirizzoTCP must be set before the search button is clicked.
''' </summary>
Public Class frmFixModbusTCP_ID

    Private m_objModbusTCPMaster As ModbusTCPLib.Master
    ''' <summary>
    ''' Only cmdArresta_Click clears this flag, and the search loop reads it after each ID.
    ''' </summary>
    Private m_bKeepSearching As Boolean = True

    Private _IndirizzoTCP As String
    Public Property IndirizzoTCP() As String
        Get
            Return _IndirizzoTCP
        End Get
        Set(ByVal value As String)
            _IndirizzoTCP = value
        End Set
    End Property

    Private Sub frmFixModbusTCP_ID_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The dialog opens compact, and the search click enlarges it to 336 pixels high.
        Me.Size = New System.Drawing.Size(404, 251)

        ' Each resource key is the language prefix in g_sLanguage followed by a four-digit code,
        ' and the title also shows the executing assembly's version.
        Me.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0001") & " " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()

        Me.lblMessage1.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0200")
        Me.cmdRecuperaStrumento.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0201")
        Me.lblMessage2.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0202")
        Me.cmdArresta.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0203")

    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub cmdRecuperaStrumento_Click(sender As System.Object, e As System.EventArgs) Handles cmdRecuperaStrumento.Click
        Me.Size = New System.Drawing.Size(404, 336)

        ' Disabling both buttons stops a second search or a Cancel close from starting while the
        ' loop runs.
        cmdOK.Enabled = False
        cmdRecuperaStrumento.Enabled = False
        Me.Refresh()

        Dim aData As Byte() = {&H0, &H1}

        'PER OGNI ID TENTIAMO L'ASSOCIAZIONE
        m_objModbusTCPMaster = New ModbusTCPLib.Master(IndirizzoTCP, 502, True)

        For nID As Integer = 0 To 255
            m_objModbusTCPMaster.WriteSingleRegister(0, nID, &H2, aData, Nothing)     'NUOVO INSTRUMENTATION BUS IMPONGO 1/0 SE IN ERR
            m_objModbusTCPMaster.WriteSingleCoils(0, nID, &H1, True, Nothing)                    'AGGIORNO (vecchio INSTRUMENTATION BUS)

            barProgress.PerformStep()
            barProgress.Refresh()
            ' DoEvents lets a Stop click be handled during the loop. Without it, the flag could
            ' not change until all 256 IDs were done.
            Application.DoEvents()

            ' The flag is checked after both writes, so the current ID still receives both of
            ' them.
            If m_bKeepSearching = False Then Exit For
        Next

        'DISCONNETTO
        m_objModbusTCPMaster.Disconnect()
        m_objModbusTCPMaster.Dispose()

        ' OK is returned whether the sweep reached ID 255 or was stopped early.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub cmdArresta_Click(sender As System.Object, e As System.EventArgs) Handles cmdArresta.Click
        m_bKeepSearching = False
    End Sub
End Class

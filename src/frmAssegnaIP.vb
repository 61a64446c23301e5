' Asks the user for an IPv4 address typed as four separate parts and returns it as four numeric
' properties. On load the form attaches one shared key handler to the four text boxes and sets its
' captions from language-keyed resource strings. The assign button joins the parts, checks them
' with IPAddress.TryParse and, on success, fills the properties and closes with OK. Otherwise it
' shows an error and stays open. Callers should read the properties only after an OK result.
Imports System.Net
Public Class frmAssegnaIP

    ''' <summary>
    ''' Each field holds one address byte, 0 to 255, though typed as Short, and stays 0 until an
    ''' assign succeeds.
    ''' </summary>
    Private _IPCifra1 As Short
    Private _IPCifra2 As Short
    Private _IPCifra3 As Short
    Private _IPCifra4 As Short

    Public Property IPCifra1() As Short
        Get
            Return _IPCifra1
        End Get
        Set(ByVal value As Short)
            _IPCifra1 = value
        End Set
    End Property
    Public Property IPCifra2() As Short
        Get
            Return _IPCifra2
        End Get
        Set(ByVal value As Short)
            _IPCifra2 = value
        End Set
    End Property
    Public Property IPCifra3() As Short
        Get
            Return _IPCifra3
        End Get
        Set(ByVal value As Short)
            _IPCifra3 = value
        End Set
    End Property
    Public Property IPCifra4() As Short
        Get
            Return _IPCifra4
        End Get
        Set(ByVal value As Short)
            _IPCifra4 = value
        End Set
    End Property
    Private Sub frmAssegnaIP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Wiring here rather than with Handles lets one method serve all four boxes, which it
        ' tells apart by the sender's Name.
        AddHandler txtIP1.KeyPress, AddressOf HandleKeyPress
        AddHandler txtIP2.KeyPress, AddressOf HandleKeyPress
        AddHandler txtIP3.KeyPress, AddressOf HandleKeyPress
        AddHandler txtIP4.KeyPress, AddressOf HandleKeyPress

        'inizializzo varie traduzioni
        Me.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0191") & " " & My.Resources.ResourceManager.GetString(g_sLanguage & "0192") & " IP"
        lblNuovoIP.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0192") & " IP"
        cmdAssegnaIP.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0191") & " IP"
        cmdAnnulla.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0185")

    End Sub
    Private Sub cmdAssegnaIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAssegnaIP.Click
        Dim NewIP As System.Net.IPAddress = Nothing

        If IPAddress.TryParse(txtIP1.Text.Trim() & "." & txtIP2.Text.Trim() & "." & txtIP3.Text.Trim() & "." & txtIP4.Text.Trim(), NewIP) Then
            ' This runs only after TryParse accepted the four joined parts, and keeps the bytes it
            ' read, so a part such as "010" or "0x10" is stored as TryParse understood it. The
            ' caller reads these properties once the result is OK.
            Dim btParti() As Byte = NewIP.GetAddressBytes()
            IPCifra1 = btParti(0)
            IPCifra2 = btParti(1)
            IPCifra3 = btParti(2)
            IPCifra4 = btParti(3)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0101"), MsgBoxStyle.Critical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
            ' None keeps the dialog open so the user can correct the parts.
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If
    End Sub
    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        ' Cancel leaves the four properties at their earlier values.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub HandleKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' A typed dot is not inserted but moves focus to the next box, wrapping from the fourth to
        ' the first. Other keys pass through.
        If CStr(e.KeyChar) = "." Then
            e.Handled = True
            Select Case sender.Name
                Case "txtIP1"
                    txtIP2.Focus()
                Case "txtIP2"
                    txtIP3.Focus()
                Case "txtIP3"
                    txtIP4.Focus()
                Case "txtIP4"
                    txtIP1.Focus()
            End Select
        End If
    End Sub
End Class

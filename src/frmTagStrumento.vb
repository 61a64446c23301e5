''' <summary>
''' Edits an instrument tag as text and returns it either as 16 space-padded ASCII bytes or as eight
''' 16-bit registers built from those bytes. TagValue sets the text, and the two buttons close the
''' dialog with OK or Cancel. The assign button stays disabled while anything but spaces lies past
''' the 16th character.
''' </summary>
Public Class frmTagStrumento

    Public Sub TagValue(ByVal sValue As String)
        txtTag.Text = sValue
    End Sub

    Private Sub frmTagStrumento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Select Language ... 
        Me.Text = My.Resources.ResourceManager.GetString(modGlobal.g_sLanguage & "0012")
        lblTagDescr.Text = My.Resources.ResourceManager.GetString(modGlobal.g_sLanguage & "0186")
        cmdAssegnaTag.Text = My.Resources.ResourceManager.GetString(modGlobal.g_sLanguage & "0176")
        cmdAnnulla.Text = My.Resources.ResourceManager.GetString(modGlobal.g_sLanguage & "0185")

    End Sub

    Public Function ConvertTagTo16Bytes() As Byte()
        '
        ' Converte il Tag in un array di 16 bytes.
        '
        Dim arrNewTag As Byte()

        arrNewTag = System.Text.Encoding.ASCII.GetBytes(txtTag.Text)
        Dim iLen As Byte = arrNewTag.Length

        ' Longer text is cut to its first 16 bytes. Shorter text is padded with spaces by the
        ' loop, so "AB" gives 41 42 and then fourteen 20 bytes.
        ReDim Preserve arrNewTag(15)

        For i As Byte = iLen To 15
            arrNewTag(i) = Asc(" ")
        Next

        Return arrNewTag

    End Function

    Public Function ConvertTagToRegisters() As UInt16()
        Dim arrTag As Byte() = ConvertTagTo16Bytes()
        Dim arrReg As UInt16() = New UInt16(7) {}
        For i As Byte = 0 To 7
            ' Each register takes its two bytes high byte first, so "AB" gives 0x41*256+0x42 =
            ' 0x4142.
            arrReg(i) = arrTag(i * 2) * 256 + arrTag((i * 2) + 1)
        Next
        Return arrReg
    End Function

    Private Sub cmdAssegnaTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAssegnaTag.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub txtTag_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTag.TextChanged
        Dim bSoloSpazi As Boolean = True

        If txtTag.TextLength > 16 Then
            ' Index 16 onward is dropped by ConvertTagTo16Bytes, so only spaces may sit there.
            For i As Integer = 17 To txtTag.TextLength
                If txtTag.Text(i - 1) <> " " Then bSoloSpazi = False
            Next
            cmdAssegnaTag.Enabled = bSoloSpazi
        Else
            cmdAssegnaTag.Enabled = True
        End If

    End Sub
End Class

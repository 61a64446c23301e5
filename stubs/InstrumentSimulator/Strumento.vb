' Stand-in for the instruments: one simulated instrument, its register tables and its Modbus answers.
Imports System.Globalization
Imports System.Text.RegularExpressions

''' <summary>
''' Read lengths are not checked here; a Modbus device answers a read of more than 125 registers (or
''' 2000 bits) with exception 3, while this stub answers any count.
''' </summary>
Public Class Strumento
    Public iIndirizzo As Integer = 1
    Public iMsByte As Integer = 0
    Public btSN() As Byte = New Byte(2) {}
    Public bCoil(65535) As Boolean
    Public bDiscreti(65535) As Boolean
    Public iInput(65535) As Integer
    Public iHolding(65535) As Integer

    ' sSpec: "addr=1;hw=0x94;fw=120;sn=10 20 30;tag=ANALOG;ir3=5;hr9=100;co5=1;di1=1;irf7=12.5;hrf20=-3"
    Sub New(ByVal sSpec As String)
        Dim iHw As Integer = 0, iFw As Integer = 0
        For Each sCoppia As String In sSpec.Split(";"c)
            Dim iUguale As Integer = sCoppia.IndexOf("="c)
            If iUguale < 0 Then Continue For
            Dim sChiave As String = sCoppia.Substring(0, iUguale).Trim().ToLowerInvariant()
            Dim sValore As String = sCoppia.Substring(iUguale + 1).Trim()
            Dim m As Match = Regex.Match(sChiave, "^(irf|hrf|ir|hr|co|di)(\d+)$")
            If sChiave = "addr" Then
                iIndirizzo = Numero(sValore)
            ElseIf sChiave = "hw" Then
                iHw = Numero(sValore)
            ElseIf sChiave = "fw" Then
                iFw = Numero(sValore)
            ElseIf sChiave = "ms" Then
                iMsByte = Numero(sValore)
            ElseIf sChiave = "sn" Then
                Dim sToken() As String = sValore.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                For i As Integer = 0 To 2
                    Dim iTmp As Integer
                    If Not Integer.TryParse(sToken(i), iTmp) Then iTmp = Convert.ToInt32(sToken(i), 16)
                    btSN(i) = iTmp
                Next
            ElseIf sChiave = "tag" Then
                Dim sTag As String = sCoppia.Substring(iUguale + 1).PadRight(16).Substring(0, 16)
                For i As Integer = 0 To 7
                    iHolding(121 + i) = Asc(sTag(2 * i)) * 256 + Asc(sTag(2 * i + 1))
                Next
            ElseIf m.Success Then
                Dim iReg As Integer = CInt(m.Groups(2).Value)
                Select Case m.Groups(1).Value
                    Case "ir" : iInput(iReg) = Numero(sValore) And &HFFFF
                    Case "hr" : iHolding(iReg) = Numero(sValore) And &HFFFF
                    Case "co" : bCoil(iReg) = Numero(sValore) <> 0
                    Case "di" : bDiscreti(iReg) = Numero(sValore) <> 0
                    Case "irf" : ImpostaFloat(iInput, iReg, sValore)
                    Case "hrf" : ImpostaFloat(iHolding, iReg, sValore)
                End Select
            Else
                Throw New ArgumentException("unknown key: " & sChiave)
            End If
        Next
        iInput(1) = iFw * 256 + iHw
    End Sub

    Shared Function Numero(ByVal s As String) As Integer
        If s.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then Return Convert.ToInt32(s.Substring(2), 16)
        Return Integer.Parse(s, CultureInfo.InvariantCulture)
    End Function

    ' The program reads a float at register N as a single whose low word is N and high word N+1.
    Private Shared Sub ImpostaFloat(ByVal iTabella() As Integer, ByVal iReg As Integer, ByVal sValore As String)
        Dim lBits As Long = BitConverter.ToUInt32(BitConverter.GetBytes(Single.Parse(sValore, CultureInfo.InvariantCulture)), 0)
        iTabella(iReg) = lBits And &HFFFF
        iTabella(iReg + 1) = lBits >> 16
    End Sub

    ' Answers one request PDU (function code first) with the reply PDU.
    Function Rispondi(ByVal btPdu() As Byte) As Byte()
        Dim btFunz As Byte = btPdu(0)
        Dim iInizio As Integer = btPdu(1) * 256 + btPdu(2)
        Dim iValore As Integer = btPdu(3) * 256 + btPdu(4)
        Dim lstRisposta As New List(Of Byte) From {btFunz}
        Select Case btFunz
            Case 1, 2
                Dim bBit() As Boolean = If(btFunz = 1, bCoil, bDiscreti)
                Dim iByte As Integer = (iValore + 7) \ 8
                Dim btDati(iByte - 1) As Byte
                For i As Integer = 0 To iValore - 1
                    If bBit((iInizio + i) And &HFFFF) Then btDati(i \ 8) = btDati(i \ 8) Or CByte(1 << (i Mod 8))
                Next
                lstRisposta.Add(iByte)
                lstRisposta.AddRange(btDati)
            Case 3, 4
                Dim iTabella() As Integer = If(btFunz = 3, iHolding, iInput)
                lstRisposta.Add(2 * iValore)
                For i As Integer = 0 To iValore - 1
                    Dim iReg As Integer = iTabella((iInizio + i) And &HFFFF)
                    lstRisposta.Add(iReg >> 8)
                    lstRisposta.Add(iReg And &HFF)
                Next
            Case 5
                ' Every value other than FF00 clears the coil in this stub; the Modbus standard
                ' accepts only FF00 and 0000 for function 5 and answers any other value with
                ' exception 3.
                bCoil(iInizio) = (iValore = &HFF00)
                lstRisposta.AddRange(btPdu.Skip(1).Take(4))
            Case 6
                iHolding(iInizio) = iValore
                lstRisposta.AddRange(btPdu.Skip(1).Take(4))
            Case 16
                For i As Integer = 0 To iValore - 1
                    iHolding((iInizio + i) And &HFFFF) = btPdu(6 + 2 * i) * 256 + btPdu(7 + 2 * i)
                Next
                lstRisposta.AddRange(btPdu.Skip(1).Take(4))
            Case Else
                Return New Byte() {btFunz Or &H80, 1}
        End Select
        Return lstRisposta.ToArray()
    End Function

End Class

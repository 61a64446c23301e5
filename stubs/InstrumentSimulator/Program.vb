' Stand-in for the instruments: a Modbus slave simulator for QUAVOLIO, not the instruments' firmware.
' mono InstrumentSimulator.exe [--serial PATH] [--rtu SPEC]... [--tcp ADDR:PORT] [--eth SPEC]
'   --serial PATH  pty to answer Modbus RTU and the FF-frames (discovery 43, set address 42, get address 44)
'                  on, at any baud and parity, for every --rtu instrument
'   --eth SPEC     the one Modbus TCP instrument, any unit ID, on --tcp (default 127.0.0.1:502)
'   SPEC: "key=value;..." with addr=N (RTU address), hw=N, fw=N (input register 1 = fw*256+hw),
'   sn=B B B (serial number bytes: decimal, else hex), tag=TEXT (holding 121..128, space-padded),
'   irN=V, hrN=V (input/holding register N), coN=0|1, diN=0|1 (coil/discrete input N),
'   irfN=F, hrfN=F (a float: low word in register N, high word in N+1), ms=N (its RTU replies go out
'   one byte every N ms, as on a slow line). Numbers decimal or 0x hex.
' Each request and reply is logged, in hex, to stdout.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Private m_oLock As New Object
    Private m_lstRtu As New List(Of Strumento)
    Private m_objEth As Strumento

    Sub Main(ByVal sArgs() As String)
        Dim sSerial As String = Nothing, sTcp As String = "127.0.0.1:502"
        For i As Integer = 0 To sArgs.Length - 2 Step 2
            Select Case sArgs(i)
                Case "--serial" : sSerial = sArgs(i + 1)
                Case "--tcp" : sTcp = sArgs(i + 1)
                Case "--rtu" : m_lstRtu.Add(New Strumento(sArgs(i + 1)))
                Case "--eth" : m_objEth = New Strumento(sArgs(i + 1))
                Case Else : Throw New ArgumentException("unknown option: " & sArgs(i))
            End Select
        Next
        Dim lstThread As New List(Of Thread)
        If sSerial IsNot Nothing Then
            Dim fsPty As New FileStream(sSerial, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            lstThread.Add(New Thread(Sub() ServiSeriale(fsPty)))
            Log("RTU on " & sSerial & ", addresses " & String.Join(" ", m_lstRtu.Select(Function(s) s.iIndirizzo)))
        End If
        If m_objEth IsNot Nothing Then
            Dim iDuePunti As Integer = sTcp.LastIndexOf(":"c)
            Dim objListener As New TcpListener(IPAddress.Parse(sTcp.Substring(0, iDuePunti)), CInt(sTcp.Substring(iDuePunti + 1)))
            objListener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
            objListener.Start()
            lstThread.Add(New Thread(Sub() ServiTcp(objListener)))
            Log("TCP on " & sTcp)
        End If
        For Each objThread As Thread In lstThread
            objThread.Start()
        Next
        Log("READY")
        For Each objThread As Thread In lstThread
            objThread.Join()
        Next
    End Sub

    Sub Log(ByVal sRiga As String)
        SyncLock Console.Out
            Console.WriteLine(Now.ToString("HH:mm:ss.fff") & " " & sRiga)
            Console.Out.Flush()
        End SyncLock
    End Sub

    Function EsaHex(ByVal btDati As IEnumerable(Of Byte)) As String
        Return String.Join(" ", btDati.Select(Function(b) b.ToString("X2")))
    End Function

    Function CRC16(ByVal btDati() As Byte, ByVal iLen As Integer) As Integer
        Dim iCrc As Integer = &HFFFF
        For i As Integer = 0 To iLen - 1
            iCrc = iCrc Xor btDati(i)
            For b As Integer = 1 To 8
                iCrc = If((iCrc And 1) <> 0, (iCrc >> 1) Xor &HA001, iCrc >> 1)
            Next
        Next
        Return iCrc
    End Function

    Function ConCRC(ByVal btDati() As Byte) As Byte()
        Dim iCrc As Integer = CRC16(btDati, btDati.Length)
        Return btDati.Concat(New Byte() {iCrc And &HFF, iCrc >> 8}).ToArray()
    End Function

    ' Frames are split by length (8 bytes, or 9 + byte count for function 16) and CRC; a pause of
    ' more than 50 ms drops a partial frame.
    Sub ServiSeriale(ByVal fsPty As FileStream)
        Dim lstBuffer As New List(Of Byte)
        Dim btLetti(511) As Byte
        Dim dtUltimo As DateTime = Now
        Do
            Dim iLetti As Integer = fsPty.Read(btLetti, 0, btLetti.Length)
            If iLetti <= 0 Then Thread.Sleep(10) : Continue Do
            If (Now - dtUltimo).TotalMilliseconds > 50 Then lstBuffer.Clear()
            dtUltimo = Now
            lstBuffer.AddRange(btLetti.Take(iLetti))
            Do While lstBuffer.Count >= 8
                Dim iLen As Integer = If(lstBuffer(0) <> &HFF AndAlso lstBuffer(1) = 16, 9 + lstBuffer(6), 8)
                If lstBuffer.Count < iLen Then Exit Do
                Dim btFrame() As Byte = lstBuffer.Take(iLen).ToArray()
                If CRC16(btFrame, iLen - 2) <> btFrame(iLen - 2) + btFrame(iLen - 1) * 256 Then
                    lstBuffer.RemoveAt(0)
                    Continue Do
                End If
                lstBuffer.RemoveRange(0, iLen)
                Dim btRisposta() As Byte
                SyncLock m_oLock
                    btRisposta = RispostaRtu(btFrame)
                End SyncLock
                If btRisposta IsNot Nothing Then
                    Dim iMs As Integer = m_lstRtu.Where(Function(s) s.iIndirizzo = btFrame(0)).Select(Function(s) s.iMsByte).FirstOrDefault()
                    For Each btByte As Byte In btRisposta
                        If iMs > 0 Then Thread.Sleep(iMs)
                        fsPty.WriteByte(btByte)
                        fsPty.Flush()
                    Next
                End If
                Log("RTU " & If(btFrame(0) = &HFF, "FF", btFrame(0).ToString()) & " <- " & EsaHex(btFrame) & " | -> " & If(btRisposta Is Nothing, "(no reply)", EsaHex(btRisposta)))
            Loop
        Loop
    End Sub

    Function RispostaRtu(ByVal btFrame() As Byte) As Byte()
        If btFrame(0) = &HFF Then
            Dim objBM As Strumento = m_lstRtu.FirstOrDefault(Function(s) s.btSN.SequenceEqual(btFrame.Skip(2).Take(3)))
            If objBM Is Nothing OrElse btFrame(1) < &H42 OrElse btFrame(1) > &H44 Then Return Nothing
            If btFrame(1) = &H42 Then objBM.iIndirizzo = btFrame(5)
            Return ConCRC(New Byte() {&HFF, btFrame(1), btFrame(2), btFrame(3), btFrame(4), objBM.iIndirizzo})
        End If
        Dim objStrumento As Strumento = m_lstRtu.FirstOrDefault(Function(s) s.iIndirizzo = btFrame(0))
        If objStrumento Is Nothing Then Return Nothing
        Dim btPdu() As Byte = objStrumento.Rispondi(btFrame.Skip(1).Take(btFrame.Length - 3).ToArray())
        ' The reset (coil 1 set) moves the I/O modules (hardware code 128 and up) and the EK_FREQ (18),
        ' which keep their address in holding register 2, to that address once they have answered.
        Dim iHw As Integer = objStrumento.iInput(1) And &HFF, iNuovo As Integer = objStrumento.iHolding(2)
        If btFrame(1) = 5 AndAlso btFrame(2) = 0 AndAlso btFrame(3) = 1 AndAlso btFrame(4) = &HFF AndAlso (iHw >= 128 OrElse iHw = 18) AndAlso iNuovo >= 1 AndAlso iNuovo <= 247 Then objStrumento.iIndirizzo = iNuovo
        Return ConCRC(New Byte() {btFrame(0)}.Concat(btPdu).ToArray())
    End Function

    Sub ServiTcp(ByVal objListener As TcpListener)
        Do
            Dim objClient As TcpClient = objListener.AcceptTcpClient()
            Dim objThread As New Thread(Sub() ServiClient(objClient))
            objThread.IsBackground = True
            objThread.Start()
        Loop
    End Sub

    Function LeggiTutto(ByVal objStream As NetworkStream, ByVal iLen As Integer) As Byte()
        Dim btDati(iLen - 1) As Byte
        Dim iLetti As Integer = 0
        Do While iLetti < iLen
            Dim n As Integer = objStream.Read(btDati, iLetti, iLen - iLetti)
            If n <= 0 Then Return Nothing
            iLetti += n
        Loop
        Return btDati
    End Function

    ' MBAP: transaction id (2), protocol 0 (2), length of unit + PDU (2), unit (1), then the PDU.
    Sub ServiClient(ByVal objClient As TcpClient)
        Try
            Using objClient
                Dim objStream As NetworkStream = objClient.GetStream()
                Do
                    Dim btTesta() As Byte = LeggiTutto(objStream, 7)
                    If btTesta Is Nothing Then Exit Do
                    Dim btPdu() As Byte = LeggiTutto(objStream, btTesta(4) * 256 + btTesta(5) - 1)
                    If btPdu Is Nothing Then Exit Do
                    Dim btRisposta() As Byte
                    SyncLock m_oLock
                        btRisposta = m_objEth.Rispondi(btPdu)
                    End SyncLock
                    Dim iLen As Integer = btRisposta.Length + 1
                    Dim btTutto() As Byte = btTesta.Take(4).Concat(New Byte() {iLen >> 8, iLen And &HFF, btTesta(6)}).Concat(btRisposta).ToArray()
                    objStream.Write(btTutto, 0, btTutto.Length)
                    Log("TCP unit " & btTesta(6) & " <- " & EsaHex(btTesta.Concat(btPdu)) & " | -> " & EsaHex(btTutto))
                Loop
            End Using
        Catch ex As Exception
            Log("TCP connection closed: " & ex.Message)
        End Try
    End Sub

End Module

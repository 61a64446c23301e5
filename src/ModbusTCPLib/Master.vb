Imports System.Net.Sockets

Namespace ModbusTCPLib

    ''' <summary>
    ''' Modbus TCP client: one request at a time, each answered before the next is sent. It never
    ''' throws to its callers; a failure leaves the result Nothing and raises OnException with the
    ''' Modbus exception code, or &amp;HFF timeout, &amp;HFE connection lost, &amp;HFD not connected.
    ''' </summary>
    Public Class Master

        ''' <summary>
        ''' Sends Modbus TCP requests one at a time over a socket that Connect opens, and reports
        ''' failures through OnException instead of throwing. Each public read or write passes its
        ''' function code to Request, which sends a 12-byte frame, then reads the 7-byte header and
        ''' the rest of the reply through ReceiveAll. Connect must succeed first; otherwise
        ''' m_objSocket stays Nothing and every request raises &amp;HFD. The same 500 ms limit
        ''' applies to the connect, each send and each receive.
        ''' </summary>
        Private Const c_TIMEOUT_MSEC As Integer = 500

        Private m_objSocket As Socket
        Private m_objClientSocket As TimeOutSocket.ClientSocket

        Public Event OnException(ByVal id As UShort, ByVal unit As Byte, ByVal [function] As Byte, ByVal exception As Byte)

        Public Sub New()
        End Sub

        Public Sub New(ByVal sIP As String, ByVal iPort As UShort, ByVal bNoSyncConnection As Boolean)
            Connect(sIP, iPort, bNoSyncConnection)
        End Sub

        Public Sub Connect(ByVal sIP As String, ByVal iPort As UShort, ByVal bNoSyncConnection As Boolean)
            ' Any earlier connection is closed first, so calling Connect again replaces the old
            ' socket instead of leaking it.
            Disconnect()
            Try
                m_objClientSocket = New TimeOutSocket.ClientSocket()
                m_objSocket = m_objClientSocket.Connect(sIP, iPort, c_TIMEOUT_MSEC)
                If m_objSocket IsNot Nothing Then
                    m_objSocket.ReceiveTimeout = c_TIMEOUT_MSEC
                    m_objSocket.SendTimeout = c_TIMEOUT_MSEC
                End If
            Catch ex As Exception
                ' If the connect throws or returns Nothing, the socket stays Nothing, and later
                ' requests report &HFD instead of trying to send.
                m_objSocket = Nothing
            End Try
        End Sub

        Public Sub Disconnect()
            Try
                If m_objSocket IsNot Nothing Then m_objSocket.Close()
                If m_objClientSocket IsNot Nothing Then m_objClientSocket.Dispose()
            Catch ex As Exception
            End Try
            m_objSocket = Nothing
            m_objClientSocket = Nothing
        End Sub

        Public Sub Dispose()
            Disconnect()
        End Sub

        Public Sub ReadCoils(ByVal id As UShort, ByVal unit As Byte, ByVal startAddress As UShort, ByVal numInputs As UShort, ByRef values As Byte())
            values = Request(id, unit, 1, startAddress, numInputs)
        End Sub

        Public Sub ReadDiscreteInputs(ByVal id As UShort, ByVal unit As Byte, ByVal startAddress As UShort, ByVal numInputs As UShort, ByRef values As Byte())
            values = Request(id, unit, 2, startAddress, numInputs)
        End Sub

        Public Sub ReadHoldingRegister(ByVal id As UShort, ByVal unit As Byte, ByVal startAddress As UShort, ByVal numInputs As UShort, ByRef values As Byte())
            values = Request(id, unit, 3, startAddress, numInputs)
        End Sub

        Public Sub ReadInputRegister(ByVal id As UShort, ByVal unit As Byte, ByVal startAddress As UShort, ByVal numInputs As UShort, ByRef values As Byte())
            values = Request(id, unit, 4, startAddress, numInputs)
        End Sub

        ''' <summary>
        ''' Function 5: True is sent as FF00, False as 0000. The result is the echoed value.
        ''' </summary>
        Public Sub WriteSingleCoils(ByVal id As UShort, ByVal unit As Byte, ByVal startAddress As UShort, ByVal OnOff As Boolean, ByRef result As Byte())
            result = Request(id, unit, 5, startAddress, If(OnOff, &HFF00US, 0US))
        End Sub

        ''' <summary>
        ''' Function 6: values holds the register's two bytes, high byte first.
        ''' </summary>
        Public Sub WriteSingleRegister(ByVal id As UShort, ByVal unit As Byte, ByVal startAddress As UShort, ByVal values As Byte(), ByRef result As Byte())
            ' The two bytes are joined high byte first, so {&H12, &H34} gives 4660 (&H1234).
            result = Request(id, unit, 6, startAddress, CUShort(values(0) * 256 + values(1)))
        End Sub

        ''' <summary>
        ''' Sends one request whose data is a start address and a 16-bit word, and returns the reply's
        ''' data bytes (after the byte count for reads), or Nothing on any failure.
        ''' </summary>
        Private Function Request(ByVal id As UShort, ByVal unit As Byte, ByVal btFunction As Byte, ByVal iStart As UShort, ByVal iWord As UShort) As Byte()
            If m_objSocket Is Nothing OrElse Not m_objSocket.Connected Then
                RaiseEvent OnException(id, unit, btFunction, &HFD)
                Return Nothing
            End If

            ' The header holds the transaction id split high byte first (id 258 gives 1, 2),
            ' protocol id 0, and a length of 6 that counts the unit, function and four data bytes.
            Dim btFrame As Byte() = {CByte(id \ 256), CByte(id Mod 256), 0, 0, 0, 6, unit, btFunction,
                                     CByte(iStart \ 256), CByte(iStart Mod 256), CByte(iWord \ 256), CByte(iWord Mod 256)}
            ' This 7-byte buffer holds the reply header: transaction id, protocol id, length, and
            ' unit.
            Dim btHeader(6) As Byte
            Try
                m_objSocket.Send(btFrame)
                If ReceiveAll(btHeader) = False Then Throw New SocketException(SocketError.ConnectionReset)
                ' The length field counts the unit byte, which has already been read, so the body
                ' gets length minus 1 bytes. For example, a reply of two registers has length 7,
                ' giving a 6-byte body: the function, the byte count 4, and four data bytes.
                Dim btBody(btHeader(4) * 256 + btHeader(5) - 2) As Byte
                If ReceiveAll(btBody) = False Then Throw New SocketException(SocketError.ConnectionReset)

                ' A reply whose function code has the high bit set is an exception reply, and its
                ' second byte is the exception code.
                If (btBody(0) And &H80) <> 0 Then
                    RaiseEvent OnException(id, unit, btFunction, btBody(1))
                    Return Nothing
                End If

                ' Functions 1 to 4 return a byte count at body index 1 followed by the data.
                ' Functions 5 and 6 echo the address and value, so the value is at body indexes 3
                ' and 4.
                If btFunction <= 4 Then
                    Dim btData(btBody(1) - 1) As Byte
                    Array.Copy(btBody, 2, btData, 0, btData.Length)
                    Return btData
                End If
                Return New Byte() {btBody(3), btBody(4)}

            Catch ex As SocketException When ex.SocketErrorCode = SocketError.TimedOut OrElse ex.SocketErrorCode = SocketError.WouldBlock
                RaiseEvent OnException(id, unit, btFunction, &HFF)
            Catch ex As Exception
                RaiseEvent OnException(id, unit, btFunction, &HFE)
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' Receive may return fewer bytes than requested, so this loops until the buffer is full. A
        ''' count of 0 means the peer closed the connection, and the function returns False.
        ''' </summary>
        Private Function ReceiveAll(ByVal btBuffer As Byte()) As Boolean
            Dim iRead As Integer = 0
            Do While iRead < btBuffer.Length
                Dim iCount As Integer = m_objSocket.Receive(btBuffer, iRead, btBuffer.Length - iRead, SocketFlags.None)
                If iCount = 0 Then Return False
                iRead += iCount
            Loop
            Return True
        End Function

    End Class

End Namespace

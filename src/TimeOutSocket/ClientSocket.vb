Imports System.Threading

Namespace TimeOutSocket
Class ClientSocket

    Private m_bConnectionSuccessful As Boolean = False
    Private m_objConnectException As Exception
    Private m_objTimeoutEvent As New ManualResetEvent(False)
    Private m_objTCPClient As New System.Net.Sockets.TcpClient

    Public Function Connect(ByVal sIP As String, ByVal iPort As UInt16, ByVal timeoutMSec As Integer) As System.Net.Sockets.Socket
        ' The earlier client is closed and replaced before the event is reset, so a late callback
        ' of its attempt can no longer touch this one.
        SyncLock m_objTimeoutEvent
            m_objTCPClient.Close()
            m_objTCPClient = New System.Net.Sockets.TcpClient()
            m_objTimeoutEvent.Reset()
            m_objConnectException = Nothing
        End SyncLock

        m_objTCPClient.BeginConnect(sIP, iPort, New AsyncCallback(AddressOf CallBackMethod), m_objTCPClient)
        ' WaitOne returns False only if the callback has not signalled within timeoutMSec. The
        ' callback signals on failure as well as success, so True does not mean connected.
        If m_objTimeoutEvent.WaitOne(timeoutMSec, True) Then
            If m_bConnectionSuccessful Then
                Return m_objTCPClient.Client
            Else
                ' A refused or failed connect returns Nothing instead of throwing. The cause is
                ' kept in m_objConnectException.
                Return Nothing
            End If
        Else
            ' Closing ends the pending attempt. Its callback can still run later and will land in
            ' the Catch, or be ignored once a new attempt has started.
            m_objTCPClient.Close()
            Throw New TimeoutException("TimeOut Exception")
        End If
    End Function

    Private Sub CallBackMethod(ByVal asyncresult As IAsyncResult)
        ' Only the callback of the current attempt sets the flag and the event.
        SyncLock m_objTimeoutEvent
            If asyncresult.AsyncState IsNot m_objTCPClient Then Return
            Try
                m_bConnectionSuccessful = False
                Dim objTCPClient As System.Net.Sockets.TcpClient = asyncresult.AsyncState
                If objTCPClient.Client IsNot Nothing Then
                    objTCPClient.EndConnect(asyncresult)
                    m_bConnectionSuccessful = True
                End If

            Catch ex As Exception
                m_bConnectionSuccessful = False
                m_objConnectException = ex
            Finally
                ' Signalled in Finally so Connect is released whatever EndConnect does.
                m_objTimeoutEvent.Set()
            End Try
        End SyncLock
    End Sub

    Public Sub Dispose()

        m_objTCPClient.Close()
    End Sub

End Class
End Namespace

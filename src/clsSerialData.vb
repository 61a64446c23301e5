' Wraps a serial port handled by clsCOMHandler, exposes its name, baud rate and parity, and keeps
' the data-log elements that are read through that port. The port starts at 9600 baud with no
' parity. SetSerialReady applies the settings an element needs and opens the port, and CloseComm
' closes it.
Option Explicit On

Imports System.IO.Ports

Public Class clsSerialData
    Inherits clsCOMHandler

    Private m_lstAssociatedElements As New List(Of clsDataLogElement)

    Public ReadOnly Property PortName As String
        Get
            Return m_objCOMPort.PortName
        End Get
    End Property

    Public Property BaudRate As Integer
        Get
            Return m_objCOMPort.BaudRate
        End Get
        Set(value As Integer)
            m_objCOMPort.BaudRate = value
        End Set
    End Property

    Public Property Parity As System.IO.Ports.Parity
        Get
            Return m_objCOMPort.Parity
        End Get
        Set(value As System.IO.Ports.Parity)
            m_objCOMPort.Parity = value
        End Set
    End Property

    Public Sub New(ByVal sPortName As String)

        MyBase.New(sPortName, 9600, IO.Ports.Parity.None, False, 300)

    End Sub

    Public Function GetAssociatedElements() As List(Of clsDataLogElement)
        ' Returns the live list, so callers can add to or remove from it directly.
        Return m_lstAssociatedElements
    End Function

    ''' <summary>
    ''' Duplicates are not checked, so the same instrument can be watched twice.
    ''' </summary>
    Public Sub AddToMonitor(ByVal objElement As clsDataLogElement)
        m_lstAssociatedElements.Add(objElement)
    End Sub


    Public Sub CloseComm()
        ' ClosePort is called only when the port is open, so calling this twice is harmless.
        If m_objCOMPort.IsOpen = True Then ClosePort()
    End Sub

    Public Sub SetSerialReady(ByVal uiBaud As UInt32, oParity As Parity)
        ' Reconfigures only on a real change. For example, a port at 9600/None asked for
        ' 19200/None is closed, set and reopened, but the same call repeated only opens it if it
        ' is closed.
        If m_objCOMPort.BaudRate <> uiBaud OrElse m_objCOMPort.Parity <> oParity Then
            ClosePort()
            ' CInt throws an OverflowException for values above Integer.MaxValue.
            m_objCOMPort.BaudRate = CInt(uiBaud)
            m_objCOMPort.Parity = oParity
        End If

        ' Runs whether or not the settings changed, so the port is open on return.
        If Not m_objCOMPort.IsOpen Then OpenPort()
    End Sub
End Class

' Describes one supervised instrument: how it is reached (IP address, or serial port with RTU
' address, baud rate and parity) and a clsModbusInstrument that holds its channels. The
' constructor builds the instrument from a hardware code, then copies the type, register number
' and value name of each channel from the matching entry in g_lstInstrumentModbus.
Imports System.IO.Ports
<Serializable()> Public Class clsDataLogElement

    Public Property isEthernetInstrument As Boolean
    ''' <summary>
    ''' Used only when isEthernetInstrument is True; COMPort, BaudRate and Parity are used only when
    ''' it is False.
    ''' </summary>
    Public Property IPAddress As String
    Public Property RTUAddr As Byte
    Public Property COMPort As String
    Public Property BaudRate As Integer
    Public Property Parity As Parity

    ''' <summary>
    ''' Tipo di strumento in formato stringa
    ''' </summary>
    Public ReadOnly Property TipoStrumento As String
        Get
            Return m_objInstrument.TipoStrumento
        End Get

    End Property
    ''' <summary>
    ''' L'oggetto misurazioni dello strumento
    ''' </summary>
    Private m_objInstrument As clsModbusInstrument
    Public ReadOnly Property Strumento() As clsModbusInstrument
        Get
            Return m_objInstrument
        End Get
    End Property
    ''' <summary>
    ''' Carica sullo strumento attuale tutti i canali predefiniti dello strumento
    ''' corrispondente alla versione del software
    ''' </summary>
    Private Sub CloneChannels()
        ' Takes the first entry whose HWCode matches. Exit For keeps a duplicate entry from adding
        ' the channels twice. If nothing matches, the instrument is left with no channels.
        For Each objInstrument As clsModbusInstrument In g_lstInstrumentModbus
            If objInstrument.HWCode = m_objInstrument.HWCode Then
                For Each objChannel As clsModbusChannel In objInstrument.ChannelsList
                    ' CByte throws OverflowException if a type or register number is above 255.
                    m_objInstrument.AddChannel(CByte(objChannel.Tipo), CByte(objChannel.NumRegistro), objChannel.NomeValore)
                Next
                Exit For
            End If
        Next

    End Sub


    Public Sub New(ByVal oHWCode As tagHWCODE_EpikInstrument, ByVal bIsEthernetInstrument As Boolean, ByVal sIPAddress As String, ByVal iRTUAddr As Byte, ByVal sCOMPort As String, ByVal iBaud As Integer, ByVal oParity As Parity)
        m_objInstrument = New clsModbusInstrument(oHWCode)
        ' Must follow the line above, because CloneChannels reads m_objInstrument.HWCode.
        CloneChannels()

        isEthernetInstrument = bIsEthernetInstrument
        IPAddress = sIPAddress
        RTUAddr = iRTUAddr
        COMPort = sCOMPort
        BaudRate = iBaud
        Parity = oParity
    End Sub

 
End Class

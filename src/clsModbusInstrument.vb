' Keeps the ordered list of channels to display for one MODBUS instrument, together with its
' hardware code and the readable name derived from that code when the instance is built. Channels
' enter through AddChannel, are flagged and coloured by name through MarkChannel, and
' CloneChannels can make two instruments share one list.
Option Explicit On

''' <summary>
''' Classe per la gestione dello strumento che comunica via MODBUS
''' </summary>
<Serializable()> _
Public Class clsModbusInstrument

    Dim m_lstChannelsToDisplay As New List(Of clsModbusChannel)

    Public Property HWCode As modGlobal.tagHWCODE_EpikInstrument
    Public Property TipoStrumento As String

    ''' <summary>
    ''' The list Count is narrowed to Int16, so more than 32767 channels would make the conversion
    ''' throw an OverflowException.
    ''' </summary>
    Public ReadOnly Property ChannelCount As Int16 'números de canais
        Get
            Return m_lstChannelsToDisplay.Count
        End Get
    End Property

    ''' <summary>
    ''' Returns the live list, so changes made by callers act directly on this instrument's
    ''' channels.
    ''' </summary>
    Public ReadOnly Property ChannelsList As List(Of clsModbusChannel)
        Get
            Return m_lstChannelsToDisplay
        End Get
    End Property


    Public Sub AddChannel(ByVal btTipoRegistro As Byte, ByVal btNumRegistro As Byte, ByVal sDescr As String)
        ' The Byte register number widens to UInt32, and the type byte is cast to the enum with no
        ' range check.
        m_lstChannelsToDisplay.Add(New clsModbusChannel(CType(btTipoRegistro, modGlobal.tagTipoRegistroModbus), btNumRegistro, sDescr))
    End Sub

    Public Sub CloneChannels(ByRef oSourceInstrument As clsModbusInstrument)
        ' Copies the list reference rather than its items, so both instruments afterwards share
        ' the same list and channel objects, and AddChannel or MarkChannel on either shows in the
        ' other.
        m_lstChannelsToDisplay = oSourceInstrument.m_lstChannelsToDisplay
    End Sub

    Public Sub MarkChannel(ByVal sNomeCanale As String, ByVal oColoreCanale As Color, ByVal bVal As Boolean)
        For Each oChan As clsModbusChannel In m_lstChannelsToDisplay
            ' Only the first channel whose name matches is updated; with no match nothing changes.
            If oChan.NomeValore = sNomeCanale Then
                oChan.Colore = oColoreCanale
                oChan.Aggiunto = bVal
                Exit For
            End If
        Next
    End Sub


    Public Sub New(ByVal oHWCode As modGlobal.tagHWCODE_EpikInstrument)

        HWCode = oHWCode
        ' Computed once here, so a later change to HWCode does not refresh TipoStrumento.
        TipoStrumento = modGlobal.HWCodeToString(oHWCode)

    End Sub

End Class

Option Explicit On

    ''' <summary>
    ''' Classe per la gestione dei canali specifici dello strumento che comunica via MODBUS
    ''' </summary>
<Serializable()> _
Public Class clsModbusChannel

    Public Property Tipo As modGlobal.tagTipoRegistroModbus
    Public Property NumRegistro As UInt32
    Public Property NomeValore As String
    Public Property Aggiunto As Boolean
    Public Property Colore As Color

    ''' <summary>
    ''' Before any reading, a channel holds 0.0 with status "OK", so these defaults cannot tell a
    ''' real zero from no reading yet.
    ''' </summary>
    Public Property Valore As Double = 0.0
    Public Property Status As String = "OK"


    Public Sub New(ByVal oTipo As modGlobal.tagTipoRegistroModbus, ByVal uiNumRegistro As UInt32, ByVal sNomeValore As String)

        Tipo = oTipo
        NumRegistro = uiNumRegistro
        NomeValore = sNomeValore
        ' New channels start unmarked and black until the instrument's MarkChannel sets them.
        Aggiunto = False
        Colore = Color.Black

    End Sub


End Class

''' <summary>
''' Classe che definisce un tipo di ingresso
''' </summary>
Public Class clsTipoIngresso

    ''' <summary>
    ''' The instrument type this input belongs to.
    ''' </summary>
    Public Property TipoStrumento As modGlobal.tagHWCODE_EpikInstrument

    Public Property NomeIngresso As String
    Public Property UMIngresso As String
    Public Property CodiceScrittura As Short

    ''' <summary>
    ''' Default start and end of scale, stored as given with no check that the start is below the
    ''' end.
    ''' </summary>
    Public Property InizioScalaDEFAULT As Single
    Public Property FondoScalaDEFAULT As Single

    ''' <summary>
    ''' Both are raw byte values, stored unchanged.
    ''' </summary>
    Public Property IngressoDaLeggere As Byte
    Public Property GiuntoO2Fili As Byte

    ''' <summary>
    ''' Only type, name, unit and code are required. When omitted, the scale defaults and both Byte
    ''' fields fall back to zero, so a four-argument input gets a default scale from 0 to 0.
    ''' </summary>
    Public Sub New(ByVal oTipoStrumento As modGlobal.tagHWCODE_EpikInstrument,
                   ByVal sNomeIngresso As String,
                   ByVal sUMIngresso As String,
                   ByVal iCodiceScrittura As Short,
                   Optional ByVal dISDefault As Single = 0,
                   Optional ByVal dFSDefault As Single = 0,
                   Optional ByVal btIngressoDaLeggere As Byte = 0,
                   Optional ByVal btGiuntoO2Fili As Byte = 0)

        TipoStrumento = oTipoStrumento
        NomeIngresso = sNomeIngresso
        UMIngresso = sUMIngresso
        CodiceScrittura = iCodiceScrittura

        InizioScalaDEFAULT = dISDefault
        FondoScalaDEFAULT = dFSDefault

        IngressoDaLeggere = btIngressoDaLeggere
        GiuntoO2Fili = btGiuntoO2Fili

    End Sub


End Class

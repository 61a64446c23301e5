''' <summary>
''' Loads at start the converter input types, the relay alarm types and the data-logging channel
''' templates from the XML file (Data\Strumenti.xml).
''' </summary>
Public Module modDatiStrumenti

    ''' <summary>
    ''' Each Ingressi and Canali group applies to every model named in its Hw list. Input types get
    ''' keys 0, 1, 2... in file order; Lettura rows become RIC_AI and Tipo rows RIC_LINEARIZED_VALUE.
    ''' </summary>
    Public Sub CaricaDatiStrumenti(ByVal sPercorso As String)
        Dim oDoc As XDocument = XDocument.Load(sPercorso)
        g_dictTipoAllarmeRelayConvertitore.Clear()
        g_dictTipoIngressoConvertitore.Clear()
        g_lstInstrumentModbus.Clear()

        For Each e As XElement In oDoc.Root.Elements("Allarme")
            g_dictTipoAllarmeRelayConvertitore.Add(CUShort(e.@Codice), e.@Testo)
        Next

        For Each g As XElement In oDoc.Root.Elements("Ingressi")
            For Each sHw As String In g.@Hw.Split(" "c)
                For Each e As XElement In g.Elements
                    g_dictTipoIngressoConvertitore.Add(CUShort(g_dictTipoIngressoConvertitore.Count), _
                        New clsTipoIngresso(HWDaNome(sHw), e.@Nome, e.@UM, CShort(e.@Codice), Val(e.@Inizio), Val(e.@Fondo), _
                                            If(e.Name.LocalName = "Tipo", tagHWCODE_IN8.RIC_LINEARIZED_VALUE, tagHWCODE_IN8.RIC_AI), Val(e.@Giunto)))
                Next
            Next
        Next

        For Each g As XElement In oDoc.Root.Elements("Canali")
            For Each sHw As String In g.@Hw.Split(" "c)
                Dim oHW As tagHWCODE_EpikInstrument = HWDaNome(sHw)
                Dim objStrumento As clsModbusInstrument = g_lstInstrumentModbus.Find(Function(o) o.HWCode = oHW)
                If objStrumento Is Nothing Then
                    objStrumento = New clsModbusInstrument(oHW)
                    g_lstInstrumentModbus.Add(objStrumento)
                End If
                For Each e As XElement In g.Elements
                    objStrumento.AddChannel([Enum].Parse(GetType(tagTipoRegistroModbus), e.@Tipo), CByte(e.@Reg), e.@Nome)
                Next
            Next
        Next
    End Sub

    Private Function HWDaNome(ByVal sNome As String) As tagHWCODE_EpikInstrument
        Return [Enum].Parse(GetType(tagHWCODE_EpikInstrument), "HWCODE_" & sNome)
    End Function

End Module

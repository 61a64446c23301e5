' Reads a converter instrument's configuration, register by register, and loads each value into
' this form's text boxes and combo boxes. After a general read it takes one of two register
' layouts based on InstrumentType. The listed models use integer registers, and some of them add a
' second input, math scale and math function. Every other model uses float registers for scale and
' threshold and has only one input. Each read is checked at once, and the first nonzero status
' stops the method with False, so controls filled before that point keep their new values.
Partial Public Class frmConfigConvertitore

    ''' <summary>
    ''' Returns True only if every read in the branch taken succeeded. Returns False on the first
    ''' failed request, and also when the measurer branch finds no name for the input code.
    ''' </summary>
    Private Function LettureConfig() As Boolean
        ' Reused for every integer register read in turn, so each value must be copied into its
        ' control before the next request overwrites it.
        Dim valueread As Integer
        ' Used only by the FLOAT_HOLDING_REGISTER reads in the measurer branch.
        Dim dblvalueread As Double
        Dim sIngressoCorrente As String = ""
        ' Any nonzero status counts as failure, because each check tests this Short directly as a
        ' condition.
        Dim eRet As Short

        ' Runs before any register read in this method, and no value from it is used here.
        EseguiLetturaGenerale()

        '*******************************************************************************
        'LETTURA SEZIONE INPUT             
        '*******************************************************************************

        If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U_NDP) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1U_LP) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1U_LP_NDP) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U_AC) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2U_AC_NDP) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKR_SLIM) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKA_SLIM) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1NR_SLIM) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK1NR_LP_SLIM) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKD_R) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKD_T) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKD_A) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2R) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2T) OrElse
       (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2A) Then

            '*** MODALITA' DI VISUALIZSZIONE IN FREQUENZA ***

            'LETTURA INGRESSO SELEZIONATO PER INGRESSO 1 
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 2, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            ' Returning here leaves every control untouched by this branch, since this is its
            ' first read.
            If eRet Then Return False
            ' CShort raises an overflow error if the register value is above 32767, so the name
            ' lookup only ever sees values in Short range.
            sIngressoCorrente = Dict_CODICESCRITTURA_to_NOMEINGRESSO(InstrumentType, CShort(valueread))
            ' An empty name means the code is unknown for this model. This branch then falls back
            ' to the first list item instead of failing, unlike the measurer branch.
            If (sIngressoCorrente <> "") Then
                cmbIngressoSelezionato1.Text = sIngressoCorrente
            Else
                cmbIngressoSelezionato1.SelectedIndex = 0
            End If

            'LETTURA INIZIO SCALA INPUT 1
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 5, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtInizioScala1.Text = CStr(valueread)

            'LETTURA FONDO SCALA INPUT 1
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 6, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtFondoScala1.Text = CStr(valueread)

            'LETTURA TIPC SOGLIA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 24, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            ' CUShort fails on a negative value. The alarm type code is used directly as the key
            ' into the relay alarm-type table.
            cmbTipoSoglia.Text = g_dictTipoAllarmeRelayConvertitore(CUShort(valueread))

            'LETTURA SOGLIA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 12, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtSoglia.Text = CStr(valueread)

            'LETTURA ISTERESI
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 23, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtIsteresi.Text = CStr(valueread)

            'LETTURA ATTACCO
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 21, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtTattacco.Text = CStr(valueread)

            'LETTURA RELEASE
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 22, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtTrelease.Text = CStr(valueread)

            ' Only these three models have a second input and a math scale. Other models in the
            ' outer list skip registers 1, 3, 4, 73 and 74.
            If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2R) OrElse
            (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2T) OrElse
            (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2A) Then

                'LETTURA INGRESSO SELEZIONATO PER INGRESSO 2 
                eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 1, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
                If eRet Then Return False
                ' Same lookup and empty-name fallback as input 1, but for register 1 and the
                ' second input combo.
                sIngressoCorrente = Dict_CODICESCRITTURA_to_NOMEINGRESSO(InstrumentType, CShort(valueread))
                If (sIngressoCorrente <> "") Then
                    cmbIngressoSelezionato2.Text = sIngressoCorrente
                Else
                    cmbIngressoSelezionato2.SelectedIndex = 0
                End If

                'LETTURA INIZIO SCALA INPUT 2
                eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 3, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
                If eRet Then Return False
                txtInizioScala2.Text = CStr(valueread)

                'LETTURA FONDO SCALA INPUT 2
                eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 4, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
                If eRet Then Return False
                txtFondoScala2.Text = CStr(valueread)

                'LETTURA INIZIO SCALA MATEMATICA
                eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 73, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
                If eRet Then Return False
                txtInizioScalaMAT.Text = CStr(valueread)

                'LETTURA FONDO SCALA MATEMATICA
                eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 74, tagTipoRegistroModbus.SIGNED_HOLDING_REGISTER)
                If eRet Then Return False
                txtFondoScalaMAT.Text = CStr(valueread)
            End If

            'LETTURA FLAG WIREBREAK
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 66, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            ' Only a raw 1 selects the first wire-break entry. Any other value, 0 included,
            ' selects the second.
            If (valueread = 1) Then
                cmbWireBreak.SelectedIndex = 0
            Else
                cmbWireBreak.SelectedIndex = 1
            End If

            '*** NUOVA GESTIONE FORMATO 32 CANALI ***
            If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2R) OrElse
           (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2T) OrElse
           (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2A) OrElse
           (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKD_R) OrElse
           (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKD_T) OrElse
           (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EKD_A) Then

                'LETTURA FLAG INVERSIONI USCITA 1_CORRENTE
                eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 15, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
                ' In this format each output has its own register, holding a one-based code. For
                ' example, 1 gives index 0 and 2 gives index 1. A value of 0 gives -1, which
                ' clears the selection.
                If eRet Then Return False
                ' The current and voltage combos of one output always get the same index from the
                ' same register.
                cmbOutputInversCurr1.SelectedIndex = valueread - 1
                cmbOutputInversTens1.SelectedIndex = valueread - 1

                'LETTURA FLAG INVERSIONI USCITA 2
                eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 16, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
                If eRet Then Return False
                cmbOutputInversCurr2.SelectedIndex = valueread - 1
                cmbOutputInversTens2.SelectedIndex = valueread - 1
            Else
                'LETTURA FLAG INVERSIONI USCITA VECCHIO FORMAT 
                eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 16, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
                If eRet Then Return False
                ' Each mask isolates one bit, and the shift brings it down to 0 or 1. For example,
                ' 160 (10100000) gives Tens2=1, Curr2=0, Tens1=1, Curr1=0.
                cmbOutputInversTens2.SelectedIndex = (valueread And &B10000000) >> 7
                cmbOutputInversCurr2.SelectedIndex = (valueread And &B1000000) >> 6
                cmbOutputInversTens1.SelectedIndex = (valueread And &B100000) >> 5
                cmbOutputInversCurr1.SelectedIndex = (valueread And &B10000) >> 4
            End If

            'LETTURA VALORE USCITA IN CORRENTE INGRESSO 1 IN INIZIO SCALA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 7, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtOutputCurrIS1.Text = CStr(valueread)

            'LETTURA VALORE USCITA IN CORRENTE INGRESSO 1 IN FONDO SCALA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 89, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtOutputCurrFS1.Text = CStr(valueread)

            'LETTURA VALORE USCITA IN CORRENTE INGRESSO 2 IN INIZIO SCALA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 8, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtOutputCurrIS2.Text = CStr(valueread)

            'LETTURA VALORE USCITA IN CORRENTE INGRESSO 2 IN FONDO SCALA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 91, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtOutputCurrFS2.Text = CStr(valueread)

            'LETTURA VALORE USCITA IN TENSIONE INGRESSO 1 IN INIZIO SCALA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 90, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtOutputTensIS1.Text = CStr(valueread)

            'LETTURA VALORE USCITA IN TENSIONE INGRESSO 1 IN FONDO SCALA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 9, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtOutputTensFS1.Text = CStr(valueread)

            'LETTURA VALORE USCITA IN TENSIONE INGRESSO 2 IN INIZIO SCALA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 92, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtOutputTensIS2.Text = CStr(valueread)

            'LETTURA VALORE USCITA IN TENSIONE INGRESSO 2 IN FONDO SCALA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 10, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtOutputTensFS2.Text = CStr(valueread)

            ' The math function register is read only for the three models that have a second
            ' input.
            If (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2R) OrElse
           (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2T) OrElse
           (InstrumentType = tagHWCODE_EpikInstrument.HWCODE_EK2A) Then

                'LETTURA FUNZIONE MATEMATICA
                eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 11, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
                If eRet Then Return False
                ' The raw register value is used as a zero-based list index, so the combo's item
                ' order must match the instrument's codes.
                cmbFunzMatematica.SelectedIndex = valueread
            End If
        Else

            '*** MODALITA' DI VISUALIZSZIONE IN FUNZIONE MISURATORE TENSIONE/CORRENTE ***
            'LETTURA INGRESSO SELEZIONATO PER INGRESSO 1 
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 3, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            sIngressoCorrente = Dict_CODICESCRITTURA_to_NOMEINGRESSO(InstrumentType, CShort(valueread))
            If (sIngressoCorrente <> "") Then
                cmbIngressoSelezionato1.Text = sIngressoCorrente
            Else
                ' Unlike the frequency branch, an unknown input code here aborts the whole read
                ' with False.
                Return False
            End If

            'LETTURA INIZIO SCALA INPUT 1
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, dblvalueread, 5, tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER)
            If eRet Then Return False
            txtInizioScala1.Text = Format(dblvalueread, "0.##")

            'LETTURA FONDO SCALA INPUT 1
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, dblvalueread, 7, tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER)
            If eRet Then Return False
            txtFondoScala1.Text = Format(dblvalueread, "0.##")

            'LETTURA TIPC SOGLIA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 17, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            ' Same alarm-type lookup as the frequency branch, but the code sits at register 17
            ' instead of 24.
            cmbTipoSoglia.Text = g_dictTipoAllarmeRelayConvertitore(CUShort(valueread))

            'LETTURA SOGLIA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, dblvalueread, 15, tagTipoRegistroModbus.FLOAT_HOLDING_REGISTER)
            ' The threshold is a float here, while the frequency branch reads it as a signed
            ' integer.
            If eRet Then Return False
            txtSoglia.Text = Format(dblvalueread, "0.##")

            'LETTURA ISTERESI
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 14, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtIsteresi.Text = CStr(valueread)

            'LETTURA ATTACCO
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 12, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtTattacco.Text = CStr(valueread)

            'LETTURA RELEASE
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 13, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtTrelease.Text = CStr(valueread)

            'LETTURA FLAG INVERSIONI USCITA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 18, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            ' Only output 1 exists in this layout. Its two inversion flags are bits 4 and 5 of the
            ' register after 15 is subtracted.
            If eRet Then Return False
            ' For example, 31 becomes 16, giving Curr1=1 and Tens1=0. 47 becomes 32, giving
            ' Curr1=0 and Tens1=1. 15 becomes 0, giving both 0.
            cmbOutputInversCurr1.SelectedIndex = ((valueread - 15) And &B10000) >> 4
            cmbOutputInversTens1.SelectedIndex = ((valueread - 15) And &B100000) >> 5

            'LETTURA VALORE USCITA IN CORRENTE INGRESSO 1 IN INIZIO SCALA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 9, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtOutputCurrIS1.Text = CStr(valueread)

            'LETTURA VALORE USCITA IN CORRENTE INGRESSO 1 IN FONDO SCALA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 89, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtOutputCurrFS1.Text = CStr(valueread)

            'LETTURA VALORE USCITA IN TENSIONE INGRESSO 1 IN INIZIO SCALA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 90, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtOutputTensIS1.Text = CStr(valueread)

            'LETTURA VALORE USCITA IN TENSIONE INGRESSO 1 IN FONDO SCALA
            eRet = EseguiRichiestaUniversale(m_objCOMPort, InstrumentNumber, valueread, 10, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER)
            If eRet Then Return False
            txtOutputTensFS1.Text = CStr(valueread)

        End If
        ' Reached only when every read in the chosen branch returned a zero status.
        Return True
    End Function

End Class

''' <summary>Issue 6: the tag and the new address of an instrument, from the main window.</summary>
Public Class TagIndirizzoTests

    <Fact>
    Public Sub Il_tag_scritto_viene_riletto_da_una_nuova_ricerca()
        Esegui(Sub()
                   ' Only address 6 is scanned, so its row is the only row and is row 0 in the
                   ' later check.
                   Dim frm As frmMain = FinestraPrincipale(6, 6)
                   SelezionaRiga(frm, 6)
                   ' The answer is registered before the click because the tag dialog is modal.
                   ' The UI timer fills it in while PerformClick is still blocked.
                   AlDialogo(Of frmTagStrumento)(Sub(f)
                                                     Assert.Equal("VECCHIO         ", f.txtTag.Text)
                                                     f.txtTag.Text = "LINEA 3"
                                                     f.cmdAssegnaTag.PerformClick()
                                                 End Sub)
                   frm.cmdTag.PerformClick()
                   ' The grid shows the new tag padded to 16 characters, as the instrument
                   ' returned the old one.
                   Assert.Equal("LINEA 3         ", frm.grdStrumenti.CurrentRow.Cells(frm.colTag.Index).Value)

                   ' The address range is still 6..6, so this scan reads the tag back from the
                   ' instrument rather than from the grid.
                   frm.cmdAvviaScansione.PerformClick()
                   Attendi(Function() frm.cmdAvviaScansione.Enabled)
                   Assert.Equal("LINEA 3         ", frm.grdStrumenti.Rows(0).Cells(frm.colTag.Index).Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub Lo_strumento_risponde_al_nuovo_indirizzo_dato_dal_suo_numero_di_serie()
        Esegui(Sub()
                   Dim frm As frmMain = FinestraPrincipale()
                   frm.txtNumeroSerie.Text = "10 20 37"
                   AlDialogo(Of frmNuovoIndirizzoBM)(Sub(f)
                                                         f.txtNuovoIndirizzo.Text = "20"
                                                         f.cmdAssegnaIndirizzo.PerformClick()
                                                     End Sub)
                   frm.cmdNuovoIndirizzo.PerformClick()
                   ' The only message box shown is text 0204 followed by the new address.
                   Assert.Equal({Testo("0204") & " 20"}, Messaggi)

                   ' The scan covers only address 20, so a row with model EI8RLY proves the
                   ' instrument answered there.
                   frm.nudIndirizzoDa.Value = 20
                   frm.nudIndirizzoA.Value = 20
                   frm.cmdAvviaScansione.PerformClick()
                   Attendi(Function() frm.cmdAvviaScansione.Enabled)
                   Assert.Equal("EI8RLY", frm.grdStrumenti.Rows(0).Cells(frm.colModello.Index).Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub Un_numero_di_serie_senza_strumento_viene_segnalato()
        Esegui(Sub()
                   Dim frm As frmMain = FinestraPrincipale()
                   frm.txtNumeroSerie.Text = "99 99 99"
                   ' The answer throws if the new-address dialog ever opens, so the test fails
                   ' unless no instrument answers for this serial number.
                   AlDialogo(Of frmNuovoIndirizzoBM)(Sub(f) Throw New Exception("nessuno strumento deve rispondere"))
                   frm.cmdNuovoIndirizzo.PerformClick()
                   Assert.Equal({Testo("0023")}, Messaggi)
               End Sub)
    End Sub

End Class

' Closes the module's tracked editor windows so that only the window passed in stays open. Each
' actForm variable declared in the other part of modRALLETIA is checked in turn. A window that is
' set and whose Name differs from the sender's Name is closed, so windows are matched by form
' name, not by object identity. The installation list window is handled apart from the rest: it is
' kept while any of its detail windows is still referenced. Any runtime error jumps to the end
' label and returns without a message.
Partial Module modRALLETIA
#Region "frmMain"
    Sub HideOtherForms(ByVal sender As Form)
        ' An error in any Close call, including one raised by a form's own closing code, ends the
        ' sub quietly at err_HideOtherForms. Windows further down the list are then left open.
        On Error GoTo err_HideOtherForms

        ' Queued window messages are processed first, and this happens even when sender turns out
        ' to be Nothing just below.
        Application.DoEvents()

        ' With no sender there is no window to keep, so nothing is closed at all rather than
        ' everything.
        If sender Is Nothing Then Exit Sub

        If actFormPodOPoslodavcu IsNot Nothing Then
            ' Only the Name is compared, so any tracked window whose Name equals the sender's
            ' survives, and all others are closed. The same check is repeated for every variable
            ' below.
            If sender.Name <> actFormPodOPoslodavcu.Name Then
                actFormPodOPoslodavcu.Close()
            End If
        End If

        If actFormOpciPodORadniku IsNot Nothing Then 'Opci.podací o radniku i pod. o radniku za kojga se provodi OSP
            If sender.Name <> actFormOpciPodORadniku.Name Then
                actFormOpciPodORadniku.Close()
            End If
        End If

        If actFormPodOOspZaRadNaSigNacin IsNot Nothing Then 'Podací o OSP-u...
            If sender.Name <> actFormPodOOspZaRadNaSigNacin.Name Then
                actFormPodOOspZaRadNaSigNacin.Close()
            End If
        End If

        If actFormPodOPosSPosUvjRada IsNot Nothing Then 'Podaci o pos..uvjetima rada...
            If sender.Name <> actFormPodOPosSPosUvjRada.Name Then
                actFormPodOPosSPosUvjRada.Close()
            End If
        End If

        If actFormPodOOstOsposobljavanjima IsNot Nothing Then 'Pod o ostalim osposobljavanjima
            If sender.Name <> actFormPodOOstOsposobljavanjima.Name Then
                actFormPodOOstOsposobljavanjima.Close()
            End If
        End If

        If actFormZasSredstva IsNot Nothing Then 'Podaci o zas.sr..na radu
            If sender.Name <> actFormZasSredstva.Name Then
                actFormZasSredstva.Close()
            End If
        End If

        If actFormOvlRadnik IsNot Nothing Then
            If sender.Name <> actFormOvlRadnik.Name Then
                actFormOvlRadnik.Close()
            End If
        End If

        If actFormOvlUstIliTrgDrustvo IsNot Nothing Then
            If sender.Name <> actFormOvlUstIliTrgDrustvo.Name Then
                actFormOvlUstIliTrgDrustvo.Close()
            End If
        End If

        If actFormEviRadnik IsNot Nothing Then 'Podaci o eviden.radniku u pos.uvjetima...
            If sender.Name <> actFormEviRadnik.Name Then
                actFormEviRadnik.Close()
            End If
        End If

        If actFormStrIUreSPovOpasnostima IsNot Nothing Then 'Podaci o strojevima koji spadaju...
            If sender.Name <> actFormStrIUreSPovOpasnostima.Name Then
                actFormStrIUreSPovOpasnostima.Close()
            End If
        End If

        If actFormOstStrIUredaji IsNot Nothing Then 'Podaci o ostalim strojevima i uredajima
            If sender.Name <> actFormOstStrIUredaji.Name Then
                actFormOstStrIUredaji.Close()
            End If
        End If

        If actFormEleInstalacija IsNot Nothing Then 'Podaci ele.instalacija...
            If sender.Name <> actFormEleInstalacija.Name Then
                actFormEleInstalacija.Close()
            End If
        End If

        If actFormGroInstalacija IsNot Nothing Then 'Podaci o groz.instalacijama..
            If sender.Name <> actFormGroInstalacija.Name Then
                actFormGroInstalacija.Close()
            End If
        End If

        If actFormPliInstalacija IsNot Nothing Then 'Pozar...
            If sender.Name <> actFormPliInstalacija.Name Then
                actFormPliInstalacija.Close()
            End If
        End If

        If actFormStaSusZaDojDetIGasPozara IsNot Nothing Then
            If sender.Name <> actFormStaSusZaDojDetIGasPozara.Name Then
                actFormStaSusZaDojDetIGasPozara.Close()
            End If
        End If

        If actFormProRasvjeta IsNot Nothing Then 'Podaci o prirod.ili um..rasvjeti
            If sender.Name <> actFormProRasvjeta.Name Then
                actFormProRasvjeta.Close()
            End If
        End If

        If actFormStaElektricitet IsNot Nothing Then 'Podaci o sta.elektricitet i korist topl..
            If sender.Name <> actFormStaElektricitet.Name Then
                actFormStaElektricitet.Close()
            End If
        End If

        If actFormVatAparati IsNot Nothing Then 'Vatrene Aparati
            If sender.Name <> actFormVatAparati.Name Then
                actFormVatAparati.Close()
            End If
        End If

        ' The installation list window is closed only when none of the six installation detail
        ' variables (Pli, StaElektricitet, ProRasvjeta, StaSusZaDojDetIGasPozara, Ele, Gro) is
        ' set. The earlier blocks here only call Close on those windows, so this test sees
        ' whatever the variables hold at this moment.
        If actFormInstalacije IsNot Nothing And actFormPliInstalacija Is Nothing And actFormStaElektricitet Is Nothing And actFormProRasvjeta Is Nothing And actFormStaSusZaDojDetIGasPozara Is Nothing And actFormEleInstalacija Is Nothing And actFormGroInstalacija Is Nothing Then
            If sender.Name <> actFormInstalacije.Name Then
                actFormInstalacije.Close()
            End If
        End If

        If actFormRadOkolis IsNot Nothing Then 'Radniote okolish..
            If sender.Name <> actFormRadOkolis.Name Then
                actFormRadOkolis.Close()
            End If
        End If

        If actFormOpaTvari IsNot Nothing Then 'Opasne tvari
            If sender.Name <> actFormOpaTvari.Name Then
                actFormOpaTvari.Close()
            End If
        End If

        If actFormOzljBolPoremecaji IsNot Nothing Then 'Ozljeđ..bol.. u teh.procesu
            If sender.Name <> actFormOzljBolPoremecaji.Name Then
                actFormOzljBolPoremecaji.Close()
            End If
        End If

        If actFormNacVodPosZasNaRadu IsNot Nothing Then 'Korišt..vod..pos..za.na rad
            If sender.Name <> actFormNacVodPosZasNaRadu.Name Then
                actFormNacVodPosZasNaRadu.Close()
            End If
        End If

        If actFormObaOPrivRadilistu IsNot Nothing Then 'Obavijesti u projektu
            If sender.Name <> frmObaOPriERadilistu.Name Then
                actFormObaOPrivRadilistu.Close()
            End If
        End If

        If actFormOrgUnit IsNot Nothing Then 'Dodaj grupu u projekt
            If sender.Name <> actFormOrgUnit.Name Then
                actFormOrgUnit.Close()
            End If
        End If

        If actFormSredstva IsNot Nothing Then 'Sredstva
            If sender.Name <> actFormSredstva.Name Then
                actFormSredstva.Close()
            End If
        End If

        If actFormDogadaji IsNot Nothing Then 'Događaji
            If sender.Name <> actFormDogadaji.Name Then
                actFormDogadaji.Close()
            End If
        End If

        If actFormUpuRA1 IsNot Nothing Then
            If sender.Name <> actFormUpuRA1.Name Then
                actFormUpuRA1.Close()
            End If
        End If

        If actFormZapOProOsposobljenosti IsNot Nothing Then
            If sender.Name <> actFormZapOProOsposobljenosti.Name Then
                actFormZapOProOsposobljenosti.Close()
            End If
        End If

        ' A normal run exits here and skips the error label. Both paths leave the sub the same way
        ' and report nothing to the caller.
        Exit Sub
err_HideOtherForms:
    End Sub
#End Region
End Module

' Pushes the choice made in the cmbIDs combo box into the index field of the data section that
' actInput names, then asks that section's open form to reload through FillData. Every selection
' index is first cleared to -1, so after the call only the section matching actInput can hold a
' non-negative index, and only when its form exists. In each branch a loop walks the matching
' collection in step with the shared counter iSelCombo until it reaches SelectedIndex. The whole
' update runs with actProject.InterMode switched off, and it is switched back on at the end.
' Option Compare Text makes the Select Case path matching ignore letter case.
Option Compare Text
Option Explicit On
Imports System
Imports System.Xml.XPath
Imports System.Resources

Partial Public Class MainForm
    ''' <summary>
    ''' Takes no arguments. Input comes from actInput and cmbIDs, and output goes into the class's
    ''' index fields. The position in the combo is treated as the position in the collection for the
    ''' current section.
    ''' </summary>
    Private Sub SelectItem()
        ' iSelCombo is the shared loop counter. Starting it at -1 lets the first pass through any
        ' loop land on position 0, and the same holds for the item indices that advance with it.
        iSelCombo = -1
        iSelItem = -1
        iSelData = -1

        ' Each section keeps its own index. Clearing all of them here means a section whose path
        ' is not matched, or whose form is Nothing, reads -1 afterwards instead of a value left
        ' over from an earlier call.
        iStrIUreSPovOpasnostimaItem = -1
        iOstStrIUredajiItem = -1
        iSelEleInsItem = -1
        iSelGroInsItem = -1
        iSelPliInsItem = -1
        iSelStaSusZaDojDetIGasPozItem = -1
        iSelProRasItem = -1
        iSelStaEleItem = -1
        iSelVatApaItem = -1
        iSelRadOkoItem = -1
        iSelOpaTvaItem = -1
        iSelOzljBolPorItem = -1
        iSelUpuRA1Item = -1
        iSelZapOOspItem = -1


        ' These are the indices for the //OstaliObrasci branches that read PriRadilista and
        ' Dogadaji. Clearing them too keeps the rule that only the matched section ends
        ' non-negative.
        iSelPriGradilista = -1
        iSelDogSmrtOzljeda = -1

        ' InterMode stays False while the target form's FillData runs below. It is set True again
        ' only after the Select Case, so if FillData raises an exception the final assignment is
        ' skipped and the flag stays False.
        actProject.InterMode = False

        ' Paths are compared as text under Option Compare Text, so an actInput with different
        ' letter case still selects the same branch. A path with no matching Case leaves every
        ' index at -1 and only toggles InterMode.
        Select Case actInput
            Case "//Radnici/OpciPodORadniku"
                ' When the form for this section has not been created, the branch does nothing and
                ' iSelItem keeps -1.
                If Not actFormOpciPodORadniku Is Nothing Then
                    ' The loop moves iSelItem and iSelCombo together and stops when the counter
                    ' equals SelectedIndex. With 4 entries in actProject.Radnici and SelectedIndex
                    ' 2, both end at 2. With an empty collection, both stay -1.
                    For Each objItem As clsRadnik In actProject.Radnici
                        iSelItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    ' The stored index is then taken straight from the combo, not from the loop.
                    ' With 3 entries and SelectedIndex 5, the loop stops at 2 but iSelItem becomes
                    ' 5, and with no selection it becomes -1. All five //Radnici branches store
                    ' into this same iSelItem.
                    iSelItem = cmbIDs.SelectedIndex
                    ' FillData is called only after the index is assigned, so the form sees the
                    ' updated selection when it reloads.
                    actFormOpciPodORadniku.FillData()
                End If
            Case "//Radnici/PodOOspZaRadNaSigNacin"
                If Not actFormPodOOspZaRadNaSigNacin Is Nothing Then
                    For Each objItem As clsRadnik In actProject.Radnici
                        iSelItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    iSelItem = cmbIDs.SelectedIndex
                    actFormPodOOspZaRadNaSigNacin.FillData()
                End If
            Case "//Radnici/PodOPosSPosUvjRada"
                If Not actFormPodOPosSPosUvjRada Is Nothing Then
                    For Each objItem As clsRadnik In actProject.Radnici
                        iSelItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    iSelItem = cmbIDs.SelectedIndex
                    actFormPodOPosSPosUvjRada.FillData()
                End If
            Case "//Radnici/PodOOstOsposobljavanjima"
                If Not actFormPodOOstOsposobljavanjima Is Nothing Then
                    For Each objItem As clsRadnik In actProject.Radnici
                        iSelItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    iSelItem = cmbIDs.SelectedIndex
                    actFormPodOOstOsposobljavanjima.FillData()
                End If
            Case "//Radnici/ZasSredstva"
                If Not actFormZasSredstva Is Nothing Then
                    For Each objItem As clsRadnik In actProject.Radnici
                        iSelItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    iSelItem = cmbIDs.SelectedIndex
                    actFormZasSredstva.FillData()
                End If
            ' From here through //Ozljede_bolesti_poremecaji, each section has its own index field
            ' and collection but follows the same three steps: walk the collection, overwrite the
            ' index with SelectedIndex, then call FillData.
            Case "//Sredstva_rada/StrIUreSPovOpasnostima"
                If Not actFormStrIUreSPovOpasnostima Is Nothing Then
                    For Each objItem As clsStrojIUreSPovOpasnostima In actProject.StrIUreSPovOpasnostima
                        iStrIUreSPovOpasnostimaItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    ' As with iSelItem, a SelectedIndex of -1 stores -1 here, and a position past
                    ' the end of the collection is stored unchanged.
                    iStrIUreSPovOpasnostimaItem = cmbIDs.SelectedIndex
                    actFormStrIUreSPovOpasnostima.FillData()
                End If
            Case "//Sredstva_rada/OstStrIUredaji"
                If Not actFormOstStrIUredaji Is Nothing Then
                    For Each objItem As clsOstStrIUredaj In actProject.OstStrIUredaji
                        iOstStrIUredajiItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    iOstStrIUredajiItem = cmbIDs.SelectedIndex
                    actFormOstStrIUredaji.FillData()
                End If
            ' The six Instalacije sections each keep a separate index, so a selection in one is
            ' never read as a selection in another. Every call clears them all anyway.
            Case "//Sredstva_rada/Instalacije/EleInstalacija"
                If Not actFormEleInstalacija Is Nothing Then
                    For Each objItem As clsEleInstalacija In actProject.EleInstalacije
                        iSelEleInsItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    iSelEleInsItem = cmbIDs.SelectedIndex
                    actFormEleInstalacija.FillData()
                End If
            Case "//Sredstva_rada/Instalacije/GroInstalacija"
                If Not actFormGroInstalacija Is Nothing Then
                    For Each objItem As clsGroInstalacija In actProject.GroInstalacije
                        iSelGroInsItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    iSelGroInsItem = cmbIDs.SelectedIndex
                    actFormGroInstalacija.FillData()
                End If
            Case "//Sredstva_rada/Instalacije/PliInstalacija"
                If Not actFormPliInstalacija Is Nothing Then
                    For Each objItem As clsPliInstalacija In actProject.PliInstalacije
                        iSelPliInsItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    iSelPliInsItem = cmbIDs.SelectedIndex
                    actFormPliInstalacija.FillData()
                End If
            Case "//Sredstva_rada/Instalacije/StaSusZaDojDetIGasPozara"
                If Not actFormStaSusZaDojDetIGasPozara Is Nothing Then
                    For Each objItem As clsStaSusZaDojDetIGasPozara In actProject.StaSustaviZaDojDetIGasPozara
                        iSelStaSusZaDojDetIGasPozItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    iSelStaSusZaDojDetIGasPozItem = cmbIDs.SelectedIndex
                    actFormStaSusZaDojDetIGasPozara.FillData()
                End If
            Case "//Sredstva_rada/Instalacije/ProRasvjeta"
                If Not actFormProRasvjeta Is Nothing Then
                    For Each objItem As clsProRasvjeta In actProject.ProRasvjete
                        iSelProRasItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    iSelProRasItem = cmbIDs.SelectedIndex
                    actFormProRasvjeta.FillData()
                End If
            Case "//Sredstva_rada/Instalacije/StaElektricitet"
                If Not actFormStaElektricitet Is Nothing Then
                    For Each objItem As clsStaElektricitet In actProject.StaElektriciteti
                        iSelStaEleItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    iSelStaEleItem = cmbIDs.SelectedIndex
                    actFormStaElektricitet.FillData()
                End If
            Case "//Sredstva_rada/VatAparati"
                If Not actFormVatAparati Is Nothing Then
                    For Each objItem As clsVatAparat In actProject.VatAparati
                        iSelVatApaItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    iSelVatApaItem = cmbIDs.SelectedIndex
                    actFormVatAparati.FillData()
                End If
            Case "//RadOkolis"
                If Not actFormRadOkolis Is Nothing Then
                    For Each objItem As clsRadOkolis In actProject.RadOkolisi
                        iSelRadOkoItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    iSelRadOkoItem = cmbIDs.SelectedIndex
                    actFormRadOkolis.FillData()
                End If
            Case "//Opasne_tvari"
                If Not actFormOpaTvari Is Nothing Then
                    For Each objItem As clsOpaTvar In actProject.OpaTvari
                        iSelOpaTvaItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    iSelOpaTvaItem = cmbIDs.SelectedIndex
                    actFormOpaTvari.FillData()
                End If
            Case "//Ozljede_bolesti_poremecaji"
                If Not actFormOzljBolPoremecaji Is Nothing Then
                    For Each objItem As clsOzljBolPoremecaj In actProject.OzljBolPoremecaji
                        iSelOzljBolPorItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    ' This is the last branch that copies SelectedIndex directly. The branches
                    ' below keep the loop count instead, which differs only when the combo points
                    ' past the end. With 3 entries and SelectedIndex 5, this branch stores 5,
                    ' while the ones below store 2.
                    iSelOzljBolPorItem = cmbIDs.SelectedIndex
                    actFormOzljBolPoremecaji.FillData()
                End If
            ' Unlike the other sections, this one reads from actDataBase rather than actProject.
            ' It sets iSelData from the loop count, or -1 when nothing is picked.
            Case "//ZasSredstva"
                If Not actFormSredstva Is Nothing Then
                    ' The count stops at the combo position. With 3 records and SelectedIndex 1,
                    ' iSelData ends at 1. With an empty collection it stays -1. If SelectedIndex
                    ' is past the end, the loop runs out and leaves the last position, 2 in
                    ' this example. If SelectedIndex is -1, iSelData is set back to -1.
                    For Each objItem As clsZasSredstvo In actDataBase.ZasSredstva
                        iSelData += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    If cmbIDs.SelectedIndex < 0 Then iSelData = -1
                    ' FillData runs after the -1 correction. With 3 records and no selection, the
                    ' loop leaves 2, and the line above turns that into -1 before the form reads
                    ' iSelData.
                    actFormSredstva.FillData()
                End If
            ' Here and in the three branches below, the index is whatever the count reached, or -1
            ' when nothing is picked, as worked out for iSelData above.
            Case "//OstaliObrasci/ObaOPocIzvRadova"
                If Not actFormObaOPrivRadilistu Is Nothing Then
                    ' The collection here is actProject.PriRadilista, but the index it feeds is
                    ' iSelPriGradilista, which was cleared at the top with the other
                    ' //OstaliObrasci indices.
                    For Each objItem As clsPriRadiliste In actProject.PriRadilista
                        iSelPriGradilista += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    If cmbIDs.SelectedIndex < 0 Then iSelPriGradilista = -1
                    actFormObaOPrivRadilistu.FillData()
                End If
            Case "//OstaliObrasci/ObaOOzljNaRadu"
                If Not actFormDogadaji Is Nothing Then
                    ' actProject.Dogadaji pairs with iSelDogSmrtOzljeda, the index that
                    ' actFormDogadaji gets through FillData after the -1 correction below.
                    For Each objItem As clsDogSmrtOzljeda In actProject.Dogadaji
                        iSelDogSmrtOzljeda += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    If cmbIDs.SelectedIndex < 0 Then iSelDogSmrtOzljeda = -1
                    actFormDogadaji.FillData()
                End If
            Case "//OstaliObrasci/UpuRA1"
                If Not actFormUpuRA1 Is Nothing Then
                    ' iSelUpuRA1Item was cleared with the section indices above, so if
                    ' actFormUpuRA1 is Nothing it remains -1.
                    For Each objItem As clsUpuRA1 In actProject.UpuRA1i
                        iSelUpuRA1Item += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    If cmbIDs.SelectedIndex < 0 Then iSelUpuRA1Item = -1
                    actFormUpuRA1.FillData()
                End If
            Case "//OstaliObrasci/ZapOProOsposobljenosti"
                If Not actFormZapOProOsposobljenosti Is Nothing Then
                    ' The ZapOOspZapisnici collection feeds iSelZapOOspItem. The counter logic is
                    ' the same as in the three branches before it, including the reset to -1 when
                    ' nothing is selected.
                    For Each objItem As clsZapOOsp In actProject.ZapOOspZapisnici
                        iSelZapOOspItem += 1
                        iSelCombo += 1
                        If iSelCombo = cmbIDs.SelectedIndex Then
                            Exit For
                        End If
                    Next
                    If cmbIDs.SelectedIndex < 0 Then iSelZapOOspItem = -1
                    actFormZapOProOsposobljenosti.FillData()
                End If
        End Select

        ' This line lies outside the Select Case, so the flag is set back on even when no branch
        ' matched or the section's form was Nothing.
        actProject.InterMode = True
    End Sub
End Class

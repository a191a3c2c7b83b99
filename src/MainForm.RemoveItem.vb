' Deletes the record picked in the description combo from whichever list matches the section path
' held in actInput, after the user confirms. The handler branches on actInput to pick one list on
' actProject or actDataBase, removes the element at the selected position, and closes the matching
' form once that list is empty. It then calls Renumber and FillItemsCombo, sets IsChanged, and
' calls SaveReport. Option Compare Text makes every = comparison of actInput against the path
' literals below case-insensitive, so a path that differs only in letter case still matches.
Option Compare Text


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The list position removed comes straight from cmbDescriptions.SelectedIndex, so the items in
    ''' that combo must be in the same order as the list the active path selects, or a different
    ''' record is deleted.
    ''' </summary>
    Private Sub tbbRemItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbbRemItem.Click

        ' With no ID selected the handler leaves at once, so nothing is removed and SaveReport is
        ' not called.
        If Me.cmbIDs.SelectedIndex < 0 Then Exit Sub
        If Me.cmbDescriptions.SelectedIndex >= 0 Then
            ' The prompt shows the description combo's visible text; MsgBoxStyle.YesNo limits the
            ' answer to Yes or No.
            Select Case MsgBox("Želite li izbrisati " & cmbDescriptions.Text & " iz evidencije?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    ' All six paths map to the same actProject.Radnici list, so the removal is the
                    ' same whichever of them is active.
                    If actInput = "//Radnici" Or _
                       actInput = "//Radnici/OpciPodORadniku" Or _
                       actInput = "//Radnici/PodOOspZaRadNaSigNacin" Or _
                       actInput = "//Radnici/PodOPosSPosUvjRada" Or _
                       actInput = "//Radnici/PodOOstOsposobljavanjima" Or _
                       actInput = "//Radnici/ZasSredstva" Then
                        With Me.cmbDescriptions
                            ' Each branch reads the index again inside its own With block and uses
                            ' the combo position directly as the list position.
                            Dim intInd As Integer = .SelectedIndex
                            ' The bounds check keeps RemoveAt inside the list. For a list of 3
                            ' entries, index 3 fails the first test and nothing is removed, yet
                            ' Renumber, FillItemsCombo and IsChanged below still run.
                            If intInd < actProject.Radnici.Count And intInd >= 0 Then
                                actProject.Radnici.RemoveAt(intInd)
                                ' The worker forms are closed only once the last worker is gone.
                                ' Each is tested against Nothing first, so forms that were never
                                ' opened are skipped.
                                If actProject.Radnici.Count = 0 Then
                                    If Not actFormOpciPodORadniku Is Nothing Then actFormOpciPodORadniku.Close()
                                    If Not actFormPodOOspZaRadNaSigNacin Is Nothing Then actFormPodOOspZaRadNaSigNacin.Close()
                                    If Not actFormPodOPosSPosUvjRada Is Nothing Then actFormPodOPosSPosUvjRada.Close()
                                    If Not actFormPodOOstOsposobljavanjima Is Nothing Then actFormPodOOstOsposobljavanjima.Close()
                                    If Not actFormZasSredstva Is Nothing Then actFormZasSredstva.Close()
                                End If
                            End If
                        End With
                    ElseIf actInput = "//Sredstva_rada/StrIUreSPovOpasnostima" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            ' This follows the same pattern with a single form. For example, with
                            ' one entry and index 0, RemoveAt(0) leaves Count at 0 and
                            ' actFormStrIUreSPovOpasnostima.Close() is called.
                            If intInd < actProject.StrIUreSPovOpasnostima.Count And intInd >= 0 Then
                                actProject.StrIUreSPovOpasnostima.RemoveAt(intInd)
                                If actProject.StrIUreSPovOpasnostima.Count = 0 Then actFormStrIUreSPovOpasnostima.Close()
                            End If
                        End With
                    ElseIf actInput = "//Sredstva_rada/OstStrIUredaji" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            If intInd < actProject.OstStrIUredaji.Count And intInd >= 0 Then
                                actProject.OstStrIUredaji.RemoveAt(intInd)
                                If actProject.OstStrIUredaji.Count = 0 Then actFormOstStrIUredaji.Close()
                            End If
                        End With
                    ElseIf actInput = "//Sredstva_rada/Instalacije/EleInstalacija" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            ' Each installation path has its own list and form. A path not tested
                            ' anywhere in this chain matches no branch, so nothing is removed, but
                            ' the steps after End If still run.
                            If intInd < actProject.EleInstalacije.Count And intInd >= 0 Then
                                actProject.EleInstalacije.RemoveAt(intInd)
                                If actProject.EleInstalacije.Count = 0 Then actFormEleInstalacija.Close()
                            End If
                        End With
                    ElseIf actInput = "//Sredstva_rada/Instalacije/GroInstalacija" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            If intInd < actProject.GroInstalacije.Count And intInd >= 0 Then
                                actProject.GroInstalacije.RemoveAt(intInd)
                                If actProject.GroInstalacije.Count = 0 Then actFormGroInstalacija.Close()
                            End If
                        End With
                    ElseIf actInput = "//Sredstva_rada/Instalacije/PliInstalacija" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            If intInd < actProject.PliInstalacije.Count And intInd >= 0 Then
                                actProject.PliInstalacije.RemoveAt(intInd)
                                If actProject.PliInstalacije.Count = 0 Then actFormPliInstalacija.Close()
                            End If
                        End With
                    ElseIf actInput = "//Sredstva_rada/Instalacije/StaSusZaDojDetIGasPozara" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            If intInd < actProject.StaSustaviZaDojDetIGasPozara.Count And intInd >= 0 Then
                                actProject.StaSustaviZaDojDetIGasPozara.RemoveAt(intInd)
                                If actProject.StaSustaviZaDojDetIGasPozara.Count = 0 Then actFormStaSusZaDojDetIGasPozara.Close()
                            End If
                        End With
                    ElseIf actInput = "//Sredstva_rada/Instalacije/ProRasvjeta" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            If intInd < actProject.ProRasvjete.Count And intInd >= 0 Then
                                actProject.ProRasvjete.RemoveAt(intInd)
                                If actProject.ProRasvjete.Count = 0 Then actFormProRasvjeta.Close()
                            End If
                        End With
                    ElseIf actInput = "//Sredstva_rada/Instalacije/StaElektricitet" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            If intInd < actProject.StaElektriciteti.Count And intInd >= 0 Then
                                actProject.StaElektriciteti.RemoveAt(intInd)
                                If actProject.StaElektriciteti.Count = 0 Then actFormStaElektricitet.Close()
                            End If
                        End With
                    ElseIf actInput = "//Sredstva_rada/VatAparati" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            If intInd < actProject.VatAparati.Count And intInd >= 0 Then
                                actProject.VatAparati.RemoveAt(intInd)
                                If actProject.VatAparati.Count = 0 Then actFormVatAparati.Close()
                            End If
                        End With
                    ElseIf actInput = "//RadOkolis" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            If intInd < actProject.RadOkolisi.Count And intInd >= 0 Then
                                actProject.RadOkolisi.RemoveAt(intInd)
                                If actProject.RadOkolisi.Count = 0 Then actFormRadOkolis.Close()
                            End If
                        End With
                    ElseIf actInput = "//Opasne_tvari" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            If intInd < actProject.OpaTvari.Count And intInd >= 0 Then
                                actProject.OpaTvari.RemoveAt(intInd)
                                If actProject.OpaTvari.Count = 0 Then actFormOpaTvari.Close()
                            End If
                        End With
                    ElseIf actInput = "//Ozljede_bolesti_poremecaji" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            If intInd < actProject.OzljBolPoremecaji.Count And intInd >= 0 Then
                                actProject.OzljBolPoremecaji.RemoveAt(intInd)
                                If actProject.OzljBolPoremecaji.Count = 0 Then actFormOzljBolPoremecaji.Close()
                            End If
                        End With
                    ElseIf actInput = "//ZasSredstva" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            ' Only this branch takes its list from actDataBase rather than
                            ' actProject. The form it closes, actFormSredstva, differs from the
                            ' one closed by the //Radnici/ZasSredstva path above.
                            If intInd < actDataBase.ZasSredstva.Count And intInd >= 0 Then
                                actDataBase.ZasSredstva.RemoveAt(intInd)
                                If actDataBase.ZasSredstva.Count = 0 Then actFormSredstva.Close()
                            End If
                        End With
                    ElseIf actInput = "//OstaliObrasci/ObaOPocIzvRadova" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            ' Here the path name and the list it edits differ:
                            ' //OstaliObrasci/ObaOPocIzvRadova removes from
                            ' actProject.PriRadilista and closes actFormObaOPrivRadilistu.
                            If intInd < actProject.PriRadilista.Count And intInd >= 0 Then
                                actProject.PriRadilista.RemoveAt(intInd)
                                If actProject.PriRadilista.Count = 0 Then actFormObaOPrivRadilistu.Close()
                            End If
                        End With
                    ElseIf actInput = "//OstaliObrasci/ObaOOzljNaRadu" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            ' Likewise, //OstaliObrasci/ObaOOzljNaRadu maps to the Dogadaji list
                            ' and actFormDogadaji.
                            If intInd < actProject.Dogadaji.Count And intInd >= 0 Then
                                actProject.Dogadaji.RemoveAt(intInd)
                                If actProject.Dogadaji.Count = 0 Then actFormDogadaji.Close()
                            End If
                        End With
                    ElseIf actInput = "//OstaliObrasci/UpuRA1" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            If intInd < actProject.UpuRA1i.Count And intInd >= 0 Then
                                actProject.UpuRA1i.RemoveAt(intInd)
                                If actProject.UpuRA1i.Count = 0 Then actFormUpuRA1.Close()
                            End If
                        End With
                    ElseIf actInput = "//OstaliObrasci/ZapOProOsposobljenosti" Then
                        With Me.cmbDescriptions
                            Dim intInd As Integer = .SelectedIndex
                            ' This is the last branch. If actInput equals none of the tested
                            ' paths, the whole If block does nothing.
                            If intInd < actProject.ZapOOspZapisnici.Count And intInd >= 0 Then
                                actProject.ZapOOspZapisnici.RemoveAt(intInd)
                                If actProject.ZapOOspZapisnici.Count = 0 Then actFormZapOProOsposobljenosti.Close()
                            End If
                        End With

                    End If
                    ' This runs after every Yes, whether or not a branch removed an element.
                    ' Because Renumber comes first, whatever it changes is already done when
                    ' FillItemsCombo runs.
                    Renumber()
                    FillItemsCombo()
                    ' IsChanged is set on every Yes, even when the bounds check or an unmatched
                    ' path meant nothing was removed.
                    IsChanged = True
                Case MsgBoxResult.No
                    ' Once a description is selected, answering No is the only way out of the
                    ' handler without calling SaveReport.
                    Exit Sub
            End Select
        End If
        ' This line is reached after Yes, and also when an ID but no description is selected. In
        ' the second case nothing is removed but the report is still saved.
        SaveReport()
    End Sub


End Class

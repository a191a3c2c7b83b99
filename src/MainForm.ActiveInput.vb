' Opens or re-focuses the MDI child form that matches a path-like key, and keeps the main form's
' two selection combo boxes in step. ShowActiveInput creates each child once and stores it in its
' field, or brings the stored instance forward, then refills and reselects the combos and records
' the key in modRALLETIA.oldInput. The shared flag modRALLETIA.actProject.InterMode is held False
' while forms are built and combos change, and is set back to True at the end of each handler.
' cmbDescriptions copies its index into cmbIDs, so the two item lists are read index for index.
' Option Compare Text makes every key comparison below case-insensitive.
Option Compare Text
Option Explicit On

Imports System.Xml.Schema

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' actInput is compared against the whole key, not just its last segment:
    ''' "//Radnici/ZasSredstva" opens frmZasSredstva, while "//ZasSredstva" opens frmSredstva
    ''' through a different field. A key matching no branch opens nothing but still refreshes the
    ''' combos and becomes oldInput.
    ''' </summary>
    Private Sub ShowActiveInput(ByVal actInput As String)

        ' Cleared first so anything reading the flag while forms are created, shown or focused
        ' sees False; it is forced back to True at the end whichever branch ran.
        modRALLETIA.actProject.InterMode = False

        ' Each branch follows one pattern. If the field is Nothing, it builds the form, parents it
        ' to this MDI container, shows it and stores the reference. Otherwise it focuses the
        ' stored instance and raises it, so a second request never makes a duplicate window.
        If actInput = "//PodOTvrtki" Then
            ' The same key can also be sent to the "//Radnici" parent node, which deliberately has
            ' an empty branch, per the existing note, so no form is opened for it.
            If actFormPodOPoslodavcu Is Nothing = True Then
                modRALLETIA.actProject.InterMode = False
                actFormPodOPoslodavcu = New frmPodOPoslodavcu
                ' MdiParent must be set before Show so the form opens inside this window rather
                ' than as a separate top-level window.
                actFormPodOPoslodavcu.MdiParent = Me
                actFormPodOPoslodavcu.Show()
                ' Set True right after Show, so later steps in this branch and the code after the
                ' If chain run with the flag on.
                modRALLETIA.actProject.InterMode = True
            Else
                ' Focus and BringToFront act on the existing instance, so anything already typed
                ' into it is kept rather than reset by a new form.
                actFormPodOPoslodavcu.Focus()
                actFormPodOPoslodavcu.BringToFront()
            End If
        ElseIf actInput = "//Radnici" Then
            'ništa se ne događa inače se blokira
        ElseIf actInput = "//Radnici/OpciPodORadniku" Then
            If actFormOpciPodORadniku Is Nothing = True Then
                modRALLETIA.actProject.InterMode = False
                actFormOpciPodORadniku = New frmOpciPodORadniku
                actFormOpciPodORadniku.MdiParent = Me
                actFormOpciPodORadniku.Show()
                ' The control focus is requested only after Show, because a WinForms control that
                ' is not yet visible cannot take focus.
                actFormOpciPodORadniku.txtIme.Focus()
                modRALLETIA.actProject.InterMode = True
            Else
                actFormOpciPodORadniku.Focus()
                actFormOpciPodORadniku.BringToFront()
            End If
        ElseIf actInput = "//Radnici/PodOOspZaRadNaSigNacin" Then
            If actFormPodOOspZaRadNaSigNacin Is Nothing = True Then
                modRALLETIA.actProject.InterMode = False
                actFormPodOOspZaRadNaSigNacin = New frmPodOOspZaRadNaSigNacin
                actFormPodOOspZaRadNaSigNacin.MdiParent = Me
                actFormPodOOspZaRadNaSigNacin.Show()
                modRALLETIA.actProject.InterMode = True
            Else
                actFormPodOOspZaRadNaSigNacin.Focus()
                actFormPodOOspZaRadNaSigNacin.BringToFront()
            End If
        ElseIf actInput = "//Radnici/PodOPosSPosUvjRada" Then
            If actFormPodOPosSPosUvjRada Is Nothing Then
                modRALLETIA.actProject.InterMode = False
                actFormPodOPosSPosUvjRada = New frmPodOPosSPosUvjRada
                actFormPodOPosSPosUvjRada.MdiParent = Me
                actFormPodOPosSPosUvjRada.Show()
                modRALLETIA.actProject.InterMode = True
            Else
                actFormPodOPosSPosUvjRada.Focus()
                actFormPodOPosSPosUvjRada.BringToFront()
            End If
        ElseIf actInput = "//Radnici/PodOOstOsposobljavanjima" Then
            If actFormPodOOstOsposobljavanjima Is Nothing = True Then
                modRALLETIA.actProject.InterMode = False
                actFormPodOOstOsposobljavanjima = New frmPodOOstOsposobljavanjima
                actFormPodOOstOsposobljavanjima.MdiParent = Me
                actFormPodOOstOsposobljavanjima.Show()
                modRALLETIA.actProject.InterMode = True
                ' The size is applied after Show and InterMode, so it overrides the designer size
                ' of this form each time it is first opened; the re-focus path leaves the size as
                ' the user left it.
                actFormPodOOstOsposobljavanjima.Height = 150
                actFormPodOOstOsposobljavanjima.Width = 600

            Else
                actFormPodOOstOsposobljavanjima.Focus()
                actFormPodOOstOsposobljavanjima.BringToFront()
            End If
        ElseIf actInput = "//Radnici/ZasSredstva" Then
            If actFormZasSredstva Is Nothing = True Then
                modRALLETIA.actProject.InterMode = False
                actFormZasSredstva = New frmZasSredstva
                actFormZasSredstva.MdiParent = Me
                actFormZasSredstva.Show()
                modRALLETIA.actProject.InterMode = True
                ' Same pattern as above: a fixed 628 by 427 size is applied only on first
                ' creation.
                actFormZasSredstva.Height = 427
                actFormZasSredstva.Width = 628
            Else
                actFormZasSredstva.Focus()
                actFormZasSredstva.BringToFront()
            End If
        ElseIf actInput = "//Sredstva_rada/StrIUreSPovOpasnostima" Then
            If actFormStrIUreSPovOpasnostima Is Nothing = True Then
                modRALLETIA.actProject.InterMode = False
                actFormStrIUreSPovOpasnostima = New frmStrIUreSPovOpasnostima
                actFormStrIUreSPovOpasnostima.MdiParent = Me
                actFormStrIUreSPovOpasnostima.Show()
                ' Put into the first combo of the new form once it is visible, as with txtIme
                ' above.
                actFormStrIUreSPovOpasnostima.cmbNazStrUredaja1.Focus()


                modRALLETIA.actProject.InterMode = True
            Else
                actFormStrIUreSPovOpasnostima.Focus()
                actFormStrIUreSPovOpasnostima.BringToFront()
            End If
        ElseIf actInput = "//Sredstva_rada/OstStrIUredaji" Then
            If actFormOstStrIUredaji Is Nothing Then
                modRALLETIA.actProject.InterMode = False
                actFormOstStrIUredaji = New frmOstStrIUredaji
                actFormOstStrIUredaji.MdiParent = Me
                actFormOstStrIUredaji.Show()
                ' Here the combo is cmbNazStrUredaja2 on the second equipment form, again after
                ' Show.
                actFormOstStrIUredaji.cmbNazStrUredaja2.Focus()

                modRALLETIA.actProject.InterMode = True
            Else
                actFormOstStrIUredaji.Focus()
                actFormOstStrIUredaji.BringToFront()
            End If
        ElseIf actInput = "//Sredstva_rada/Instalacije" Then
            If actFormInstalacije Is Nothing Then
                modRALLETIA.actProject.InterMode = False
                actFormInstalacije = New frmInstalacije
                actFormInstalacije.MdiParent = Me
                actFormInstalacije.Show()
                modRALLETIA.actProject.InterMode = True
            Else
                actFormInstalacije.Focus()
                actFormInstalacije.BringToFront()
            End If
        ElseIf actInput = "//Sredstva_rada/VatAparati" Then
            If actFormVatAparati Is Nothing = True Then
                modRALLETIA.actProject.InterMode = False
                actFormVatAparati = New frmVatAparati
                actFormVatAparati.MdiParent = Me
                actFormVatAparati.Show()
                modRALLETIA.actProject.InterMode = True
            Else
                actFormVatAparati.Focus()
                actFormVatAparati.BringToFront()
            End If
        ElseIf actInput = "//RadOkolis" Then
            If actFormRadOkolis Is Nothing Then
                modRALLETIA.actProject.InterMode = False
                actFormRadOkolis = New frmRadOkolis
                actFormRadOkolis.MdiParent = Me
                actFormRadOkolis.Show()
                modRALLETIA.actProject.InterMode = True
            Else
                actFormRadOkolis.Focus()
                actFormRadOkolis.BringToFront()
            End If
        ElseIf actInput = "//Opasne_tvari" Then
            If actFormOpaTvari Is Nothing Then
                modRALLETIA.actProject.InterMode = False
                actFormOpaTvari = New frmOpaTvari
                actFormOpaTvari.MdiParent = Me
                actFormOpaTvari.Show()
                modRALLETIA.actProject.InterMode = True
            Else
                actFormOpaTvari.Focus()
                actFormOpaTvari.BringToFront()
            End If
        ElseIf actInput = "//Ozljede_bolesti_poremecaji" Then
            If actFormOzljBolPoremecaji Is Nothing Then
                modRALLETIA.actProject.InterMode = False
                ' The field and form class names differ here, so a search by one name will not
                ' find the other.
                actFormOzljBolPoremecaji = New frmOzljBolIPorUTehProcesu
                actFormOzljBolPoremecaji.MdiParent = Me
                actFormOzljBolPoremecaji.Show()
                modRALLETIA.actProject.InterMode = True
            Else
                actFormOzljBolPoremecaji.Focus()
                actFormOzljBolPoremecaji.BringToFront()
            End If
        ElseIf actInput = "//NacVodPosZasNaRadu" Then
            If actFormNacVodPosZasNaRadu Is Nothing Then
                modRALLETIA.actProject.InterMode = False
                actFormNacVodPosZasNaRadu = New frmNacVodPosZasNaRadu
                actFormNacVodPosZasNaRadu.MdiParent = Me
                actFormNacVodPosZasNaRadu.Show()
                modRALLETIA.actProject.InterMode = True
            Else
                actFormNacVodPosZasNaRadu.Focus()
                actFormNacVodPosZasNaRadu.BringToFront()
            End If
        ElseIf actInput = "//OstaliObrasci/ObaOOzljNaRadu" Then
            If actFormDogadaji Is Nothing Then
                modRALLETIA.actProject.InterMode = False
                actFormDogadaji = New frmDogadaji
                actFormDogadaji.MdiParent = Me
                actFormDogadaji.Show()
                modRALLETIA.actProject.InterMode = True
            Else
                actFormDogadaji.Focus()
                actFormDogadaji.BringToFront()
            End If
        ElseIf actInput = "//OstaliObrasci/ObaOPocIzvRadova" Then
            If actFormObaOPrivRadilistu Is Nothing Then
                modRALLETIA.actProject.InterMode = False
                ' The key names one form but the field and class hold frmObaOPriERadilistu; keep
                ' all three together when renaming.
                actFormObaOPrivRadilistu = New frmObaOPriERadilistu
                actFormObaOPrivRadilistu.MdiParent = Me
                actFormObaOPrivRadilistu.Show()
                modRALLETIA.actProject.InterMode = True
            Else
                actFormObaOPrivRadilistu.Focus()
                actFormObaOPrivRadilistu.BringToFront()
            End If
        ElseIf actInput = "//OstaliObrasci/UpuRA1" Then
            If actFormUpuRA1 Is Nothing Then
                modRALLETIA.actProject.InterMode = False
                actFormUpuRA1 = New frmUpuRA1
                actFormUpuRA1.MdiParent = Me
                actFormUpuRA1.Show()
                modRALLETIA.actProject.InterMode = True
            Else
                actFormUpuRA1.Focus()
                actFormUpuRA1.BringToFront()
            End If
        ElseIf actInput = "//OstaliObrasci/ZapOProOsposobljenosti" Then
            If actFormZapOProOsposobljenosti Is Nothing Then
                modRALLETIA.actProject.InterMode = False
                actFormZapOProOsposobljenosti = New frmZapOProOsposobljenosti
                actFormZapOProOsposobljenosti.MdiParent = Me
                actFormZapOProOsposobljenosti.Show()
                modRALLETIA.actProject.InterMode = True
            Else
                actFormZapOProOsposobljenosti.Focus()
                actFormZapOProOsposobljenosti.BringToFront()
            End If
        ElseIf actInput = "//ZasSredstva" Then
            ' Top-level "//ZasSredstva" uses actFormSredstva and frmSredstva, separate from the
            ' "//Radnici/ZasSredstva" branch above.
            If actFormSredstva Is Nothing Then
                modRALLETIA.actProject.InterMode = False
                actFormSredstva = New frmSredstva
                actFormSredstva.MdiParent = Me
                actFormSredstva.Show()
                modRALLETIA.actProject.InterMode = True
            Else
                actFormSredstva.Focus()
                actFormSredstva.BringToFront()
            End If
        End If

        ' Runs for every key, including "//Radnici" and unmatched ones, so the combos always
        ' reflect the current input after this call.
        FillItemsCombo()
        SelectItem()
        ' A value of -1 after SelectItem means no matching entry was selected, so the last entry
        ' is chosen instead.
        If modRALLETIA.iSelCombo = -1 Then
            ' Worked number: with 5 entries the index becomes 4, the last entry; with an empty
            ' list it stays -1, which clears the selection rather than throwing.
            modRALLETIA.iSelCombo = Me.cmbDescriptions.Items.Count - 1
            ' Setting this index fires cmbDescriptions_SelectedIndexChanged, which copies the same
            ' index into cmbIDs and so runs cmbIDs_SelectedIndexChanged too.
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo
        End If
        ' Stored only after the form and combos have been handled, so during the steps above
        ' oldInput still holds the previous key.
        modRALLETIA.oldInput = actInput
        modRALLETIA.actProject.InterMode = True
    End Sub

    ''' <summary>
    ''' Syncs the descriptions combo back to the index in modRALLETIA.iSelCombo after a change of
    ''' the ID combo, but only for the listed keys.
    ''' </summary>
    Private Sub cmbIDs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbIDs.SelectedIndexChanged

        ' Called before InterMode is cleared, so SelectItem runs while the flag still holds its
        ' previous value.
        SelectItem()
        ' Held False while the descriptions index is set, because that set re-enters
        ' cmbDescriptions_SelectedIndexChanged.
        modRALLETIA.actProject.InterMode = False
        ' This reads the module-level modRALLETIA.actInput, not the value passed to
        ' ShowActiveInput. Keys not listed here, such as "//PodOTvrtki", "//NacVodPosZasNaRadu",
        ' "//ZasSredstva" and the bare "//Sredstva_rada/Instalacije", leave cmbDescriptions
        ' unchanged.
        If modRALLETIA.actInput = "//Radnici/OpciPodORadniku" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo

        ElseIf modRALLETIA.actInput = "//Radnici/PodOOspZaRadNaSigNacin" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo

        ElseIf modRALLETIA.actInput = "//Radnici/PodOPosSPosUvjRada" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo

        ElseIf modRALLETIA.actInput = "//Radnici/PodOOstOsposobljavanjima" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo

        ElseIf modRALLETIA.actInput = "//Radnici/ZasSredstva" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo

        ElseIf modRALLETIA.actInput = "//Sredstva_rada/StrIUreSPovOpasnostima" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo

        ElseIf modRALLETIA.actInput = "//Sredstva_rada/OstStrIUredaji" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo

        ElseIf modRALLETIA.actInput = "//Sredstva_rada/Instalacije/EleInstalacija" Then
            ' The installation keys are matched by their full sub-paths, one branch per
            ' installation type; every branch does the same assignment.
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo


        ElseIf modRALLETIA.actInput = "//Sredstva_rada/Instalacije/GroInstalacija" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo

        ElseIf modRALLETIA.actInput = "//Sredstva_rada/Instalacije/PliInstalacija" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo
        ElseIf modRALLETIA.actInput = "//Sredstva_rada/Instalacije/StaSusZaDojDetIGasPozara" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo
        ElseIf modRALLETIA.actInput = "//Sredstva_rada/Instalacije/ProRasvjeta" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo
        ElseIf modRALLETIA.actInput = "//Sredstva_rada/Instalacije/StaElektricitet" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo
        ElseIf modRALLETIA.actInput = "//Sredstva_rada/VatAparati" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo
        ElseIf modRALLETIA.actInput = "//RadOkolis" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo
        ElseIf modRALLETIA.actInput = "//Opasne_tvari" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo
        ElseIf modRALLETIA.actInput = "//Ozljede_bolesti_poremecaji" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo
        ElseIf modRALLETIA.actInput = "//OstaliObrasci/ObaOPocIzvRadova" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo
        ElseIf modRALLETIA.actInput = "//OstaliObrasci/ObaOOzljNaRadu" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo
        ElseIf modRALLETIA.actInput = "//OstaliObrasci/UpuRA1" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo
        ElseIf modRALLETIA.actInput = "//OstaliObrasci/ZapOProOsposobljenosti" Then
            Me.cmbDescriptions.SelectedIndex = modRALLETIA.iSelCombo
        End If
        ' Restored unconditionally, so the flag ends True even when no listed key matched.
        modRALLETIA.actProject.InterMode = True
    End Sub


    ''' <summary>
    ''' Drives the pair from the descriptions side; the ID combo's handler then reselects
    ''' descriptions from iSelCombo.
    ''' </summary>
    Private Sub cmbDescriptions_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDescriptions.SelectedIndexChanged
        ' The index is copied directly, so cmbIDs must hold at least as many items as
        ' cmbDescriptions in the same order; an index beyond cmbIDs' count throws
        ' ArgumentOutOfRangeException.
        cmbIDs.SelectedIndex = cmbDescriptions.SelectedIndex
    End Sub


    Private Sub cmbDescriptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDescriptions.Click
    End Sub

End Class

Option Compare Text

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Points the evt* fields at the registers actProject and actDataBase now hold, so that their
    ''' ActiveDataChanged reaches the handlers below. Called wherever those are created or replaced.
    ''' </summary>
    Friend Sub SetDataEvents()
        ' Thirteen fields take registers from actProject and the last one from actDataBase. A
        ' register added to either one needs a field, an assignment here and a handler below, or
        ' its changes never refresh the lists.
        evtRadnici = actProject.Radnici
        evtStrIUreSPovOpasnostima = actProject.StrIUreSPovOpasnostima
        evtOstStrIUredaji = actProject.OstStrIUredaji
        evtEleInstalacije = actProject.EleInstalacije
        evtGroInstalacije = actProject.GroInstalacije
        evtPliInstalacije = actProject.PliInstalacije
        evtStaSustaviZaDojDetIGasPozara = actProject.StaSustaviZaDojDetIGasPozara
        evtProRasvjete = actProject.ProRasvjete
        evtStaElektriciteti = actProject.StaElektriciteti
        evtVatAparati = actProject.VatAparati
        evtRadOkolisi = actProject.RadOkolisi
        evtOpaTvari = actProject.OpaTvari
        evtOzljBolPoremecaji = actProject.OzljBolPoremecaji
        evtZasSredstva = actDataBase.ZasSredstva
    End Sub

    ''' <summary>
    ''' When the section open in the tree (actInput Like sSection) lists the changed register, its
    ''' lists are built again and the changed record is selected, so its entry shows it as saved.
    ''' </summary>
    Private Sub RefreshItem(ByVal sSection As String, ByVal index As Integer)
        ' Like follows Option Compare Text, so case is ignored. A pattern ending in * matches any
        ' deeper path. A pattern without a wildcard must equal actInput as a whole.
        If Not actInput Like sSection Then Exit Sub
        ' oldInput differs from actInput only while FillItemsCombo runs. This is the same "nema"
        ' reset the sort handlers use to force a rebuild; afterwards oldInput matches actInput
        ' again.
        oldInput = "nema"
        FillItemsCombo()
        oldInput = actInput
        ' An index outside the rebuilt combo is ignored. For example, index 5 with five items, or
        ' -1, leaves whatever selection FillItemsCombo made.
        If index >= 0 And index < cmbDescriptions.Items.Count Then cmbDescriptions.SelectedIndex = index
    End Sub

    ''' <summary>
    ''' Each handler passes the tree path of its register's section. If the path differs from what
    ''' actInput holds for that section, RefreshItem exits and the entry is not refreshed. Only the
    ''' Radnici pattern accepts subpaths.
    ''' </summary>
    Private Sub evtRadnici_ActiveDataChanged(ByVal index As Integer) Handles evtRadnici.ActiveDataChanged
        RefreshItem("//Radnici*", index)
    End Sub

    Private Sub evtStrIUreSPovOpasnostima_ActiveDataChanged(ByVal index As Integer) Handles evtStrIUreSPovOpasnostima.ActiveDataChanged
        RefreshItem("//Sredstva_rada/StrIUreSPovOpasnostima", index)
    End Sub

    Private Sub evtOstStrIUredaji_ActiveDataChanged(ByVal index As Integer) Handles evtOstStrIUredaji.ActiveDataChanged
        RefreshItem("//Sredstva_rada/OstStrIUredaji", index)
    End Sub

    Private Sub evtEleInstalacije_ActiveDataChanged(ByVal index As Integer) Handles evtEleInstalacije.ActiveDataChanged
        RefreshItem("//Sredstva_rada/Instalacije/EleInstalacija", index)
    End Sub

    Private Sub evtGroInstalacije_ActiveDataChanged(ByVal index As Integer) Handles evtGroInstalacije.ActiveDataChanged
        RefreshItem("//Sredstva_rada/Instalacije/GroInstalacija", index)
    End Sub

    Private Sub evtPliInstalacije_ActiveDataChanged(ByVal index As Integer) Handles evtPliInstalacije.ActiveDataChanged
        RefreshItem("//Sredstva_rada/Instalacije/PliInstalacija", index)
    End Sub

    Private Sub evtStaSustaviZaDojDetIGasPozara_ActiveDataChanged(ByVal index As Integer) Handles evtStaSustaviZaDojDetIGasPozara.ActiveDataChanged
        RefreshItem("//Sredstva_rada/Instalacije/StaSusZaDojDetIGasPozara", index)
    End Sub

    Private Sub evtProRasvjete_ActiveDataChanged(ByVal index As Integer) Handles evtProRasvjete.ActiveDataChanged
        RefreshItem("//Sredstva_rada/Instalacije/ProRasvjeta", index)
    End Sub

    Private Sub evtStaElektriciteti_ActiveDataChanged(ByVal index As Integer) Handles evtStaElektriciteti.ActiveDataChanged
        RefreshItem("//Sredstva_rada/Instalacije/StaElektricitet", index)
    End Sub

    Private Sub evtVatAparati_ActiveDataChanged(ByVal index As Integer) Handles evtVatAparati.ActiveDataChanged
        RefreshItem("//Sredstva_rada/VatAparati", index)
    End Sub

    Private Sub evtRadOkolisi_ActiveDataChanged(ByVal index As Integer) Handles evtRadOkolisi.ActiveDataChanged
        RefreshItem("//RadOkolis", index)
    End Sub

    Private Sub evtOpaTvari_ActiveDataChanged(ByVal index As Integer) Handles evtOpaTvari.ActiveDataChanged
        RefreshItem("//Opasne_tvari", index)
    End Sub

    Private Sub evtOzljBolPoremecaji_ActiveDataChanged(ByVal index As Integer) Handles evtOzljBolPoremecaji.ActiveDataChanged
        RefreshItem("//Ozljede_bolesti_poremecaji", index)
    End Sub

    ''' <summary>
    ''' ZasSredstva belongs to actDataBase, not actProject, so this handler reacts to changes in the
    ''' common database.
    ''' </summary>
    Private Sub evtZasSredstva_ActiveDataChanged(ByVal index As Integer) Handles evtZasSredstva.ActiveDataChanged
        RefreshItem("//ZasSredstva", index)
    End Sub

    ''' <summary>
    ''' Renumber alters the records, so IsChanged is set and the next timMain tick saves the
    ''' project. Unlike RefreshItem, this handler leaves oldInput at "nema" after the rebuild.
    ''' </summary>
    Private Sub miPodRenumeriraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPodRenumeriraj.Click
        Renumber()
        IsChanged = True
        oldInput = "nema"
        FillItemsCombo()
    End Sub

    ''' <summary>
    ''' LayoutMdi arranges the MDI children, such as the search and list forms opened with MdiParent
    ''' = Me; the main window itself does not move.
    ''' </summary>
    Private Sub miWCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miWCascade.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub miWTileHorizontally_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miWTileHorizontally.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub miWTileVertically_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miWTileVertically.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

End Class

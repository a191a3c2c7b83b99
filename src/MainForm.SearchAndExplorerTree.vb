' Moves the form's data selection to match what the user searched for or picked, and reacts to
' choices in the data explorer tree. The search button finds the register that fits both the
' searched item's description and the active input path in actInput. It then sets cmbIDs to the
' position of the item whose EviBroj equals the sought ID, and runs a second such pass for
' PrikazItemID. Choosing a tree node stores its Tag as the new actInput, hands it to
' ShowActiveInput and bolds that node. Text comparison makes every = and Like below ignore case.
Option Compare Text

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects in cmbIDs the searched item (SeaItemID) and then the pick held in PrikazItemID. It
    ''' relies on cmbIDs listing each register's items in the same order as the collection.
    ''' </summary>
    Private Sub tbbShoSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbShoSearch.Click
        Dim i As Integer

        ' The pattern "//Radnici*" accepts any path that begins with "//Radnici", so nested paths
        ' under that section also match.
        If SeaItemDescription = "Radnici" And actInput Like "//Radnici*" Then
            ' Starting at -1 makes the first increment give 0, so i equals the combo index; a
            ' match on the third worker sets SelectedIndex to 2.
            i = -1
            For Each Radnik As clsRadnik In actProject.Radnici
                i = i + 1
                ' The loop does not stop at a match, so with duplicate EviBroj values the last one
                ' is selected. With no match, the previous selection stays.
                If Radnik.EviBroj = SeaItemID Then
                    cmbIDs.SelectedIndex = i
                End If
            Next
            ' Jumps past the remaining search blocks straight to the PrikazItemID pass.
            GoTo PrikazForma
        End If

        If SeaItemDescription = "StrIUreSPovOpasnostima" And actInput Like "//Sredstva_rada/StrIUreSPovOpasnostima*" Then
            i = -1
            For Each Stroj As clsStrojIUreSPovOpasnostima In actProject.StrIUreSPovOpasnostima
                i = i + 1
                If Stroj.EviBroj = SeaItemID Then
                    cmbIDs.SelectedIndex = i
                End If
            Next
            GoTo PrikazForma
        End If

        If SeaItemDescription = "VatAparati" And actInput Like "//Sredstva_rada/VatAparati*" Then
            i = -1
            For Each VatAparat As clsVatAparat In actProject.VatAparati
                i = i + 1
                If VatAparat.EviBroj = SeaItemID Then
                    cmbIDs.SelectedIndex = i
                End If
            Next
            GoTo PrikazForma
        End If

        If SeaItemDescription = "OstStrIUredaji" And actInput Like "//Sredstva_rada/OstStrIUredaji*" Then
            i = -1
            For Each OstStrIUredaj As clsOstStrIUredaj In actProject.OstStrIUredaji
                i = i + 1
                If OstStrIUredaj.EviBroj = SeaItemID Then
                    cmbIDs.SelectedIndex = i
                End If
            Next
            GoTo PrikazForma
        End If

        'ELEKTRICNE I INFRASTRUKTURNI OBJEKTI

        If SeaItemDescription = "Instalacije" Then
            ' One description covers six installation registers, chosen by how the active path
            ' ends, since the leading * accepts any prefix.
            If actInput Like "*PliInstalacija" Then
                i = -1
                For Each PliItalaciji As clsPliInstalacija In actProject.PliInstalacije
                    i = i + 1
                    If PliItalaciji.EviBroj = SeaItemID Then
                        cmbIDs.SelectedIndex = i
                    End If
                Next

            ElseIf actInput Like "*EleInstalacija" Then
                i = -1
                For Each EleItalaciji As clsEleInstalacija In actProject.EleInstalacije
                    i = i + 1
                    If EleItalaciji.EviBroj = SeaItemID Then
                        cmbIDs.SelectedIndex = i
                    End If
                Next

            ElseIf actInput Like "*GroInstalacija" Then
                i = -1
                For Each GroItalaci As clsGroInstalacija In actProject.GroInstalacije
                    i = i + 1
                    If GroItalaci.EviBroj = SeaItemID Then
                        cmbIDs.SelectedIndex = i
                    End If
                Next

            ElseIf actInput Like "*StaElektricitet" Then
                i = -1
                For Each StaElektricitet As clsStaElektricitet In actProject.StaElektriciteti
                    i = i + 1
                    If StaElektricitet.EviBroj = SeaItemID Then
                        cmbIDs.SelectedIndex = i
                    End If
                Next

            ElseIf actInput Like "*ProRasvjeta" Then
                i = -1
                For Each ProRasvjet As clsProRasvjeta In actProject.ProRasvjete
                    i = i + 1
                    If ProRasvjet.EviBroj = SeaItemID Then
                        cmbIDs.SelectedIndex = i
                    End If
                Next

            ElseIf actInput Like "*StaSusZaDojDetIGasPozara" Then
                i = -1
                For Each StaSus As clsStaSusZaDojDetIGasPozara In actProject.StaSustaviZaDojDetIGasPozara
                    i = i + 1
                    If StaSus.EviBroj = SeaItemID Then
                        cmbIDs.SelectedIndex = i
                    End If
                Next
            Else
                ' After the message, the GoTo below still runs the PrikazItemID pass.
                MsgBox("Odgovarajuća grupa podataka nije odabrana!")
            End If
            'ZAVRŠETAK ELEKTRICNE I INFRASTRUKTURNE INSTALACIJE
            GoTo PrikazForma

        Else
            ' Reached for any description not handled above, including an empty one, and then
            ' falls through to the label.
            MsgBox("Odgovarajuća grupa podataka nije odabrana!")
        End If
' Runs on every path, including after the message: the pick of frmPriUpisanih (PrikazItemID) is
' selected only when its register's section is open.
PrikazForma:
        ' This pass runs after the search pass, so if both apply to the open section,
        ' PrikazItemID's item is the one left selected. Only these three registers are handled
        ' here.
        If PrikazItemDescription = "Radnici" And actInput Like "//Radnici*" Then
            i = -1
            For Each Radnik As clsRadnik In actProject.Radnici
                i = i + 1
                If Radnik.EviBroj = PrikazItemID Then
                    cmbIDs.SelectedIndex = i
                End If
            Next

        End If

        If PrikazItemDescription = "StrIUreSPovOpasnostima" And actInput Like "//Sredstva_rada/StrIUreSPovOpasnostima*" Then
            i = -1
            For Each Stroj As clsStrojIUreSPovOpasnostima In actProject.StrIUreSPovOpasnostima
                i = i + 1
                If Stroj.EviBroj = PrikazItemID Then
                    cmbIDs.SelectedIndex = i
                End If
            Next
        End If

        If PrikazItemDescription = "VatAparati" And actInput Like "//Sredstva_rada/VatAparati*" Then
            i = -1
            For Each VatAparat As clsVatAparat In actProject.VatAparati
                i = i + 1
                If VatAparat.EviBroj = PrikazItemID Then
                    cmbIDs.SelectedIndex = i
                End If
            Next
        End If


    End Sub

    ''' <summary>
    ''' The forwarded handler receives Nothing for sender and e, so it must not depend on them; the
    ''' three handlers below work the same way.
    ''' </summary>
    Private Sub ctmAddOrgUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmAddOrgUnit.Click
        Call miAddOrgUnit_Click(Nothing, Nothing)
    End Sub

    Private Sub ctmAddOrgSubUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmAddOrgSubUnit.Click
        Call miAddOrgSubUnit_Click(Nothing, Nothing)
    End Sub

    Private Sub ctmRenOrgUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmRenOrgUnit.Click
        Call miRenOrgUnit_Click(Nothing, Nothing)
    End Sub

    Private Sub ctmDelOrgUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmDelOrgUnit.Click
        Call miDelOrgUnit_Click(Nothing, Nothing)
    End Sub

    Private Sub SortirajPoNazivuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSortByName.Click

    End Sub

    ''' <summary>
    ''' Runs the selection logic on the current SelectedNode. This covers a click on the already
    ''' selected node, which raises no AfterSelect. On a fresh selection both events can run it, and
    ''' on the second run oldInput ends up equal to actInput.
    ''' </summary>
    Private Sub trvDataExplorer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trvDataExplorer.Click
        Call trvDataExplorer_AfterSelect(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Applied to every root node and direct child that already has a font; the selected node gets
    ''' a bold face one point smaller.
    ''' </summary>
    Private ReadOnly fntTrvNodeRegular As New Font("Tahoma", 11, FontStyle.Regular)
    Private ReadOnly fntTrvNodeSelected As New Font("Tahoma", 10, FontStyle.Bold)

    ''' <summary>
    ''' Uses only trvDataExplorer.SelectedNode and never e, so it can be called with Nothing
    ''' arguments.
    ''' </summary>
    Private Sub trvDataExplorer_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvDataExplorer.AfterSelect
        Dim Parent As TreeNode, Child As TreeNode

        With trvDataExplorer
            If .SelectedNode Is Nothing Then Exit Sub
            ' Nodes without a Tag change neither actInput nor the highlighting.
            If .SelectedNode.Tag Is Nothing Then Exit Sub

            ' Keeps the previous input before the node's Tag replaces it.
            oldInput = actInput
            actInput = .SelectedNode.Tag
            Call ShowActiveInput(actInput)

            'ovo je hack (moglo se probati i sa TreeView.DrawNode)
            For Each Parent In trvDataExplorer.Nodes
                With Parent
                    ' Nodes with no NodeFont of their own draw with the tree's font and are left
                    ' unchanged. Only root nodes and their direct children are reset.
                    If Not .NodeFont Is Nothing Then .NodeFont = fntTrvNodeRegular
                    For Each Child In Parent.Nodes
                        With Child
                            If Not .NodeFont Is Nothing Then .NodeFont = fntTrvNodeRegular
                        End With
                    Next
                End With
            Next

            ' Set after the reset so the bold face is not overwritten.
            trvDataExplorer.SelectedNode.NodeFont = fntTrvNodeSelected
        End With
    End Sub
End Class

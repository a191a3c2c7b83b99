''' <summary>
''' Lets the user pick one of six installation kinds from cmbVrsInstalacije and makes the matching
''' child window the only open one of those six. On a selection change it closes whichever sibling
''' forms are open and sets the shared actInput to the path of the chosen kind. It then creates and
''' shows the chosen form, or brings an existing one to the front, and has the matching project
''' collection raise its active-data event for iSelItem. The form keeps its global reference
''' actFormInstalacije while it is open, clears it when it closes, and hides other forms when it
''' loads.
''' </summary>
Public Class frmInstalacije

    Private Sub cmbVrsInstalacije_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVrsInstalacije.SelectedIndexChanged
        ' Each SelectedIndex from 0 to 5 maps to one form and one project collection: electrical,
        ' then Gro, Pli, StaSusZaDojDetIGasPozara, ProRasvjeta and StaElektricitet. Any other
        ' index, including -1, matches no branch, so no form changes, but the lines after the If
        ' block still run.
        If cmbVrsInstalacije.SelectedIndex = 0 Then
            ' Only the five forms of the other kinds are closed here. The chosen kind's own form
            ' is left open, so picking the same entry again reuses it. iSelInstalacije is reset to
            ' -1 only if at least one form was actually closed; otherwise it keeps its earlier
            ' value.
            If Not actFormGroInstalacija Is Nothing Then
                actFormGroInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormPliInstalacija Is Nothing Then
                actFormPliInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormStaSusZaDojDetIGasPozara Is Nothing Then
                actFormStaSusZaDojDetIGasPozara.Close()
                iSelInstalacije = -1
            End If
            If Not actFormProRasvjeta Is Nothing Then
                actFormProRasvjeta.Close()
                iSelInstalacije = -1
            End If
            If Not actFormStaElektricitet Is Nothing Then
                actFormStaElektricitet.Close()
                iSelInstalacije = -1
            End If
            ' actInput must be set before the form is created or the event is raised, because both
            ' run against the shared path in actInput. The value is an XPath-style path naming the
            ' node for this kind, for example "//Sredstva_rada/Instalacije/EleInstalacija" for
            ' index 0.
            actInput = "//Sredstva_rada/Instalacije/EleInstalacija"
            ' A Nothing reference means no instance is open. The global is filled here and is
            ' expected to be cleared by the child form's own code when it closes, so the next
            ' selection creates a new instance.
            If actFormEleInstalacija Is Nothing Then
                ' InterMode is held False while the new form is built and shown, and set True only
                ' after Show returns. If the constructor or Show throws, it is left False.
                actProject.InterMode = False
                actFormEleInstalacija = New frmEleInstalacija()
                ' The electrical form takes this form's own MdiParent. The other five branches
                ' assign MainForm directly.
                actFormEleInstalacija.MdiParent = Me.MdiParent
                actFormEleInstalacija.Show()
                actProject.InterMode = True
            Else
                actFormEleInstalacija.Focus()
                actFormEleInstalacija.BringToFront()
            End If
            ' This is raised on both paths, for a new form and for a reused one, so an already
            ' open form is also told about the current iSelItem.
            actProject.EleInstalacije.RaiseEvent_ActiveDataChanged(iSelItem)
        ElseIf cmbVrsInstalacije.SelectedIndex = 1 Then
            If Not actFormEleInstalacija Is Nothing Then
                actFormEleInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormPliInstalacija Is Nothing Then
                actFormPliInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormStaSusZaDojDetIGasPozara Is Nothing Then
                actFormStaSusZaDojDetIGasPozara.Close()
                iSelInstalacije = -1
            End If
            If Not actFormProRasvjeta Is Nothing Then
                actFormProRasvjeta.Close()
                iSelInstalacije = -1
            End If
            If Not actFormStaElektricitet Is Nothing Then
                actFormStaElektricitet.Close()
                iSelInstalacije = -1
            End If
            actInput = "//Sredstva_rada/Instalacije/GroInstalacija"
            If actFormGroInstalacija Is Nothing Then
                actProject.InterMode = False
                actFormGroInstalacija = New frmGroInstalacija()
                ' The Gro branch repeats the index 0 pattern. Only the form type, the path in
                ' actInput and the collection that raises the event differ.
                actFormGroInstalacija.MdiParent = MainForm
                actFormGroInstalacija.Show()
                actProject.InterMode = True
            Else
                actFormGroInstalacija.Focus()
                actFormGroInstalacija.BringToFront()
            End If
            actProject.GroInstalacije.RaiseEvent_ActiveDataChanged(iSelItem)

        ElseIf cmbVrsInstalacije.SelectedIndex = 2 Then
            If Not actFormEleInstalacija Is Nothing Then
                actFormEleInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormGroInstalacija Is Nothing Then
                actFormGroInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormStaSusZaDojDetIGasPozara Is Nothing Then
                actFormStaSusZaDojDetIGasPozara.Close()
                iSelInstalacije = -1
            End If
            If Not actFormProRasvjeta Is Nothing Then
                actFormProRasvjeta.Close()
                iSelInstalacije = -1
            End If
            If Not actFormStaElektricitet Is Nothing Then
                actFormStaElektricitet.Close()
                iSelInstalacije = -1
            End If
            actInput = "//Sredstva_rada/Instalacije/PliInstalacija"
            If actFormPliInstalacija Is Nothing Then
                actProject.InterMode = False
                actFormPliInstalacija = New frmPliInstalacija()
                actFormPliInstalacija.MdiParent = MainForm
                actFormPliInstalacija.Show()
                actProject.InterMode = True
            Else
                actFormPliInstalacija.Focus()
                actFormPliInstalacija.BringToFront()
            End If
            actProject.PliInstalacije.RaiseEvent_ActiveDataChanged(iSelItem)

        ElseIf cmbVrsInstalacije.SelectedIndex = 3 Then
            If Not actFormEleInstalacija Is Nothing Then
                actFormEleInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormGroInstalacija Is Nothing Then
                actFormGroInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormPliInstalacija Is Nothing Then
                actFormPliInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormProRasvjeta Is Nothing Then
                actFormProRasvjeta.Close()
                iSelInstalacije = -1
            End If
            If Not actFormStaElektricitet Is Nothing Then
                actFormStaElektricitet.Close()
                iSelInstalacije = -1
            End If
            actInput = "//Sredstva_rada/Instalacije/StaSusZaDojDetIGasPozara"
            If actFormStaSusZaDojDetIGasPozara Is Nothing Then
                actProject.InterMode = False
                actFormStaSusZaDojDetIGasPozara = New frmStaSusZaDojDetIGasPozara()
                actFormStaSusZaDojDetIGasPozara.MdiParent = MainForm
                actFormStaSusZaDojDetIGasPozara.Show()
                actProject.InterMode = True
            Else
                actFormStaSusZaDojDetIGasPozara.Focus()
                actFormStaSusZaDojDetIGasPozara.BringToFront()
            End If
            actProject.StaSustaviZaDojDetIGasPozara.RaiseEvent_ActiveDataChanged(iSelItem)

        ElseIf cmbVrsInstalacije.SelectedIndex = 4 Then
            If Not actFormEleInstalacija Is Nothing Then
                actFormEleInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormGroInstalacija Is Nothing Then
                actFormGroInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormPliInstalacija Is Nothing Then
                actFormPliInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormStaSusZaDojDetIGasPozara Is Nothing Then
                actFormStaSusZaDojDetIGasPozara.Close()
                iSelInstalacije = -1
            End If
            If Not actFormStaElektricitet Is Nothing Then
                actFormStaElektricitet.Close()
                iSelInstalacije = -1
            End If
            actInput = "//Sredstva_rada/Instalacije/ProRasvjeta"
            If actFormProRasvjeta Is Nothing Then
                actProject.InterMode = False
                actFormProRasvjeta = New frmProRasvjeta()
                actFormProRasvjeta.MdiParent = MainForm
                actFormProRasvjeta.Show()
                actProject.InterMode = True
            Else
                actFormProRasvjeta.Focus()
                actFormProRasvjeta.BringToFront()
            End If
            actProject.ProRasvjete.RaiseEvent_ActiveDataChanged(iSelItem)

        ElseIf cmbVrsInstalacije.SelectedIndex = 5 Then
            If Not actFormEleInstalacija Is Nothing Then
                actFormEleInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormGroInstalacija Is Nothing Then
                actFormGroInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormPliInstalacija Is Nothing Then
                actFormPliInstalacija.Close()
                iSelInstalacije = -1
            End If
            If Not actFormStaSusZaDojDetIGasPozara Is Nothing Then
                actFormStaSusZaDojDetIGasPozara.Close()
                iSelInstalacije = -1
            End If
            If Not actFormProRasvjeta Is Nothing Then
                actFormProRasvjeta.Close()
                iSelInstalacije = -1
            End If
            actInput = "//Sredstva_rada/Instalacije/StaElektricitet"
            If actFormStaElektricitet Is Nothing Then
                actProject.InterMode = False
                actFormStaElektricitet = New frmStaElektricitet()
                actFormStaElektricitet.MdiParent = MainForm
                actFormStaElektricitet.Show()
                actProject.InterMode = True
            Else
                actFormStaElektricitet.Focus()
                actFormStaElektricitet.BringToFront()
            End If
            actProject.StaElektriciteti.RaiseEvent_ActiveDataChanged(iSelItem)
        End If
        ' DoEvents lets pending window messages from the forms just closed and shown be handled
        ' before the items combo is refilled.
        System.Windows.Forms.Application.DoEvents()
        ' oldInput gets a fixed value that matches none of the paths stored in actInput, so the
        ' two no longer compare equal when FillItemsCombo runs.
        oldInput = "nema"
        ' FillItemsCombo is called after every selection change, including one that matched no
        ' branch.
        MainForm.FillItemsCombo()
    End Sub

    Private Sub frmInstalacije_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the global lets the next request for this window create a new instance instead
        ' of using the disposed one.
        actFormInstalacije = Nothing
    End Sub

    Private Sub frmInstalacije_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form passes itself as sender so HideOtherForms knows which form is being loaded.
        Call HideOtherForms(sender)
    End Sub
End Class

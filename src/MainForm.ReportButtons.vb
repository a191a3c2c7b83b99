' Toolbar and menu click handlers on the main MDI form that start reports for the active project,
' actProject. Each split button picks between two Create routines according to which item of its
' drop-down pair is checked, and the pair handlers leave only the clicked item checked. Several
' handlers act only when actInput holds one particular form path and the shared index iSelCombo
' falls inside the matching project collection; otherwise they show a message. Option Compare Text
' makes the actInput string comparisons ignore case.
Option Compare Text

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " v1.4.x "

#Region " Event handlers "

    ''' <summary>
    ''' Each click creates and shows a new selection window as an MDI child, so repeated clicks open
    ''' several windows.
    ''' </summary>
    Private Sub tbbOzljGodIzvjesce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbOzljGodIzvjesce.Click
        Dim oChildForm As New frmGIOdabir
        oChildForm.MdiParent = Me
        oChildForm.Show()
    End Sub


    ''' <summary>
    ''' With tbbSU1 checked, the report covers the whole OstStrIUredaji collection. Otherwise only
    ''' the item at iSelCombo is used, and an out-of-range index does nothing, with no message.
    ''' </summary>
    Private Sub tbbEviStrUredajima_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbbEviStrUredajima.ButtonClick
        If Me.tbbSU1.Checked Then
            CreateSU(actProject.OstStrIUredaji)
        Else
            If iSelCombo > -1 Then
                If iSelCombo < actProject.OstStrIUredaji.Count Then
                    CreateSUA(actProject.OstStrIUredaji(iSelCombo))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both drop-down items share this handler. Clearing both and then checking the sender keeps
    ''' the pair mutually exclusive. The late-bound sender.checked call compiles only with Option
    ''' Strict Off.
    ''' </summary>
    Private Sub tbbSU1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbbSU1.Click, tbbSU2.Click
        Me.tbbSU1.Checked = False
        Me.tbbSU2.Checked = False
        sender.checked = True
    End Sub

    ''' <summary>
    ''' Neither routine takes an argument, so the choice rests only on which installation item is
    ''' checked.
    ''' </summary>
    Private Sub tbbEviInstalacije_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbEviInstalacije.ButtonClick
        If Me.tbbInstalacije1.Checked Then
            CreateIN()
        Else
            CreateINA()
        End If
    End Sub

    Private Sub tbbInstalacije1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbbInstalacije1.Click, tbbInstalacije2.Click
        Me.tbbInstalacije1.Checked = False
        Me.tbbInstalacije2.Checked = False
        sender.checked = True
    End Sub

    Private Sub tbbEviVA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbEviVA.Click
        CreateVAEK()
    End Sub

    ''' <summary>
    ''' Same two-way choice as the other split buttons: tsmiVARP1 checked gives CreateVARP, and
    ''' anything else gives CreateVARPa.
    ''' </summary>
    Private Sub tbbVARP_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbVARP.ButtonClick
        If Me.tsmiVARP1.Checked Then
            CreateVARP()
        Else
            CreateVARPa()
        End If
    End Sub

    ''' <summary>
    ''' tsmiVAPP1 checked gives CreateVAPP; otherwise CreateVAPPa runs.
    ''' </summary>
    Private Sub tbbVAPP_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbbVAPP.ButtonClick
        If tsmiVAPP1.Checked Then
            CreateVAPP()
        Else
            CreateVAPPa()
        End If
    End Sub

    ''' <summary>
    ''' tsmiVAKP1 checked gives CreateVAKP; otherwise CreateVAKPa runs.
    ''' </summary>
    Private Sub tbbVAKP_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbbVAKP.ButtonClick
        If tsmiVAKP1.Checked Then
            CreateVAKP()
        Else
            CreateVAKPa()
        End If
    End Sub

    Private Sub tsmiVARP1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiVARP1.Click, tsmiVARP2.Click
        Me.tsmiVARP1.Checked = False
        Me.tsmiVARP2.Checked = False
        sender.checked = True
    End Sub

    Private Sub tsmiVAPP1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiVAPP1.Click, tsmiVAPP2.Click
        Me.tsmiVAPP1.Checked = False
        Me.tsmiVAPP2.Checked = False
        sender.checked = True
    End Sub

    Private Sub tsmiVAKP1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiVAKP1.Click, tsmiVAKP2.Click
        Me.tsmiVAKP1.Checked = False
        Me.tsmiVAKP2.Checked = False
        sender.checked = True
    End Sub

    ''' <summary>
    ''' Has no Handles clause and runs the same routine as the first VARP option.
    ''' </summary>
    Private Sub tbbEviVARP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CreateVARP()
    End Sub

    Private Sub tbbEviVAKP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CreateVAKP()
    End Sub

    Private Sub tbbEviVAPP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CreateVAPP()
    End Sub

    ''' <summary>
    ''' Passes the project's whole OpaTvari collection, with no selection check.
    ''' </summary>
    Private Sub tbbEviOpaTvarima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbEviOpaTvarima.Click
        CreateOT(actProject.OpaTvari)
    End Sub

    Private Sub tbbEviTehProces_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbEviTehProces.Click
        CreateTP(actProject.OzljBolPoremecaji)
    End Sub

    Private Sub tbbDogadaji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbDogadaji.Click
        ' Clicks made while a different input view is active are ignored.
        If actInput = "//OstaliObrasci/ObaOOzljNaRadu" Then

            ' Valid indexes run from 0 to Count - 1. With 3 events, iSelCombo values 0 to 2 pass,
            ' while -1 or 3 show the message and stop before the collection is indexed.
            If iSelCombo < 0 Or iSelCombo > actProject.Dogadaji.Count - 1 Then
                MsgBox("Događaj nije odabran.", MsgBoxStyle.Information)
                Exit Sub
            End If

            CreateDO(actProject.Dogadaji(iSelCombo))
        End If
    End Sub

    Private Sub tbbPriRadilista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbPriRadilista.Click
        ' Same guard pattern as the events handler, applied to the PriRadilista collection.
        If actInput = "//OstaliObrasci/ObaOPocIzvRadova" Then
            If iSelCombo < 0 Or iSelCombo > actProject.PriRadilista.Count - 1 Then
                MsgBox("Radilište nije odabrano.", MsgBoxStyle.Information)
                Exit Sub
            End If
            CreatePR(actProject.PriRadilista(iSelCombo))
        End If
    End Sub

    Private Sub tbbObrRA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbObrRA1.Click
        ' The bounds check uses iSelCombo, but the item lookup below reads iSelUpuRA1Item.
        If actInput = "//OstaliObrasci/UpuRA1" Then
            If iSelCombo < 0 Or iSelCombo > actProject.UpuRA1i.Count - 1 Then
                MsgBox("Obrazac RA1 nije odabran.", MsgBoxStyle.Information)
                Exit Sub
            End If
            Dim o As clsUpuRA1 = actProject.UpuRA1i.Item(iSelUpuRA1Item)
            ' The chosen RA1 form window opens as an MDI child of this form.
            Dim odaRA1 As New frmOdaUpuRA1
            odaRA1.MdiParent = Me
            odaRA1.Show()
        End If
    End Sub

    Private Sub tbbZapOOsposobljenosti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbZapOOsposobljenosti.Click
        ' Bounds are checked against ZapOOspZapisnici before the selected record is passed on.
        If actInput = "//OstaliObrasci/ZapOProOsposobljenosti" Then
            If iSelCombo < 0 Or iSelCombo > actProject.ZapOOspZapisnici.Count - 1 Then
                MsgBox("Zapisnik o provjeri osposobljenosti za rad na siguran način nije odabran.", MsgBoxStyle.Information)
                Exit Sub
            End If
            CreateZapOProOsposobljenosti(actProject.ZapOOspZapisnici.Item(iSelCombo))
        End If
    End Sub

    Private Sub tbbRokZaPonIspIPreglede_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbRokZaPonIspIPreglede.Click
        CreateR()
    End Sub

    Private Sub miHelpCreLicenses_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miHelpCreLicenses.Click
        ' Invoked from the Help menu.
        RewriteLicenses()
    End Sub
#End Region

#End Region

End Class

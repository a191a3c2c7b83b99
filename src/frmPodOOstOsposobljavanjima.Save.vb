' Runs the edit cycle for one item of actProject.Radnici, chosen by the number typed in
' txtEviBroj, on a form whose seven group boxes are shown one at a time by cmbOstOsposobljavanja.
' butPromijeni checks that the item is not in use, unlocks the fields and calls MarkAsReadOnly.
' butSpremi locks the fields again and calls SaveData, which copies every field into Radnici at
' index number minus one and then calls SaveChanges. butOdustani reloads through FillData and also
' calls SaveChanges. The fifth group edits one entry of a list picked in cmbStrOsposobljavanja,
' and its fields open only while an entry is selected. DataChanged and the butSpremi color track
' unsaved edits across these handlers.
Partial Public Class frmPodOOstOsposobljavanjima
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the form into edit mode for the item whose number is in txtEviBroj, but only when a
    ''' group is chosen in cmbOstOsposobljavanja; otherwise it only shows a message. Edit mode lasts
    ''' until butSpremi_Click or butOdustani_Click locks the fields again.
    ''' </summary>
    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iItemID As Integer
        Dim sPath As String
        Dim sInUseBy As String
        Dim sFile As String
        Dim sComputer As String

        ' TryParse leaves iItemID at 0 for empty or non-numeric text, so the test below treats
        ' that like no item chosen. VB's And evaluates both sides, which is harmless here because
        ' neither side has effects.
        Integer.TryParse(txtEviBroj.Text, iItemID)
        If iItemID > 0 And cmbOstOsposobljavanja.SelectedIndex >= 0 Then
            'check if item is in use
            If actProject.Radnici.CheckIsInUse(iItemID) Then
                ' Dir searches the folder taken from FileName and returns the first matching *.rad
                ' name, or an empty string when there is none. That name is then cut at "_" and
                ' "." by sbExtract to get the computer and user shown in the message.
                sPath = sbExtract(FileName, "\", True)
                sFile = Dir(sPath & "\*.rad")
                sComputer = sbExtract(sFile, "_", True)
                sInUseBy = sbExtract(sFile, "_", 0)
                sInUseBy = sbExtract(sInUseBy, ".", True)

                MsgBox("Forma je trenutno zauzeta od korisnika " & sInUseBy & " na računalu " & sComputer)
                ' Leaving here keeps every field locked and the buttons unchanged, so the item
                ' cannot be edited while it is reported in use.
                Exit Sub
            End If

            'enable change
            butOdustani.Enabled = True

            ' The fields of groups 1 to 4, 6 and 7 are unlocked whichever group is visible, so
            ' switching groups while in edit mode still allows typing.
            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.ReadOnly = False
            txtIspJeIzdao1.ReadOnly = False
            txtBrojIsprave1.ReadOnly = False
            txtDatIzdIsprave1.ReadOnly = False

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.ReadOnly = False
            txtIspJeIzdao2.ReadOnly = False
            txtBrojIsprave2.ReadOnly = False
            txtDatIzdIsprave2.ReadOnly = False

            ' Radio buttons have no ReadOnly, so they are enabled instead; SaveData reads their
            ' Checked state.
            rbNeposredni.Enabled = True
            rbPosIliOvlastenik.Enabled = True

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.ReadOnly = False
            txtIspJeIzdao3.ReadOnly = False
            txtBrojIsprave3.ReadOnly = False
            txtDatIzdIsprave3.ReadOnly = False

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.ReadOnly = False
            txtIspJeIzdao4.ReadOnly = False
            txtBrojIsprave4.ReadOnly = False
            txtDatIzdIsprave4.ReadOnly = False


            ' The list combo and its add button always open. Group 5 fields and the delete button
            ' open only when an entry is already selected; otherwise
            ' cmbStrOsposobljavanja_SelectedIndexChanged unlocks them later, because it sees the
            ' combo enabled.
            cmbStrOsposobljavanja.Enabled = True
            butAddStrOsposobljavanje.Enabled = True
            If cmbStrOsposobljavanja.SelectedIndex >= 0 Then
                butDelStrOsposobljavanje.Enabled = True

                txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.ReadOnly = False
                txtIspJeIzdao5.ReadOnly = False
                txtBrojIsprave5.ReadOnly = False
                txtDatIzdIsprave5.ReadOnly = False
            End If

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.ReadOnly = False
            txtIspJeIzdao6.ReadOnly = False
            txtBrojIsprave6.ReadOnly = False
            txtDatIzdIsprave6.ReadOnly = False

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.ReadOnly = False
            txtIspJeIzdao7.ReadOnly = False
            txtBrojIsprave7.ReadOnly = False
            txtDatIzdIsprave7.ReadOnly = False

            ' The IBeam cursor marks editable fields, while the save and cancel handlers set
            ' Cursors.No. Group 5 follows the same selection rule as its ReadOnly flags.
            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.Cursor = Cursors.IBeam
            txtIspJeIzdao1.Cursor = Cursors.IBeam
            txtBrojIsprave1.Cursor = Cursors.IBeam
            txtDatIzdIsprave1.Cursor = Cursors.IBeam

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.Cursor = Cursors.IBeam
            txtIspJeIzdao2.Cursor = Cursors.IBeam
            txtBrojIsprave2.Cursor = Cursors.IBeam
            txtDatIzdIsprave2.Cursor = Cursors.IBeam

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.Cursor = Cursors.IBeam
            txtIspJeIzdao3.Cursor = Cursors.IBeam
            txtBrojIsprave3.Cursor = Cursors.IBeam
            txtDatIzdIsprave3.Cursor = Cursors.IBeam

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.Cursor = Cursors.IBeam
            txtIspJeIzdao4.Cursor = Cursors.IBeam
            txtBrojIsprave4.Cursor = Cursors.IBeam
            txtDatIzdIsprave4.Cursor = Cursors.IBeam

            If cmbStrOsposobljavanja.SelectedIndex >= 0 Then
                txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Cursor = Cursors.IBeam
                txtIspJeIzdao5.Cursor = Cursors.IBeam
                txtBrojIsprave5.Cursor = Cursors.IBeam
                txtDatIzdIsprave5.Cursor = Cursors.IBeam
            End If

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.Cursor = Cursors.IBeam
            txtIspJeIzdao6.Cursor = Cursors.IBeam
            txtBrojIsprave6.Cursor = Cursors.IBeam
            txtDatIzdIsprave6.Cursor = Cursors.IBeam

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.Cursor = Cursors.IBeam
            txtIspJeIzdao7.Cursor = Cursors.IBeam
            txtBrojIsprave7.Cursor = Cursors.IBeam
            txtDatIzdIsprave7.Cursor = Cursors.IBeam

            ' Focus goes to the first field of the visible group; for index 4 it goes to the list
            ' combo, since group 5 fields may still be locked. Example: SelectedIndex 2 focuses
            ' the third group's first field.
            If cmbOstOsposobljavanja.SelectedIndex = 0 Then txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.Focus()
            If cmbOstOsposobljavanja.SelectedIndex = 1 Then txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.Focus()
            If cmbOstOsposobljavanja.SelectedIndex = 2 Then txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.Focus()
            If cmbOstOsposobljavanja.SelectedIndex = 3 Then txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.Focus()
            If cmbOstOsposobljavanja.SelectedIndex = 4 Then cmbStrOsposobljavanja.Focus()
            If cmbOstOsposobljavanja.SelectedIndex = 5 Then txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.Focus()
            If cmbOstOsposobljavanja.SelectedIndex = 6 Then txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.Focus()

            ' Only butSpremi or butOdustani can leave edit mode now, so the in-use check and
            ' MarkAsReadOnly are not repeated for the same item.
            butPromijeni.Enabled = False
            butSpremi.Enabled = True

            ' MarkAsReadOnly receives the one-based item number, not the zero-based index that
            ' SaveData uses for Radnici.
            actProject.Radnici.MarkAsReadOnly(iItemID)
            ' butSpremi was enabled just above, so this block always runs on this path: the data
            ' is flagged changed and the save button is highlighted before anything is typed.
            If butSpremi.Enabled Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If

        Else
            ' Reached when txtEviBroj holds no positive number or no group is chosen in
            ' cmbOstOsposobljavanja.
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Locks every group, including group 5 whatever the list selection, restores view-mode button
    ''' states, then calls SaveData. Because the controls are locked first, a failing SaveData shows
    ''' its error with the form already back in view mode and the edits still in the text boxes.
    ''' </summary>
    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.ReadOnly = True
        txtIspJeIzdao1.ReadOnly = True
        txtBrojIsprave1.ReadOnly = True
        txtDatIzdIsprave1.ReadOnly = True

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.ReadOnly = True
        txtIspJeIzdao2.ReadOnly = True
        txtBrojIsprave2.ReadOnly = True
        txtDatIzdIsprave2.ReadOnly = True

        rbNeposredni.Enabled = False
        rbPosIliOvlastenik.Enabled = False

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.ReadOnly = True
        txtIspJeIzdao3.ReadOnly = True
        txtBrojIsprave3.ReadOnly = True
        txtDatIzdIsprave3.ReadOnly = True

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.ReadOnly = True
        txtIspJeIzdao4.ReadOnly = True
        txtBrojIsprave4.ReadOnly = True
        txtDatIzdIsprave4.ReadOnly = True

        ' With the list combo disabled, later list selections load entries without unlocking their
        ' fields.
        cmbStrOsposobljavanja.Enabled = False
        butAddStrOsposobljavanje.Enabled = False
        butDelStrOsposobljavanje.Enabled = False

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.ReadOnly = True
        txtIspJeIzdao5.ReadOnly = True
        txtBrojIsprave5.ReadOnly = True
        txtDatIzdIsprave5.ReadOnly = True

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.ReadOnly = True
        txtIspJeIzdao6.ReadOnly = True
        txtBrojIsprave6.ReadOnly = True
        txtDatIzdIsprave6.ReadOnly = True

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.ReadOnly = True
        txtIspJeIzdao7.ReadOnly = True
        txtBrojIsprave7.ReadOnly = True
        txtDatIzdIsprave7.ReadOnly = True

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.Cursor = Cursors.No
        txtIspJeIzdao1.Cursor = Cursors.No
        txtBrojIsprave1.Cursor = Cursors.No
        txtDatIzdIsprave1.Cursor = Cursors.No

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.Cursor = Cursors.No
        txtIspJeIzdao2.Cursor = Cursors.No
        txtBrojIsprave2.Cursor = Cursors.No
        txtDatIzdIsprave2.Cursor = Cursors.No

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.Cursor = Cursors.No
        txtIspJeIzdao3.Cursor = Cursors.No
        txtBrojIsprave3.Cursor = Cursors.No
        txtDatIzdIsprave3.Cursor = Cursors.No

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.Cursor = Cursors.No
        txtIspJeIzdao4.Cursor = Cursors.No
        txtBrojIsprave4.Cursor = Cursors.No
        txtDatIzdIsprave4.Cursor = Cursors.No

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Cursor = Cursors.No
        txtIspJeIzdao5.Cursor = Cursors.No
        txtBrojIsprave5.Cursor = Cursors.No
        txtDatIzdIsprave5.Cursor = Cursors.No

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.Cursor = Cursors.No
        txtIspJeIzdao6.Cursor = Cursors.No
        txtBrojIsprave6.Cursor = Cursors.No
        txtDatIzdIsprave6.Cursor = Cursors.No

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.Cursor = Cursors.No
        txtIspJeIzdao7.Cursor = Cursors.No
        txtBrojIsprave7.Cursor = Cursors.No
        txtDatIzdIsprave7.Cursor = Cursors.No


        ' Button states are set before SaveData runs. Only on success does SaveData clear
        ' DataChanged and give butSpremi the butPromijeni color.
        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False

        SaveData()
    End Sub

    ''' <summary>
    ''' Leaves edit mode without copying the text boxes into the item. A real click has a sender, so
    ''' DataChanged is cleared and FillData reloads the fields. A call with sender Nothing skips the
    ''' reload and only resets the controls and calls SaveChanges.
    ''' </summary>
    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        Dim iItemID As Integer

        If Not sender Is Nothing Then
            DataChanged = False
            FillData()
        End If
        ' SaveChanges is called with the one-based number here as well as in SaveData, so both
        ' ways out of edit mode end with this call. Nothing is called when the number is missing
        ' or not positive.
        Integer.TryParse(txtEviBroj.Text, iItemID)
        If iItemID > 0 Then actProject.Radnici.SaveChanges(iItemID)

        'INITIALIZE CONTROLS STATES
        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.ReadOnly = True
        txtIspJeIzdao1.ReadOnly = True
        txtBrojIsprave1.ReadOnly = True
        txtDatIzdIsprave1.ReadOnly = True

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.ReadOnly = True
        txtIspJeIzdao2.ReadOnly = True
        txtBrojIsprave2.ReadOnly = True
        txtDatIzdIsprave2.ReadOnly = True

        rbNeposredni.Enabled = False
        rbPosIliOvlastenik.Enabled = False

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.ReadOnly = True
        txtIspJeIzdao3.ReadOnly = True
        txtBrojIsprave3.ReadOnly = True
        txtDatIzdIsprave3.ReadOnly = True

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.ReadOnly = True
        txtIspJeIzdao4.ReadOnly = True
        txtBrojIsprave4.ReadOnly = True
        txtDatIzdIsprave4.ReadOnly = True

        ' Same locking as butSpremi_Click, so cancel and save leave identical control states.
        cmbStrOsposobljavanja.Enabled = False
        butAddStrOsposobljavanje.Enabled = False
        butDelStrOsposobljavanje.Enabled = False

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.ReadOnly = True
        txtIspJeIzdao5.ReadOnly = True
        txtBrojIsprave5.ReadOnly = True
        txtDatIzdIsprave5.ReadOnly = True

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.ReadOnly = True
        txtIspJeIzdao6.ReadOnly = True
        txtBrojIsprave6.ReadOnly = True
        txtDatIzdIsprave6.ReadOnly = True

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.ReadOnly = True
        txtIspJeIzdao7.ReadOnly = True
        txtBrojIsprave7.ReadOnly = True
        txtDatIzdIsprave7.ReadOnly = True

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.Cursor = Cursors.No
        txtIspJeIzdao1.Cursor = Cursors.No
        txtBrojIsprave1.Cursor = Cursors.No
        txtDatIzdIsprave1.Cursor = Cursors.No

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.Cursor = Cursors.No
        txtIspJeIzdao2.Cursor = Cursors.No
        txtBrojIsprave2.Cursor = Cursors.No
        txtDatIzdIsprave2.Cursor = Cursors.No

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.Cursor = Cursors.No
        txtIspJeIzdao3.Cursor = Cursors.No
        txtBrojIsprave3.Cursor = Cursors.No
        txtDatIzdIsprave3.Cursor = Cursors.No

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.Cursor = Cursors.No
        txtIspJeIzdao4.Cursor = Cursors.No
        txtBrojIsprave4.Cursor = Cursors.No
        txtDatIzdIsprave4.Cursor = Cursors.No

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Cursor = Cursors.No
        txtIspJeIzdao5.Cursor = Cursors.No
        txtBrojIsprave5.Cursor = Cursors.No
        txtDatIzdIsprave5.Cursor = Cursors.No

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.Cursor = Cursors.No
        txtIspJeIzdao6.Cursor = Cursors.No
        txtBrojIsprave6.Cursor = Cursors.No
        txtDatIzdIsprave6.Cursor = Cursors.No

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.Cursor = Cursors.No
        txtIspJeIzdao7.Cursor = Cursors.No
        txtBrojIsprave7.Cursor = Cursors.No
        txtDatIzdIsprave7.Cursor = Cursors.No

        butPromijeni.Enabled = True
        butSpremi.Enabled = False
        butOdustani.Enabled = False

        ' DataChanged is cleared again because a Nothing sender skipped the earlier reset. The
        ' button returns to the form's BackColor, whereas SaveData uses the butPromijeni color.
        DataChanged = False
        butSpremi.BackColor = Me.BackColor
    End Sub

    ''' <summary>
    ''' Shows exactly one of the seven group boxes for the chosen index, each placed at Left 12, Top
    ''' 114 with width 768, and resizes the window through actFormPodOOstOsposobljavanjima.
    ''' BeforeSelectionChange runs first, before any group is hidden. An index of -1 or above 6
    ''' matches no block and keeps the previous layout.
    ''' </summary>
    Private Sub cmbOstOsposobljavanja_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOstOsposobljavanja.SelectedIndexChanged
        BeforeSelectionChange()
        ' Only Visible is set here, not Enabled, so changing groups during edit mode keeps the
        ' current button states.
        butSpremi.Visible = True
        butPromijeni.Visible = True
        butOdustani.Visible = True


        ' Width is always 800, and the height fits the group. Index 4 gets 480 for the list group,
        ' index 2 gets 460, index 1 gets 425, and indexes 0, 3, 5 and 6 get 405.
        If cmbOstOsposobljavanja.SelectedIndex = 0 Then
            actFormPodOOstOsposobljavanjima.Height = 405
            actFormPodOOstOsposobljavanjima.Width = 800

            gbPruPrvePomoci.Left = 12
            gbPruPrvePomoci.Top = 114
            gbPruPrvePomoci.Width = 768
            gbPruPrvePomoci.Visible = True
            gbProPreMjera.Visible = False
            gbOvlastenik.Visible = False
            gbPovjerenik.Visible = False
            gbStrOsposobljavanje.Visible = False
            gbZaProEvaISpasavanja.Visible = False
            gbZaUtvAlkRadNaRadu.Visible = False
        End If

        If cmbOstOsposobljavanja.SelectedIndex = 1 Then
            actFormPodOOstOsposobljavanjima.Height = 425
            actFormPodOOstOsposobljavanjima.Width = 800


            gbProPreMjera.Left = 12
            gbProPreMjera.Top = 114
            gbProPreMjera.Width = 768
            gbPruPrvePomoci.Visible = False
            gbProPreMjera.Visible = True
            gbOvlastenik.Visible = False
            gbPovjerenik.Visible = False
            gbStrOsposobljavanje.Visible = False
            gbZaProEvaISpasavanja.Visible = False
            gbZaUtvAlkRadNaRadu.Visible = False
        End If

        If cmbOstOsposobljavanja.SelectedIndex = 2 Then
            actFormPodOOstOsposobljavanjima.Height = 460
            actFormPodOOstOsposobljavanjima.Width = 800


            gbOvlastenik.Left = 12
            gbOvlastenik.Top = 114
            gbOvlastenik.Width = 768
            gbPruPrvePomoci.Visible = False
            gbProPreMjera.Visible = False
            gbOvlastenik.Visible = True
            gbPovjerenik.Visible = False
            gbStrOsposobljavanje.Visible = False
            gbZaProEvaISpasavanja.Visible = False
            gbZaUtvAlkRadNaRadu.Visible = False
        End If

        If cmbOstOsposobljavanja.SelectedIndex = 3 Then
            actFormPodOOstOsposobljavanjima.Height = 405
            actFormPodOOstOsposobljavanjima.Width = 800


            gbPovjerenik.Left = 12
            gbPovjerenik.Top = 114
            gbPovjerenik.Width = 768
            gbPruPrvePomoci.Visible = False
            gbProPreMjera.Visible = False
            gbOvlastenik.Visible = False
            gbPovjerenik.Visible = True
            gbStrOsposobljavanje.Visible = False
            gbZaProEvaISpasavanja.Visible = False
            gbZaUtvAlkRadNaRadu.Visible = False
        End If

        If cmbOstOsposobljavanja.SelectedIndex = 4 Then
            actFormPodOOstOsposobljavanjima.Height = 480
            actFormPodOOstOsposobljavanjima.Width = 800


            gbStrOsposobljavanje.Left = 12
            gbStrOsposobljavanje.Top = 114
            gbStrOsposobljavanje.Width = 768
            gbPruPrvePomoci.Visible = False
            gbProPreMjera.Visible = False
            gbOvlastenik.Visible = False
            gbPovjerenik.Visible = False
            gbStrOsposobljavanje.Visible = True
            gbZaProEvaISpasavanja.Visible = False
            gbZaUtvAlkRadNaRadu.Visible = False
        End If

        If cmbOstOsposobljavanja.SelectedIndex = 5 Then
            actFormPodOOstOsposobljavanjima.Height = 405
            actFormPodOOstOsposobljavanjima.Width = 800


            gbZaProEvaISpasavanja.Left = 12
            gbZaProEvaISpasavanja.Top = 114
            gbZaProEvaISpasavanja.Width = 768
            gbPruPrvePomoci.Visible = False
            gbProPreMjera.Visible = False
            gbOvlastenik.Visible = False
            gbPovjerenik.Visible = False
            gbStrOsposobljavanje.Visible = False
            gbZaProEvaISpasavanja.Visible = True
            gbZaUtvAlkRadNaRadu.Visible = False
        End If

        If cmbOstOsposobljavanja.SelectedIndex = 6 Then
            actFormPodOOstOsposobljavanjima.Height = 405
            actFormPodOOstOsposobljavanjima.Width = 800

            gbZaUtvAlkRadNaRadu.Left = 12
            gbZaUtvAlkRadNaRadu.Top = 114
            gbZaUtvAlkRadNaRadu.Width = 768
            gbPruPrvePomoci.Visible = False
            gbProPreMjera.Visible = False
            gbOvlastenik.Visible = False
            gbPovjerenik.Visible = False
            gbStrOsposobljavanje.Visible = False
            gbZaProEvaISpasavanja.Visible = False
            gbZaUtvAlkRadNaRadu.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Refills the list entries each time the Enter event fires, so cmbStrOsposobljavanja is
    ''' rebuilt when the form is entered again.
    ''' </summary>
    Private Sub frmPodOOstOsposobljavanjima_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        FillStrOsposobljavanja()
    End Sub

    ''' <summary>
    ''' BeforeSelectionChange runs on closing, as it does before each group change.
    ''' </summary>
    Private Sub frmPodOOstOsposobljavanjima_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        BeforeSelectionChange()
    End Sub
    ''' <summary>
    ''' Sets the shared reference to Nothing after closing, so code using
    ''' actFormPodOOstOsposobljavanjima, such as the resizing above, finds Nothing rather than a
    ''' closed form.
    ''' </summary>
    Private Sub frmPodOOstOsposobljavanjima_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        actFormPodOOstOsposobljavanjima = Nothing
    End Sub
    ''' <summary>
    ''' HideOtherForms receives this form as sender when it loads.
    ''' </summary>
    Private Sub frmPodOOstOsposobljavanjima_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HideOtherForms(sender)
    End Sub

    ''' <summary>
    ''' Copies all text boxes, both radio states and the selected list entry into the item at index
    ''' number minus one of actProject.Radnici, and writes it back. It then raises the data-changed
    ''' call and calls SaveChanges. It returns True on success. It returns False, the default, with
    ''' no message when txtEviBroj is not a positive number, and False after showing the error when
    ''' any step raises a runtime error.
    ''' </summary>
    Public Function SaveData() As Boolean
        ' Any runtime error in the body, including a bad index into Radnici, jumps to
        ' err_SaveData. The label is reached only by that jump, because Return True exits first.
        On Error GoTo err_SaveData

        Dim itemRadnik As clsRadnik
        Dim itemStrOsposobljavanje As clsStrOsposobljavanje
        Dim iItemID As Integer
        Dim iSel As Integer

        ' Exit Function here returns False, the default Boolean, without touching the item.
        If Not Integer.TryParse(txtEviBroj.Text, iItemID) Then
            'invalid record id
            Exit Function
        End If

        If iItemID <= 0 Then
            'Exit if id < 1
            Exit Function
        End If

        ' Item numbers are one-based while Radnici is zero-based: txtEviBroj "3" reads and writes
        ' Radnici(2), and "1" maps to index 0.
        itemRadnik = actProject.Radnici(iItemID - 1)
        With itemRadnik

            .NazIspNaOsnKojeJeVidDaJeRadOsposobljen1 = txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.Text
            .IspJeIzdao1 = txtIspJeIzdao1.Text
            .BrojIsprave1 = txtBrojIsprave1.Text
            .DatIzdIsprave1 = txtDatIzdIsprave1.Text

            .NazIspNaOsnKojeJeVidDaJeRadOsposobljen2 = txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.Text
            .IspJeIzdao2 = txtIspJeIzdao2.Text
            .BrojIsprave2 = txtBrojIsprave2.Text
            .DatIzdIsprave2 = txtDatIzdIsprave2.Text

            ' Checked is converted to the string "True" or "False" and parsed back. VB passes a
            ' property ByRef by copy-in and copy-out, so the parsed value lands in Neposredni and
            ' PosIliOvlastenik.
            Boolean.TryParse(rbNeposredni.Checked, itemRadnik.Neposredni)
            Boolean.TryParse(rbPosIliOvlastenik.Checked, itemRadnik.PosIliOvlastenik)

            .NazIspNaOsnKojeJeVidDaJeRadOsposobljen3 = txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.Text
            .IspJeIzdao3 = txtIspJeIzdao3.Text
            .BrojIsprave3 = txtBrojIsprave3.Text
            .DatIzdIsprave3 = txtDatIzdIsprave3.Text

            .NazIspNaOsnKojeJeVidDaJeRadOsposobljen4 = txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.Text
            .IspJeIzdao4 = txtIspJeIzdao4.Text
            .BrojIsprave4 = txtBrojIsprave4.Text
            .DatIzdIsprave4 = txtDatIzdIsprave4.Text

            ' Only the selected list entry is saved. -1 means none is chosen, and an index past
            ' Count - 1 matches no Case, so group 5 writes nothing. Example: with 3 entries, only
            ' indexes 0 to 2 are saved.
            iSel = cmbStrOsposobljavanja.SelectedIndex
            Select Case iSel
                Case -1
                    'just DO nothing
                Case 0 To .PodOStrOsposobljavanju.Count - 1
                    itemStrOsposobljavanje = .PodOStrOsposobljavanju(iSel)
                    With itemStrOsposobljavanje
                        ' The combo's current Text becomes the entry description, so text typed
                        ' into the combo renames the selected entry.
                        .Opis = cmbStrOsposobljavanja.Text

                        .NazIspNaOsnKojeJeVidDaJeRadOsposobljen5 = txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Text
                        .IspJeIzdao5 = txtIspJeIzdao5.Text
                        .BrojIsprave5 = txtBrojIsprave5.Text
                        .DatIzdIsprave5 = txtDatIzdIsprave5.Text
                    End With
                    ' The edited entry is stored back into slot iSel of the list.
                    .PodOStrOsposobljavanju(iSel) = itemStrOsposobljavanje
            End Select

            .NazIspNaOsnKojeJeVidDaJeRadOsposobljen6 = txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.Text
            .IspJeIzdao6 = txtIspJeIzdao6.Text
            .BrojIsprave6 = txtBrojIsprave6.Text
            .DatIzdIsprave6 = txtDatIzdIsprave6.Text

            .NazIspNaOsnKojeJeVidDaJeRadOsposobljen7 = txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.Text
            .IspJeIzdao7 = txtIspJeIzdao7.Text
            .BrojIsprave7 = txtBrojIsprave7.Text
            .DatIzdIsprave7 = txtDatIzdIsprave7.Text


        End With

        ' Writes the whole item back to the same slot it was read from, after every field has been
        ' copied.
        actProject.Radnici(iItemID - 1) = itemRadnik

        DataChanged = False
        butSpremi.BackColor = butPromijeni.BackColor

        ' RaiseEvent_ActiveDataChanged is called with iSelItem, and then SaveChanges with the
        ' one-based number. IsChanged is set only on this success path.
        actProject.Radnici.RaiseEvent_ActiveDataChanged(iSelItem)

        actProject.Radnici.SaveChanges(iItemID)
        IsChanged = True
        Return True
err_SaveData:
        ' Shows Err.Description with the form name in the title; the function then returns False.
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Return False
    End Function

    ''' <summary>
    ''' Loads the chosen list entry of the item at iSelItem into the four group 5 fields and puts
    ''' its description in the combo text. In edit mode, recognised by the combo being enabled (only
    ''' butPromijeni_Click enables it), it also unlocks those fields and the delete button; in view
    ''' mode they stay locked. InterMode is set False on every call.
    ''' </summary>
    Private Sub cmbStrOsposobljavanja_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStrOsposobljavanja.SelectedIndexChanged
        actProject.InterMode = False

        Dim iSel As Integer
        Dim itemRadnik As clsRadnik
        Dim itemStrOsposobljavanje As clsStrOsposobljavanje

        ' Reads the item at iSelItem as a zero-based index into Radnici, not from the number in
        ' txtEviBroj as the other handlers do.
        itemRadnik = actProject.Radnici(iSelItem)

        With itemRadnik
            iSel = cmbStrOsposobljavanja.SelectedIndex
            Select Case iSel
                Case -1
                    'just DO nothing
                Case Is >= 0
                    itemStrOsposobljavanje = .PodOStrOsposobljavanju(iSel)
                    ' Setting Text puts the stored description back into the combo's edit box,
                    ' where SaveData later reads it as the entry's Opis.
                    cmbStrOsposobljavanja.Text = itemStrOsposobljavanje.Opis
                    txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Text = itemStrOsposobljavanje.NazIspNaOsnKojeJeVidDaJeRadOsposobljen5
                    txtIspJeIzdao5.Text = itemStrOsposobljavanje.IspJeIzdao5
                    txtBrojIsprave5.Text = itemStrOsposobljavanje.BrojIsprave5
                    txtDatIzdIsprave5.Text = itemStrOsposobljavanje.DatIzdIsprave5
                    If cmbStrOsposobljavanja.Enabled Then
                        butDelStrOsposobljavanje.Enabled = True
                        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.ReadOnly = False
                        txtIspJeIzdao5.ReadOnly = False
                        txtBrojIsprave5.ReadOnly = False
                        txtDatIzdIsprave5.ReadOnly = False
                        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Cursor = Cursors.IBeam
                        txtIspJeIzdao5.Cursor = Cursors.IBeam
                        txtBrojIsprave5.Cursor = Cursors.IBeam
                        txtDatIzdIsprave5.Cursor = Cursors.IBeam
                    End If
            End Select

        End With

    End Sub

End Class

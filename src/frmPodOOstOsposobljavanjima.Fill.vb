' Moves one worker's training and qualification records between actProject.Radnici and the form's
' controls, and manages that worker's list of professional training entries. FillData first
' settles unsaved edits through BeforeSelectionChange, then copies the worker chosen by iSelItem
' into seven groups of document fields. Group 5 belongs to whichever training entry the combo box
' selects. The add and delete handlers edit the worker's PodOStrOsposobljavanju collection and
' then call FillStrOsposobljavanja to rebuild the combo box, which selects the last entry.
' FillStrOsposobljavanja finds the worker from the number in txtEviBroj, so that box must be
' filled before the list is rebuilt.
Partial Public Class frmPodOOstOsposobljavanjima
    Inherits System.Windows.Forms.Form

    Function FillData() As Boolean
        On Error GoTo err_

        ' Pending edits of the previously shown worker are saved or discarded here, before the
        ' controls are overwritten; the return value is not used.
        BeforeSelectionChange()

        ' With no worker selected, the controls are left as they are and the caller gets False.
        If iSelItem < 0 Then Return False

        With actProject.Radnici(iSelItem)
            ' This must be set before FillStrOsposobljavanja runs, because that method finds the
            ' worker by this number minus one rather than by iSelItem.
            txtEviBroj.Text = Format(.EviBroj, IF3)
            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen1.Text = .NazIspNaOsnKojeJeVidDaJeRadOsposobljen1
            txtIspJeIzdao1.Text = .IspJeIzdao1
            txtBrojIsprave1.Text = .BrojIsprave1
            txtDatIzdIsprave1.Text = .DatIzdIsprave1

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen2.Text = .NazIspNaOsnKojeJeVidDaJeRadOsposobljen2
            txtIspJeIzdao2.Text = .IspJeIzdao2
            txtBrojIsprave2.Text = .BrojIsprave2
            txtDatIzdIsprave2.Text = .DatIzdIsprave2

            rbNeposredni.Checked = .Neposredni
            rbPosIliOvlastenik.Checked = .PosIliOvlastenik

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen3.Text = .NazIspNaOsnKojeJeVidDaJeRadOsposobljen3
            txtIspJeIzdao3.Text = .IspJeIzdao3
            txtBrojIsprave3.Text = .BrojIsprave3
            txtDatIzdIsprave3.Text = .DatIzdIsprave3

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen4.Text = .NazIspNaOsnKojeJeVidDaJeRadOsposobljen4
            txtIspJeIzdao4.Text = .IspJeIzdao4
            txtBrojIsprave4.Text = .BrojIsprave4
            txtDatIzdIsprave4.Text = .DatIzdIsprave4

            ' The combo box is rebuilt with its last entry selected, so pI is the index of the
            ' last training entry, or -1 when the worker has none or the collection is Nothing.
            FillStrOsposobljavanja()
            Dim pI As Integer = cmbStrOsposobljavanja.SelectedIndex
            If pI >= 0 Then
                ' Group 5 shows the selected training entry; for example, with three entries pI is
                ' 2 and the third entry's document data is shown.
                With .PodOStrOsposobljavanju(pI)
                    cmbStrOsposobljavanja.Text = .Opis
                    txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Text = .NazIspNaOsnKojeJeVidDaJeRadOsposobljen5
                    txtIspJeIzdao5.Text = .IspJeIzdao5
                    txtBrojIsprave5.Text = .BrojIsprave5
                    txtDatIzdIsprave5.Text = .DatIzdIsprave5

                End With

            End If

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen6.Text = .NazIspNaOsnKojeJeVidDaJeRadOsposobljen6
            txtIspJeIzdao6.Text = .IspJeIzdao6
            txtBrojIsprave6.Text = .BrojIsprave6
            txtDatIzdIsprave6.Text = .DatIzdIsprave6

            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen7.Text = .NazIspNaOsnKojeJeVidDaJeRadOsposobljen7
            txtIspJeIzdao7.Text = .IspJeIzdao7
            txtBrojIsprave7.Text = .BrojIsprave7
            txtDatIzdIsprave7.Text = .DatIzdIsprave7


        End With
        Return True

' Any runtime error during the copy ends up here; the form name in the caption shows which form
' failed, and False is returned.
err_:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Return False

    End Function

    Private Sub butAddStrOsposobljavanje_Click(sender As Object, e As EventArgs) Handles butAddStrOsposobljavanje.Click
        Dim pPodOStrOsposobljavanju As New clsStrOsposobljavanje
        Dim iTmp As Integer
        Dim pRadnik As clsRadnik

        ' A non-numeric or empty box leaves iTmp at 0, which the check below treats as no worker.
        Int32.TryParse(txtEviBroj.Text, iTmp)

        If iTmp <= 0 Then
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
        Else
            With pPodOStrOsposobljavanju
                .Opis = InputBox("Naziv programa osposobljavanja")
                ' An empty description adds nothing; InputBox also returns an empty string on
                ' Cancel.
                If .Opis = "" Then Exit Sub

            End With

            pRadnik = actProject.Radnici(iTmp - 1)
            With pRadnik
                ' The collection is created on first use, since a worker may have no entries yet.
                If .PodOStrOsposobljavanju Is Nothing Then .PodOStrOsposobljavanju = New clsStrOsposobljavanja
                .PodOStrOsposobljavanju.Add(pPodOStrOsposobljavanju)

                actProject.Radnici(iTmp - 1) = pRadnik
            End With

            ' Now that at least one entry exists, deleting is allowed and the group 5 fields
            ' become editable with a text cursor.
            butDelStrOsposobljavanje.Enabled = True
            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.ReadOnly = False
            txtIspJeIzdao5.ReadOnly = False
            txtBrojIsprave5.ReadOnly = False
            txtDatIzdIsprave5.ReadOnly = False


            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Cursor = Cursors.IBeam
            txtIspJeIzdao5.Cursor = Cursors.IBeam
            txtBrojIsprave5.Cursor = Cursors.IBeam
            txtDatIzdIsprave5.Cursor = Cursors.IBeam

            ' The rebuild selects the last item, which is the entry just added, so focus goes to
            ' its first document field.
            FillStrOsposobljavanja()
            txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Focus()
        End If

    End Sub

    Private Sub FillStrOsposobljavanja()
        Dim iTmp As Integer
        Dim pPodOStrOsposobljavanju As clsStrOsposobljavanje
        Dim pRadnik As clsRadnik

        ' The combo box and group 5 fields are cleared first, so a worker without entries shows
        ' empty fields.
        cmbStrOsposobljavanja.Items.Clear()
        cmbStrOsposobljavanja.Text = ""

        txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Text = ""
        txtIspJeIzdao5.Text = ""
        txtBrojIsprave5.Text = ""
        txtDatIzdIsprave5.Text = ""

        Int32.TryParse(txtEviBroj.Text, iTmp)

        ' The worker is taken from the number shown in txtEviBroj minus one.
        pRadnik = actProject.Radnici(iTmp - 1)
        If pRadnik IsNot Nothing Then
            If pRadnik.PodOStrOsposobljavanju IsNot Nothing Then
                For Each pPodOStrOsposobljavanju In pRadnik.PodOStrOsposobljavanju
                    cmbStrOsposobljavanja.Items.Add(pPodOStrOsposobljavanju.Opis)
                Next
                ' This selects the newest entry; for an empty collection Count - 1 is -1, which
                ' leaves nothing selected.
                cmbStrOsposobljavanja.SelectedIndex = cmbStrOsposobljavanja.Items.Count - 1
            End If

        End If


    End Sub

    Private Sub butDelStrOsposobljavanje_Click(sender As Object, e As EventArgs) Handles butDelStrOsposobljavanje.Click
        ' Unlike the add handler, deletion finds the worker through iSelItem.
        If iSelItem < 0 Then
            MsgBox("Radnik nije odabran!", MsgBoxStyle.Information)
            Exit Sub
        End If


        Dim pRadnik As clsRadnik = actProject.Radnici(iSelItem)
        Dim iPodOStrOsp As Integer = cmbStrOsposobljavanja.SelectedIndex
        Dim iDialogRslt

        ' Nothing is deleted when no training entry is selected in the combo box.
        If iPodOStrOsp < 0 Then
            Exit Sub
        End If

        iDialogRslt = MsgBox("Želite li izbrisati stručno osposobljavanje?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If iDialogRslt = MsgBoxResult.Yes Then
            pRadnik.PodOStrOsposobljavanju.RemoveAt(iPodOStrOsp)
            ' Once the last entry is removed, the group 5 fields are locked read-only with a No
            ' cursor, which reverses what the add handler unlocked.
            If pRadnik.PodOStrOsposobljavanju.Count = 0 Then
                butDelStrOsposobljavanje.Enabled = False
                txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.ReadOnly = True
                txtNazIspNaOsnKojeJeVidDaJeRadOsposobljen5.Cursor = Cursors.No
                txtIspJeIzdao5.ReadOnly = True
                txtIspJeIzdao5.Cursor = Cursors.No
                txtBrojIsprave5.ReadOnly = True
                txtBrojIsprave5.Cursor = Cursors.No
                txtDatIzdIsprave5.ReadOnly = True
                txtDatIzdIsprave5.Cursor = Cursors.No

            End If
            ' The change is flagged through IsChanged before the list is rebuilt, and the rebuild
            ' then selects the new last entry.
            IsChanged = True
            FillStrOsposobljavanja()
        End If

    End Sub

    Function BeforeSelectionChange() As Boolean
        Dim sPath As String
        Dim iDialogRslt

        ' When DataChanged is set and AutoStoreData is on, the save handler runs without asking;
        ' otherwise the user chooses, and Yes runs the save handler while No runs the cancel
        ' handler.
        If DataChanged Then
            If actProject.AutoStoreData Then
                butSpremi_Click(Nothing, Nothing)
            Else
                iDialogRslt = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                Select Case iDialogRslt
                    Case MsgBoxResult.Yes
                        butSpremi_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        butOdustani_Click(Nothing, Nothing)
                End Select

            End If
        End If


        ' On every call, a file named after UserName with the .rad extension is deleted from the
        ' path that sbExtract derives from FileName, whether or not any data changed.
        sPath = sbExtract(FileName, "\", True)
        If Dir(sPath & "\" & UserName & ".rad") <> "" Then
            Kill(sPath & "\" & UserName & ".rad")
        End If


    End Function

End Class

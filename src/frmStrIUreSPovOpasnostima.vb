''' <summary>
''' Windows Forms editor for one entry of actProject.StrIUreSPovOpasnostima and the list of
''' inspections (PodOIspitivanju) attached to it. FillData loads the entry at the shared index
''' iStrIUreSPovOpasnostimaItem, then FillOdaDatIspitivanjaCombo lists its inspections and selects
''' the last one, whose SelectedIndexChanged handler copies that inspection into the lower fields.
''' The controls stay locked until butPromijeni (or butDodaj) unlocks them. butSpremi locks them
''' again and writes them back through SaveData, and butOdustani reloads them. Edits raise the
''' DataChanged flag through one shared change handler. BeforeSelectionChange runs before every
''' reload and on closing: it saves or discards pending edits and deletes this user's .siuspo file
''' in the project folder. Most handlers find the entry by the number in txtEviBroj minus one, while
''' the inspection handlers use iStrIUreSPovOpasnostimaItem directly, so both must point at the same
''' entry.
''' </summary>
Public Class frmStrIUreSPovOpasnostima
    ''' <summary>
    ''' Set by the shared change handler, butPromijeni and butDodaj, and cleared by SaveData and
    ''' butOdustani. BeforeSelectionChange reads it to decide whether to save or discard before the
    ''' form is refilled or closed.
    ''' </summary>
    Private DataChanged As Boolean = False

    Private Sub txtStvEviBroj_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStvEviBroj.TextChanged, cmbNazStrUredaja1.SelectedIndexChanged, cmbProizvodac1.SelectedIndexChanged, cmbSmjStrUredaja1.SelectedIndexChanged, txtTvoBroj1.TextChanged, txtInvBroj1.TextChanged, txtDatStaUPogon.TextChanged, cmbNazOrgKojaJeObaIspitivanje1.SelectedIndexChanged, txtBrojIDatIzdIspOIspitivanju1.TextChanged, rbDa1.CheckedChanged, rbNe1.CheckedChanged, cmbPreIImeRadKojiJeUpiPodUEvidenciju1.SelectedIndexChanged
        ' One handler serves every editable control, so any edit stores the chosen worker's index
        ' in the shared iSelData and reruns the next-inspection logic below.
        iSelData = Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.SelectedIndex

        ' With rbDa1 checked, the next-inspection date is recomputed by sbCalendarAdd from the
        ' selected inspection date on every change, which overwrites any date typed by hand. With
        ' rbNe1 checked the field is cleared.
        If rbDa1.Checked = True Then
            If cmbOdaDatIspitivanja.Text <> "" Then

                Me.txtDatPonIspitivanja1.Text = sbCalendarAdd(cmbOdaDatIspitivanja.Text, 0, 0, 2)

            End If
        Else
            txtDatPonIspitivanja1.Text = ""
        End If

        ' When actProject.InterMode is False the form is being filled by code, so the change is
        ' not counted as an edit.
        If actProject.InterMode = False Then Exit Sub

        ' Only a form that is already in edit mode (Spremi enabled) becomes dirty, and the
        ' sky-blue Spremi button shows the user that unsaved changes exist.
        If butSpremi.Enabled = True Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    Private Sub txtStvEviBroj_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtStvEviBroj.KeyDown, cmbNazStrUredaja1.KeyDown, cmbProizvodac1.KeyDown, cmbSmjStrUredaja1.KeyDown, txtTvoBroj1.KeyDown, txtInvBroj1.KeyDown, txtDatStaUPogon.KeyDown, txtBrojIDatIzdIspOIspitivanju1.KeyDown, rbDa1.KeyDown, rbNe1.KeyDown, txtDatPonIspitivanja1.KeyDown

        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

    Private Sub butPromijeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPromijeni.Click
        Dim iSelItem As Int32
        ' txtEviBroj holds the 1-based number of the entry. If the text does not parse, iSelItem
        ' stays 0 and the else branch reports that nothing is selected.
        Dim iRes As Integer = Integer.TryParse(txtEviBroj.Text, iSelItem)

        If iSelItem > 0 Then
            ' Another session is editing this entry, so the form stays locked and the message
            ' names who holds it.
            Dim bIsInUse As Boolean = actProject.StrIUreSPovOpasnostima.CheckIsInUse(iSelItem)
            If bIsInUse = True Then
                Dim sPath As String
                Dim sUser As String
                Dim sHost As String
                Dim sHostUser As String

                ' sPath, derived from FileName by sbExtract, is the folder where the .siuspo
                ' marker files are kept.
                sPath = sbExtract(FileName, "\", True)

                ' Dir returns only the first file matching the wildcard, or "" when none exists.
                ' The host and user shown are therefore parsed from whichever .siuspo file is
                ' found first, split by sbExtract around "_" and then ".".
                sHostUser = Dir(sPath & "\" & "*.siuspo", FileAttribute.Normal)
                sHost = sbExtract(sHostUser, "_", True)
                sUser = sbExtract(sHostUser, "_", False)
                sUser = sbExtract(sUser, ".", True)

                MsgBox("Forma je trenutno zauzeta od korisnika " & sUser & " na računalu " & sHost)
                Exit Sub
            End If

            Me.txtStvEviBroj.ReadOnly = False
            Me.cmbNazStrUredaja1.Enabled = True
            Me.cmbProizvodac1.Enabled = True
            Me.txtTvoBroj1.ReadOnly = False
            Me.txtInvBroj1.ReadOnly = False
            Me.cmbSmjStrUredaja1.Enabled = True
            Me.txtDatStaUPogon.ReadOnly = False
            Me.butAddOvlUstTrgDrustvo.Enabled = True

            Me.txtDatPonIspitivanja1.Enabled = True

            Me.butAddDatIspitivanja.Enabled = True
            Me.cmbOdaDatIspitivanja.Enabled = True

            ' The inspection controls are unlocked only when an inspection is selected. With an
            ' empty inspection list they stay locked until butAddDatIspitivanja adds one.
            If Me.cmbOdaDatIspitivanja.SelectedIndex >= 0 Then
                Me.butDelDatIspitivanja.Enabled = True

                Me.cmbNazOrgKojaJeObaIspitivanje1.Enabled = True

                Me.txtBrojIDatIzdIspOIspitivanju1.ReadOnly = False

                Me.rbDa1.Enabled = True
                Me.rbNe1.Enabled = True

                Me.txtDatPonIspitivanja1.ReadOnly = False

                Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Enabled = True
                Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = True

                Me.cmbNazOrgKojaJeObaIspitivanje1.Cursor = Cursors.IBeam
                Me.txtBrojIDatIzdIspOIspitivanju1.Cursor = Cursors.IBeam

            End If


            Me.txtStvEviBroj.Cursor = Cursors.IBeam
            Me.cmbNazStrUredaja1.Cursor = Cursors.IBeam
            Me.cmbProizvodac1.Cursor = Cursors.IBeam
            Me.txtTvoBroj1.Cursor = Cursors.IBeam
            Me.txtInvBroj1.Cursor = Cursors.IBeam
            Me.cmbSmjStrUredaja1.Cursor = Cursors.IBeam
            Me.txtDatStaUPogon.Cursor = Cursors.IBeam
            Me.txtDatPonIspitivanja1.Cursor = Cursors.IBeam

            Me.cmbNazStrUredaja1.Focus()

            Me.butDodaj.Enabled = False
            Me.butPromijeni.Enabled = False
            Me.butSpremi.Enabled = True
            Me.butOdustani.Enabled = True

            ' Registers the entry as being edited, the state that CheckIsInUse above tests for
            ' other sessions.
            actProject.StrIUreSPovOpasnostima.MarkAsReadOnly(iSelItem)

            ' Spremi was just enabled, so the form counts as dirty straight away. Leaving it
            ' before saving then triggers the save-or-discard step in BeforeSelectionChange.
            If butSpremi.Enabled = True Then
                DataChanged = True
                butSpremi.BackColor = Color.SkyBlue
            End If

        Else
            MsgBox("Stroj/uređaj nije odabran!", MsgBoxStyle.Information)

        End If
    End Sub

    ''' <summary>
    ''' Also called with Nothing arguments from BeforeSelectionChange when edits are kept. It locks
    ''' every control, then records the three combo texts in the database lookup lists, and only
    ''' then writes the form through SaveData.
    ''' </summary>
    Private Sub butSpremi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSpremi.Click
        Me.txtStvEviBroj.ReadOnly = True
        Me.cmbNazStrUredaja1.Enabled = False
        Me.cmbProizvodac1.Enabled = False
        Me.txtTvoBroj1.ReadOnly = True
        Me.txtInvBroj1.ReadOnly = True
        Me.cmbSmjStrUredaja1.Enabled = False
        Me.txtDatStaUPogon.ReadOnly = True
        Me.butAddOvlUstTrgDrustvo.Enabled = False

        Me.cmbOdaDatIspitivanja.Enabled = False
        Me.butAddDatIspitivanja.Enabled = False
        Me.butDelDatIspitivanja.Enabled = False
        Me.cmbNazOrgKojaJeObaIspitivanje1.Enabled = False
        Me.txtBrojIDatIzdIspOIspitivanju1.ReadOnly = True

        Me.rbDa1.Enabled = False
        Me.rbNe1.Enabled = False
        Me.txtDatPonIspitivanja1.ReadOnly = True

        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Enabled = False
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = False

        Me.txtStvEviBroj.Cursor = Cursors.No
        Me.cmbNazStrUredaja1.Cursor = Cursors.No
        Me.cmbProizvodac1.Cursor = Cursors.No
        Me.txtTvoBroj1.Cursor = Cursors.No
        Me.txtInvBroj1.Cursor = Cursors.No
        Me.cmbSmjStrUredaja1.Cursor = Cursors.No
        Me.txtDatStaUPogon.Cursor = Cursors.No

        Me.cmbNazOrgKojaJeObaIspitivanje1.Cursor = Cursors.No
        Me.txtBrojIDatIzdIspOIspitivanju1.Cursor = Cursors.No
        Me.txtDatPonIspitivanja1.Cursor = Cursors.No

        Me.cmbNazStrUredaja1.Focus()

        Me.butDodaj.Enabled = True
        Me.butPromijeni.Enabled = True
        Me.butSpremi.Enabled = False
        Me.butOdustani.Enabled = False

        ' New names, makers and locations typed into the combos are added to the shared lookup
        ' lists so they can be offered the next time the combos are filled.
        actDataBase.NaziviStrUredaja.AddToDatabase(Me.cmbNazStrUredaja1.Text)
        actDataBase.ProizvodaciStrUredaja.AddToDatabase(Me.cmbProizvodac1.Text)
        actDataBase.SmjestajiStrUredaja.AddToDatabase(Me.cmbSmjStrUredaja1.Text)

        SaveData()

    End Sub

    Private Sub butOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOdustani.Click
        ' A Nothing sender means BeforeSelectionChange is discarding edits, and the caller is
        ' about to reload anyway. DataChanged is cleared before FillData so that FillData's own
        ' BeforeSelectionChange call does not ask the user again.
        If sender IsNot Nothing Then
            Me.DataChanged = False
            FillData()
        End If

        Me.txtStvEviBroj.ReadOnly = True
        Me.cmbNazStrUredaja1.Enabled = False
        Me.cmbProizvodac1.Enabled = False
        Me.txtTvoBroj1.ReadOnly = True
        Me.txtInvBroj1.ReadOnly = True
        Me.cmbSmjStrUredaja1.Enabled = False
        Me.txtDatStaUPogon.ReadOnly = True
        Me.butAddOvlUstTrgDrustvo.Enabled = False

        Me.cmbOdaDatIspitivanja.Enabled = False
        Me.butAddDatIspitivanja.Enabled = False
        Me.butDelDatIspitivanja.Enabled = False
        Me.cmbNazOrgKojaJeObaIspitivanje1.Enabled = False
        Me.txtBrojIDatIzdIspOIspitivanju1.ReadOnly = True

        Me.rbDa1.Enabled = False
        Me.rbNe1.Enabled = False
        Me.txtDatPonIspitivanja1.ReadOnly = True

        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Enabled = False
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = False

        Me.txtStvEviBroj.Cursor = Cursors.No
        Me.cmbNazStrUredaja1.Cursor = Cursors.No
        Me.cmbProizvodac1.Cursor = Cursors.No
        Me.txtTvoBroj1.Cursor = Cursors.No
        Me.txtInvBroj1.Cursor = Cursors.No
        Me.cmbSmjStrUredaja1.Cursor = Cursors.No
        Me.txtDatStaUPogon.Cursor = Cursors.No

        Me.cmbNazOrgKojaJeObaIspitivanje1.Cursor = Cursors.No
        Me.txtBrojIDatIzdIspOIspitivanju1.Cursor = Cursors.No

        Me.cmbNazStrUredaja1.Focus()

        Me.butDodaj.Enabled = True
        Me.butPromijeni.Enabled = True
        Me.butSpremi.Enabled = False
        Me.butOdustani.Enabled = False

        ' The form is now locked and clean, so the Spremi highlight goes back to the form's normal
        ' colour.
        Me.DataChanged = False
        Me.butSpremi.BackColor = Me.BackColor

    End Sub

    Private Sub butDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDodaj.Click
        ' A new entry is created only when the global actInput points at this list. Its StvEviBroj
        ' defaults to the count plus one, so with 4 entries the new one gets "5".
        Select Case actInput
            Case "//Sredstva_rada/StrIUreSPovOpasnostima"
                Dim StrIUreSPovOpasnostima As clsStrIUreSPovOpasnostima = actProject.StrIUreSPovOpasnostima
                Dim StrojIUreSPovOpasnostima As New clsStrojIUreSPovOpasnostima


                StrojIUreSPovOpasnostima.OrgJedinica = sOrgUnit

                StrojIUreSPovOpasnostima.StvEviBroj = (actProject.StrIUreSPovOpasnostima.Count + 1).ToString

                StrIUreSPovOpasnostima.AddItem(StrojIUreSPovOpasnostima)

                StrIUreSPovOpasnostima = Nothing

        End Select

        ' The main list is rebuilt and its last entry, the one just added, is selected.
        ' butPromijeni_Click then unlocks the form for it, subject to the same in-use check.
        MainForm.FillItemsCombo()

        iSelCombo = MainForm.cmbDescriptions.Items.Count - 1
        MainForm.cmbDescriptions.SelectedIndex = iSelCombo

        butPromijeni_Click(sender, e)

        Dim iSelItem As Int32
        Dim iRes As Integer = Integer.TryParse(txtEviBroj.Text, iSelItem)

        ' When txtEviBroj still has no valid number, butPromijeni_Click left the form locked, so
        ' the main fields are unlocked here directly.
        If iSelItem <= 0 Then
            Me.txtStvEviBroj.ReadOnly = False
            Me.cmbNazStrUredaja1.Enabled = True
            Me.cmbProizvodac1.Enabled = True
            Me.txtTvoBroj1.ReadOnly = False
            Me.txtInvBroj1.ReadOnly = False
            Me.cmbSmjStrUredaja1.Enabled = True
            Me.txtDatStaUPogon.ReadOnly = False
            Me.butAddDatIspitivanja.Enabled = True
        End If

        butSpremi.Enabled = True

        Me.cmbNazStrUredaja1.Focus()


        ' The extra parentheses make VB pass a copy of iSelItem, so SaveChanges cannot change the
        ' local variable.
        actProject.StrIUreSPovOpasnostima.SaveChanges((iSelItem))

        If butSpremi.Enabled = True Then
            DataChanged = True
            butSpremi.BackColor = Color.SkyBlue
        End If
    End Sub

    ''' <summary>
    ''' The lookup combos are refilled each time the form is activated, so that organisations,
    ''' workers and names added meanwhile in other forms appear.
    ''' </summary>
    Private Sub frmStrIUreSPovOpasnostima_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter

        FillComboBox_OvlUstIliTrgDrustvo(cmbNazOrgKojaJeObaIspitivanje1)
        FillComboBox_EviRadnici(Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1)

        actDataBase.NaziviStrUredaja.FillComboBox_NazNaziviStrUredaja(Me.cmbNazStrUredaja1)

        actDataBase.ProizvodaciStrUredaja.FillComboBox_NazProizvodaciStrUredaja(Me.cmbProizvodac1)

        actDataBase.SmjestajiStrUredaja.FillComboBox_NazSmjestajiStrUredaja(Me.cmbSmjStrUredaja1)
    End Sub

    Private Sub frmStrIUreSPovOpasnostima_FormClosing(ByVal sender As Object, ByVal e As Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing goes through the same save-or-discard prompt and the .siuspo file cleanup as
        ' changing the selection.
        BeforeSelectionChange()
    End Sub

    Private Sub frmStrIUreSPovOpasnostima_FormClosed(ByVal sender As Object, ByVal e As Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the global reference so that the next request creates a new instance of the form.
        actFormStrIUreSPovOpasnostima = Nothing
    End Sub

    Private Sub frmStrIUreSPovOpasnostima_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call HideOtherForms(sender)
    End Sub


    ''' <summary>
    ''' Returns True after writing the form into the entry numbered by txtEviBroj. It returns False
    ''' when no entry is selected or when an error was reported through the message box. The Return
    ''' True above the label keeps a successful run from falling into the error handler.
    ''' </summary>
    Public Function SaveData() As Boolean
        On Error GoTo ErrorHandler

        Dim iSelItem As Int32
        Dim iRes As Integer = Integer.TryParse(txtEviBroj.Text, iSelItem)

        If iSelItem > 0 Then
            Dim StrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima
            ' The list is 0-based and the displayed number is 1-based: entry number 3 is Item(2).
            StrojIUreSPovOpasnostima = actProject.StrIUreSPovOpasnostima.Item(iSelItem - 1)

            With StrojIUreSPovOpasnostima
                .StvEviBroj = Me.txtStvEviBroj.Text
                .NazStrUredaja1 = Me.cmbNazStrUredaja1.Text
                .Proizvodac1 = Me.cmbProizvodac1.Text
                .TvoBroj1 = Me.txtTvoBroj1.Text
                .InvBroj1 = Me.txtInvBroj1.Text
                .SmjStrUredaja1 = Me.cmbSmjStrUredaja1.Text
                .DatStaUPogon = Me.txtDatStaUPogon.Text

                Dim iOda As Int32 = Me.cmbOdaDatIspitivanja.SelectedIndex

                ' With no inspection selected (-1), only the main fields are saved. An index
                ' outside the inspection list is skipped in the same way.
                If iOda = -1 Then
                Else
                    If iOda >= 0 And iOda < .PodOIspitivanju.Count Then
                        Dim Ispitivanje As clsStrIUreSPovOpaIspitivanje = .PodOIspitivanju.Item(iOda)

                        With Ispitivanje
                            .Opis1 = Me.cmbOdaDatIspitivanja.Text
                            .NazOrgKojaJeObaIspitivanje1 = Me.cmbNazOrgKojaJeObaIspitivanje1.Text
                            .BrojIDatIzdIspOIspitivanju1 = Me.txtBrojIDatIzdIspOIspitivanju1.Text
                            ' Each radio's Boolean is passed as text and parsed back into the
                            ' inspection's Da1 and Ne1 fields, so they end up holding the two
                            ' radio states.
                            Boolean.TryParse(Me.rbDa1.Checked, .Da1)
                            Boolean.TryParse(Me.rbNe1.Checked, .Ne1)
                            .DatPonIspitivanja1 = Me.txtDatPonIspitivanja1.Text
                            .PreIImeRadKojiJeUpiPodUEvidenciju1 = Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Text
                        End With
                        ' The changed objects are stored back into their lists, first the
                        ' inspection and then the entry, before the change is announced and saved.
                        .PodOIspitivanju.Item(iOda) = Ispitivanje
                    End If
                End If
            End With

            actProject.StrIUreSPovOpasnostima.Item(iSelItem - 1) = StrojIUreSPovOpasnostima

            DataChanged = False
            butSpremi.BackColor = Me.butDodaj.BackColor

            ' Listeners are notified with the shared index iStrIUreSPovOpasnostimaItem and not
            ' with iSelItem - 1, so the two must refer to the same entry.
            actProject.StrIUreSPovOpasnostima.RaiseEvent_ActiveDataChanged(iStrIUreSPovOpasnostimaItem)

            actProject.StrIUreSPovOpasnostima.SaveChanges((iSelItem))


            ' IsChanged marks the whole project as modified, separately from this form's
            ' DataChanged flag.
            IsChanged = True

        Else
            Return False

        End If

        Return True

ErrorHandler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "SaveData " & Me.Name.ToString)
        Return False
    End Function

    ''' <summary>
    ''' Copies the selected inspection into the lower fields. FillOdaDatIspitivanjaCombo also
    ''' triggers it when it selects the last inspection. While actProject.InterMode is False, the
    ''' shared change handler does not count these assignments as edits.
    ''' </summary>
    Private Sub cmbOdaDatIspitivanja_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOdaDatIspitivanja.SelectedIndexChanged
        Dim StrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima = actProject.StrIUreSPovOpasnostima.Item(iStrIUreSPovOpasnostimaItem)

        With StrojIUreSPovOpasnostima
            Dim iOdaIspitivanje As Int32 = Me.cmbOdaDatIspitivanja.SelectedIndex
            If iOdaIspitivanje >= 0 Then
                Dim Ispitivanje As clsStrIUreSPovOpaIspitivanje = .PodOIspitivanju.Item(iOdaIspitivanje)
                Me.cmbOdaDatIspitivanja.Text = Ispitivanje.Opis1

                Me.cmbNazOrgKojaJeObaIspitivanje1.Text = Ispitivanje.NazOrgKojaJeObaIspitivanje1
                FillComboBox_OvlUstIliTrgDrustvo(cmbNazOrgKojaJeObaIspitivanje1)

                Me.txtBrojIDatIzdIspOIspitivanju1.Text = Ispitivanje.BrojIDatIzdIspOIspitivanju1
                ' rbDa1 is checked first, then rbNe1 takes the stored Ne1 value. The two buttons
                ' form one group, so a True Ne1 leaves rbNe1 checked and rbDa1 unchecked.
                Me.rbDa1.Checked = True
                Me.rbNe1.Checked = Ispitivanje.Ne1
                If Ispitivanje.DatPonIspitivanja1 <> "" Then
                    Me.txtDatPonIspitivanja1.Text = Ispitivanje.DatPonIspitivanja1
                Else : txtDatPonIspitivanja1.Text = ""
                End If
                Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Text = Ispitivanje.PreIImeRadKojiJeUpiPodUEvidenciju1
                ' A stored worker name that matches no list entry leaves SelectedIndex at -1, so
                ' the placeholder prompt is shown in its place.
                If cmbPreIImeRadKojiJeUpiPodUEvidenciju1.SelectedIndex < 0 Then
                    cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Text = "Upisani radnici..."
                End If
            End If
        End With

        StrojIUreSPovOpasnostima = Nothing
    End Sub

    ''' <summary>
    ''' Fills the form from the entry at iStrIUreSPovOpasnostimaItem and returns False when that
    ''' index is negative. The lookup combos are still refilled in that case. Pending edits are
    ''' handled first by BeforeSelectionChange, because the refill overwrites every control.
    ''' </summary>
    Public Function FillData() As Boolean
        On Error GoTo ErrorHandler

        BeforeSelectionChange()

        FillComboBox_OvlUstIliTrgDrustvo(cmbNazOrgKojaJeObaIspitivanje1)
        FillComboBox_EviRadnici(Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1)

        If iStrIUreSPovOpasnostimaItem < 0 Then
            Return False
        End If

        Dim StrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima = actProject.StrIUreSPovOpasnostima.Item(iStrIUreSPovOpasnostimaItem)

        With StrojIUreSPovOpasnostima

            ' txtEviBroj gets the entry's number, and every other handler later reads it back to
            ' find the entry.
            Me.txtEviBroj.Text = Format(.EviBroj, IF3)

            Me.txtStvEviBroj.Text = .StvEviBroj
            Me.cmbNazStrUredaja1.Text = .NazStrUredaja1
            actDataBase.NaziviStrUredaja.FillComboBox_NazNaziviStrUredaja(Me.cmbNazStrUredaja1)
            Me.cmbProizvodac1.Text = .Proizvodac1
            actDataBase.ProizvodaciStrUredaja.FillComboBox_NazProizvodaciStrUredaja(Me.cmbProizvodac1)
            Me.txtTvoBroj1.Text = .TvoBroj1
            Me.txtInvBroj1.Text = .InvBroj1
            Me.cmbSmjStrUredaja1.Text = .SmjStrUredaja1
            actDataBase.SmjestajiStrUredaja.FillComboBox_NazSmjestajiStrUredaja(Me.cmbSmjStrUredaja1)
            Me.txtDatStaUPogon.Text = .DatStaUPogon

            ' This must come after txtEviBroj is set, because FillOdaDatIspitivanjaCombo finds the
            ' entry through that number.
            FillOdaDatIspitivanjaCombo()

            Dim iOda1 As Int32 = Me.cmbOdaDatIspitivanja.SelectedIndex

            ' After the combo refill, the last inspection (if any) is selected, and its fields are
            ' copied again here. A -1 index means the entry has no inspections and the lower
            ' fields stay cleared.
            If Not iOda1 < 0 Then
                Dim Ispitivanje As clsStrIUreSPovOpaIspitivanje = .PodOIspitivanju.Item(iOda1)

                Me.cmbOdaDatIspitivanja.Text = Ispitivanje.Opis1

                Me.cmbNazOrgKojaJeObaIspitivanje1.Text = Ispitivanje.NazOrgKojaJeObaIspitivanje1
                FillComboBox_OvlUstIliTrgDrustvo(cmbNazOrgKojaJeObaIspitivanje1)

                Me.txtBrojIDatIzdIspOIspitivanju1.Text = Ispitivanje.BrojIDatIzdIspOIspitivanju1
                Me.rbDa1.Checked = True
                Me.rbNe1.Checked = Ispitivanje.Ne1
                Me.txtDatPonIspitivanja1.Text = Ispitivanje.DatPonIspitivanja1

                Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Text = Ispitivanje.PreIImeRadKojiJeUpiPodUEvidenciju1
                ' Unlike the SelectedIndexChanged handler, only an empty stored name brings up the
                ' placeholder here.
                If cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Text = "" Then
                    cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Text = "Upisani radnici..."
                End If
            End If

        End With

        StrojIUreSPovOpasnostima = Nothing

        Return True

ErrorHandler:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "FillData " & Me.Name.ToString)
        Return False
    End Function

    ''' <summary>
    ''' Adds an inspection dated by text the user types in. Cancel or empty input adds nothing. The
    ''' new inspection is appended to the entry numbered by txtEviBroj, which gets an inspection
    ''' list first if it has none.
    ''' </summary>
    Private Sub butAddDatIspitivanja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddDatIspitivanja.Click
        Dim Ispitivanje As New clsStrIUreSPovOpaIspitivanje
        Dim iItem As Integer
        Dim iRes As Integer = Integer.TryParse(txtEviBroj.Text, iItem)

        With Ispitivanje
            .Opis1 = InputBox("Unesi datum ispitivanja")
            If .Opis1 = "" Then Exit Sub

            Dim d As Double
            Dim dt As Date

            ' The next inspection is set 730 days after the entered date, which is two years minus
            ' any leap day in between. In OLE Automation day numbers, 43000 gives 43730. Text that
            ' does not parse leaves the next inspection empty.
            If Date.TryParse(.Opis1, dt) Then
                d = dt.ToOADate + 730
                .DatPonIspitivanja1 = Date.FromOADate(d)
            End If

        End With

        Dim StrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima = actProject.StrIUreSPovOpasnostima.Item(iItem - 1)
        With StrojIUreSPovOpasnostima
            If .PodOIspitivanju Is Nothing Then
                StrojIUreSPovOpasnostima.PodOIspitivanju = New clsStrIUreSPovOpaIspitivanja
            End If

            StrojIUreSPovOpasnostima.PodOIspitivanju.Add(Ispitivanje)

            ' The entry object is stored back into the project list after its inspection list has
            ' been extended.
            actProject.StrIUreSPovOpasnostima.Item(iItem - 1) = StrojIUreSPovOpasnostima
        End With

        ' Now that an inspection exists, its fields are unlocked, matching the branch in
        ' butPromijeni that requires a selected inspection.
        Me.butDelDatIspitivanja.Enabled = True

        Me.cmbNazOrgKojaJeObaIspitivanje1.Enabled = True

        Me.txtBrojIDatIzdIspOIspitivanju1.ReadOnly = False

        Me.rbDa1.Enabled = True
        Me.rbNe1.Enabled = True

        Me.txtDatPonIspitivanja1.ReadOnly = False

        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Enabled = True
        Me.butAddPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = True

        Me.cmbNazOrgKojaJeObaIspitivanje1.Cursor = Cursors.IBeam
        Me.txtBrojIDatIzdIspOIspitivanju1.Cursor = Cursors.IBeam

        Me.cmbNazOrgKojaJeObaIspitivanje1.Focus()

        ' Rebuilding the combo selects the last item, so the newly added inspection is selected
        ' and shown at once.
        FillOdaDatIspitivanjaCombo()
    End Sub

    ''' <summary>
    ''' Clears the inspection fields to defaults (placeholder worker, rbDa1 checked), then lists
    ''' each inspection's Opis1 in order. Finally it selects the last one, which fires
    ''' SelectedIndexChanged to fill the fields.
    ''' </summary>
    Private Sub FillOdaDatIspitivanjaCombo()
        Me.cmbOdaDatIspitivanja.Items.Clear()

        Me.cmbOdaDatIspitivanja.Text = ""
        Me.cmbNazOrgKojaJeObaIspitivanje1.Text = ""
        Me.txtBrojIDatIzdIspOIspitivanju1.Text = ""
        Me.rbDa1.Checked = True
        Me.rbNe1.Checked = False
        Me.txtDatPonIspitivanja1.Text = ""

        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Text = "Upisani radnici..."
        Me.cmbPreIImeRadKojiJeUpiPodUEvidenciju1.SelectedIndex = -1

        Dim iSelItem As Int32
        Dim IRes As Integer = Integer.TryParse(txtEviBroj.Text, iSelItem)

        ' The entry is found through txtEviBroj, so that box must hold a valid number before this
        ' is called.
        Dim StrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima = actProject.StrIUreSPovOpasnostima.Item(iSelItem - 1)

        If Not StrojIUreSPovOpasnostima.PodOIspitivanju Is Nothing Then
            Dim Ispitivanje As clsStrIUreSPovOpaIspitivanje
            For Each Ispitivanje In StrojIUreSPovOpasnostima.PodOIspitivanju
                Me.cmbOdaDatIspitivanja.Items.Add(Ispitivanje.Opis1)
            Next Ispitivanje
            ' For an empty but existing inspection list, Items.Count - 1 is -1, which leaves
            ' nothing selected.
            Me.cmbOdaDatIspitivanja.SelectedIndex = Me.cmbOdaDatIspitivanja.Items.Count - 1
        End If

        StrojIUreSPovOpasnostima = Nothing


    End Sub

    ''' <summary>
    ''' Removes the selected inspection after a Yes/No confirmation. When the last inspection is
    ''' gone, the inspection controls are locked again because none remains to edit.
    ''' </summary>
    Private Sub butDelDatIspitivanja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDelDatIspitivanja.Click
        Dim StrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima = actProject.StrIUreSPovOpasnostima.Item(iStrIUreSPovOpasnostimaItem)
        Dim iOdaIspitivanje As Int32 = Me.cmbOdaDatIspitivanja.SelectedIndex
        If iOdaIspitivanje >= 0 Then
            Dim Answer

            Answer = MsgBox("Želite li izbrisati ispitivanje?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

            If Answer = MsgBoxResult.Yes Then
                ' Removes the inspection from the entry object itself. No SaveData or SaveChanges
                ' call follows here, only the project-wide IsChanged flag.
                StrojIUreSPovOpasnostima.PodOIspitivanju.RemoveAt(iOdaIspitivanje)

                If StrojIUreSPovOpasnostima.PodOIspitivanju.Count = 0 Then
                    butDelDatIspitivanja.Enabled = False

                    cmbNazOrgKojaJeObaIspitivanje1.Enabled = False

                    txtBrojIDatIzdIspOIspitivanju1.ReadOnly = True
                    txtBrojIDatIzdIspOIspitivanju1.Cursor = Cursors.No

                    rbDa1.Checked = True
                    rbDa1.Enabled = False
                    rbNe1.Enabled = False

                    txtDatPonIspitivanja1.ReadOnly = True
                    txtDatPonIspitivanja1.Cursor = Cursors.No

                    cmbPreIImeRadKojiJeUpiPodUEvidenciju1.Enabled = False
                    butAddPreIImeRadKojiJeUpiPodUEvidenciju.Enabled = False

                End If
                IsChanged = True

                ' The refill selects the new last inspection, or clears the fields when none is
                ' left.
                FillOdaDatIspitivanjaCombo()
            End If
        End If
    End Sub

    Private Sub butAddPreIImeRadKojiJeUpiPodUEvidenciju_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddPreIImeRadKojiJeUpiPodUEvidenciju.Click
        ' An open worker form is closed first. A new one is created and shown only when the
        ' reference is Nothing, and it then comes to the front with actDBInput pointing at the
        ' worker list.
        If actFormEviRadnik IsNot Nothing Then actFormEviRadnik.Close()

        actDBInput = "//EviRadnici/EviRadnik"

        If actFormEviRadnik Is Nothing Then
            ' actDataBase.InterMode is held False while the new form is created and shown, then
            ' set back to True.
            actDataBase.InterMode = False
            actFormEviRadnik = New frmEviRadnik
            actFormEviRadnik.MdiParent = Me.MdiParent
            actFormEviRadnik.Show()
            actDataBase.InterMode = True
        End If

        actFormEviRadnik.BringToFront()

    End Sub


    ''' <summary>
    ''' Runs before any reload and on closing. With pending edits, AutoStoreData saves them without
    ''' asking, and otherwise the user chooses Yes (save) or No (discard). In both cases the Nothing
    ''' sender tells butOdustani not to reload. It then deletes this user's .siuspo file from the
    ''' project folder.
    ''' </summary>
    Public Function BeforeSelectionChange() As Boolean

        If DataChanged = True Then
            If actProject.AutoStoreData = True Then
                butSpremi_Click(Nothing, Nothing)
            Else
                Dim Answer = MsgBox("Želite li pohraniti promjene?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                Select Case Answer
                    Case MsgBoxResult.Yes
                        butSpremi_Click(Nothing, Nothing)
                    Case MsgBoxResult.No
                        butOdustani_Click(Nothing, Nothing)
                End Select
            End If
        End If

        Dim sPath As String
        Dim sHostUser As String

        sPath = sbExtract(FileName, "\", True)
        ' Only this user's own file is removed, as UserName & ".siuspo". Files of other users in
        ' the folder are left as they are.
        sHostUser = Dir(sPath & "\" & UserName & ".siuspo", FileAttribute.Normal)

        If sHostUser <> "" Then
            Kill(sPath & "\" & UserName & ".siuspo")
        End If

    End Function

    ''' <summary>
    ''' Before the organisation form opens, any open authorised-worker or worker form is closed and
    ''' the shared iSelData selection is reset to -1.
    ''' </summary>
    Private Sub butAddOvlUstTrgDrustvo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddOvlUstTrgDrustvo.Click
        If actFormOvlRadnik IsNot Nothing Then
            actFormOvlRadnik.Close()
            iSelData = -1
        End If

        If actFormEviRadnik IsNot Nothing Then
            actFormEviRadnik.Close()
            iSelData = -1
        End If

        actDBInput = "//OvlUstITrgDrustva/OvlUstIliTrgDrustvo"

        If actFormOvlUstIliTrgDrustvo Is Nothing Then
            actDataBase.InterMode = False
            actFormOvlUstIliTrgDrustvo = New frmOvlUstIliTrgDrustvo
            ' This form is parented to MainForm directly, while the worker form above uses this
            ' form's MdiParent.
            actFormOvlUstIliTrgDrustvo.MdiParent = MainForm
            actFormOvlUstIliTrgDrustvo.Show()
            actDataBase.InterMode = True
        End If

        actFormOvlUstIliTrgDrustvo.BringToFront()

    End Sub

End Class

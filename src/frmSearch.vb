''' <summary>
''' Shows one of several equipment or worker collections in a single grid, lets the user click a
''' row, and records which item it was. Each FillDataGridView* method sets the global
''' SeaItemDescription tag, rebuilds the columns of dgvSearch, adds one row per item, and keeps a
''' reference to the collection in a Sea* field. dgvSearch_CellClick then reads that tag, takes the
''' clicked row index as a position in the kept collection, and writes the item's EviBroj to the
''' global SeaItemID. A fill call must come before any click, because the click handler relies on
''' the tag and the collection that the fill stored.
''' </summary>
Public Class frmSearch
    ''' <summary>
    ''' These fields keep the collections most recently shown so that the click handler can map a
    ''' grid row back to an item; each is set only by its fill method, and a later fill of another
    ''' kind leaves the earlier field in place.
    ''' </summary>
    Public SeaRadnici As clsRadnici
    Public SeaStrIUreSPovOpasnostima As clsStrIUreSPovOpasnostima
    Public SeaVatAparati As clsVatAparati
    Public SeaOstStrIUredaji As clsOstStrIUredaji
    Public SeaEleInstalacije As clsEleInstalacije
    Public SeaGroInstalacije As clsGroInstalacije
    Public SeaPliInstalacije As clsPliInstalacije
    Public SeaStaSustavi As clsStaSustaviZaDojDetIGasPozara
    Public SeaProRasvjete As clsProRasvjete
    Public SeaStaElektriciteti As clsStaElektriciteti
    ''' <summary>
    ''' Shows workers in three text columns and always returns True; the collection is iterated
    ''' directly, so an empty collection gives a grid with headers and no rows.
    ''' </summary>
    Public Function FillDataGridView(ByVal Radnici As clsRadnici) As Boolean
        ' The three-slot row array is reused for every worker, because each Rows.Add call copies
        ' the values into the new row's cells.
        Dim RadnikIterator As clsRadnik, RowRadnici(2) As String, dgscSearch As DataGridViewCell
        Dim dgscEviBroj As DataGridViewColumn, dgscIme As DataGridViewColumn, dgscPrezime As DataGridViewColumn

        ' The click handler compares this tag against exact string literals, so it must match the
        ' one tested there character for character.
        SeaItemDescription = "Radnici"
        With dgvSearch
            ' Clearing the columns first removes the previous layout, so each fill starts from an
            ' empty grid whichever kind was shown before.
            .Columns.Clear()
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            dgscEviBroj = New DataGridViewColumn
            ' A single text-box cell serves as the template for every column, and the grid creates
            ' each row's cells from it.
            dgscSearch = New DataGridViewTextBoxCell
            dgscEviBroj.Name = "EviBroj"
            dgscEviBroj.HeaderText = "Evi. broj"
            dgscEviBroj.CellTemplate = dgscSearch
            .Columns.Add(dgscEviBroj)
            dgscIme = New DataGridViewColumn
            dgscIme.Name = "Ime"
            dgscIme.HeaderText = "Ime"
            dgscIme.CellTemplate = dgscSearch
            .Columns.Add(dgscIme)
            dgscPrezime = New DataGridViewColumn
            dgscPrezime.Name = "Prezime"
            dgscPrezime.HeaderText = "Prezime"
            dgscPrezime.CellTemplate = dgscSearch
            .Columns.Add(dgscPrezime)
            ' Rows are added in the collection's iteration order, and the click handler treats the
            ' grid row index as the matching index into the same collection.
            For Each RadnikIterator In Radnici
                ' The grid shows StvEviBroj, while a click reads EviBroj from the same worker.
                RowRadnici(0) = RadnikIterator.StvEviBroj
                RowRadnici(1) = RadnikIterator.Ime
                RowRadnici(2) = RadnikIterator.Prezime
                .Rows.Add(RowRadnici)
            Next
        End With
        ' The collection is stored after the rows are built, so SeaRadnici(e.RowIndex) in the
        ' click handler reads the same object that filled the grid.
        SeaRadnici = Radnici
        Return True
    End Function
    ''' <summary>
    ''' Same pattern as the worker grid, with four columns: record number, name, manufacturer and
    ''' location of each machine or device.
    ''' </summary>
    Public Function FillDataGridView2(ByVal StrIUreSPovOpasnostima As clsStrIUreSPovOpasnostima) As Boolean
        Dim StrojIUreSPovOpasnostimaIterator As clsStrojIUreSPovOpasnostima, RowStrIUreSPovOpasnostima(3) As String, dgscSearch As DataGridViewCell
        Dim dgscEviBroj As DataGridViewColumn, dgscNazStrUredaja As DataGridViewColumn, dgscProizvodac As DataGridViewColumn, dgsSmjStrUredaja As DataGridViewColumn

        SeaItemDescription = "StrIUreSPovOpasnostima"
        With dgvSearch
            .Columns.Clear()
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            dgscEviBroj = New DataGridViewColumn
            dgscSearch = New DataGridViewTextBoxCell
            dgscEviBroj.Name = "EviBroj"
            dgscEviBroj.HeaderText = "Evi. broj"
            dgscEviBroj.CellTemplate = dgscSearch
            .Columns.Add(dgscEviBroj)
            dgscNazStrUredaja = New DataGridViewColumn
            dgscNazStrUredaja.Name = "NazStrUredaja"
            dgscNazStrUredaja.HeaderText = "Naziv stroja/uređaja"
            dgscNazStrUredaja.CellTemplate = dgscSearch
            .Columns.Add(dgscNazStrUredaja)
            dgscProizvodac = New DataGridViewColumn
            dgscProizvodac.Name = "Proizvodac"
            dgscProizvodac.HeaderText = "Proizvođač"
            dgscProizvodac.CellTemplate = dgscSearch
            .Columns.Add(dgscProizvodac)
            dgsSmjStrUredaja = New DataGridViewColumn
            dgsSmjStrUredaja.Name = "SmjStrUredaja"
            dgsSmjStrUredaja.HeaderText = "Smještaj stroja/uređaja"
            dgsSmjStrUredaja.CellTemplate = dgscSearch
            .Columns.Add(dgsSmjStrUredaja)
            ' Row slot k goes to column k, so the order of these assignments must follow the order
            ' in which the columns were added above.
            For Each StrojIUreSPovOpasnostimaIterator In StrIUreSPovOpasnostima
                RowStrIUreSPovOpasnostima(0) = StrojIUreSPovOpasnostimaIterator.StvEviBroj
                RowStrIUreSPovOpasnostima(1) = StrojIUreSPovOpasnostimaIterator.NazStrUredaja1
                RowStrIUreSPovOpasnostima(2) = StrojIUreSPovOpasnostimaIterator.Proizvodac1
                RowStrIUreSPovOpasnostima(3) = StrojIUreSPovOpasnostimaIterator.SmjStrUredaja1
                .Rows.Add(RowStrIUreSPovOpasnostima)
            Next
        End With
        SeaStrIUreSPovOpasnostima = StrIUreSPovOpasnostima
        Return True
    End Function
    ''' <summary>
    ''' Fire extinguishers are shown by label, manufacturer and location and have no record-number
    ''' column, but the click handler still returns EviBroj for the clicked item.
    ''' </summary>
    Public Function FillDataGridView3(ByVal VatAparati As clsVatAparati) As Boolean
        Dim VatAparatIterator As clsVatAparat, RowVatAparati(2) As String, dgscSearch As DataGridViewCell
        Dim dgscOznaka As DataGridViewColumn, dgscProizvodac As DataGridViewColumn, dgscSmjestaj As DataGridViewColumn

        SeaItemDescription = "VatAparati"
        With dgvSearch
            .Columns.Clear()
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            dgscOznaka = New DataGridViewColumn
            dgscSearch = New DataGridViewTextBoxCell
            dgscOznaka.Name = "Oznaka"
            dgscOznaka.HeaderText = "Oznaka (ili redni broj)"
            dgscOznaka.CellTemplate = dgscSearch
            .Columns.Add(dgscOznaka)
            dgscProizvodac = New DataGridViewColumn
            dgscProizvodac.Name = "Proizvodac"
            dgscProizvodac.HeaderText = "Proizvođač"
            dgscProizvodac.CellTemplate = dgscSearch
            .Columns.Add(dgscProizvodac)
            dgscSmjestaj = New DataGridViewColumn
            dgscSmjestaj.Name = "Smjestaj"
            dgscSmjestaj.HeaderText = "Smještaj"
            dgscSmjestaj.CellTemplate = dgscSearch
            .Columns.Add(dgscSmjestaj)
            For Each VatAparatIterator In VatAparati
                RowVatAparati(0) = VatAparatIterator.Oznaka
                RowVatAparati(1) = VatAparatIterator.Proizvodac
                RowVatAparati(2) = VatAparatIterator.Smjestaj
                .Rows.Add(RowVatAparati)
            Next
        End With
        SeaVatAparati = VatAparati
        Return True
    End Function
    ''' <summary>
    ''' Same four-column layout as FillDataGridView2, filled from the properties that end in 2 on
    ''' each item.
    ''' </summary>
    Public Function FillDataGridView4(ByVal StrIUredaji As clsOstStrIUredaji) As Boolean
        Dim OstStrIUredajIterator As clsOstStrIUredaj, RowOstStrIUredaji(3) As String, dgscSearch As DataGridViewCell
        Dim dgscEviBroj As DataGridViewColumn, dgscNazStrUredaja As DataGridViewColumn, dgscProizvodac As DataGridViewColumn, dgsSmjStrUredaja As DataGridViewColumn

        SeaItemDescription = "OstStrIUredaji"
        With dgvSearch
            .Columns.Clear()
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            dgscEviBroj = New DataGridViewColumn
            dgscSearch = New DataGridViewTextBoxCell
            dgscEviBroj.Name = "EviBroj"
            dgscEviBroj.HeaderText = "Evi. broj"
            dgscEviBroj.CellTemplate = dgscSearch
            .Columns.Add(dgscEviBroj)
            dgscNazStrUredaja = New DataGridViewColumn
            dgscNazStrUredaja.Name = "NazStrUredaja"
            dgscNazStrUredaja.HeaderText = "Naziv stroja/uređaja"
            dgscNazStrUredaja.CellTemplate = dgscSearch
            .Columns.Add(dgscNazStrUredaja)
            dgscProizvodac = New DataGridViewColumn
            dgscProizvodac.Name = "Proizvodac"
            dgscProizvodac.HeaderText = "Proizvođač"
            dgscProizvodac.CellTemplate = dgscSearch
            .Columns.Add(dgscProizvodac)
            dgsSmjStrUredaja = New DataGridViewColumn
            dgsSmjStrUredaja.Name = "SmjStrUredaja"
            dgsSmjStrUredaja.HeaderText = "Smještaj stroja/uređaja"
            dgsSmjStrUredaja.CellTemplate = dgscSearch
            .Columns.Add(dgsSmjStrUredaja)
            For Each OstStrIUredajIterator In StrIUredaji
                RowOstStrIUredaji(0) = OstStrIUredajIterator.StvEviBroj
                RowOstStrIUredaji(1) = OstStrIUredajIterator.NazStrUredaja2
                RowOstStrIUredaji(2) = OstStrIUredajIterator.Proizvodac2
                RowOstStrIUredaji(3) = OstStrIUredajIterator.SmjStrUredaja2
                .Rows.Add(RowOstStrIUredaji)
            Next
        End With
        SeaOstStrIUredaji = StrIUredaji
        Return True
    End Function
    ''' <summary>
    ''' Puts six kinds of installation into one two-column grid, one block after another, under the
    ''' single tag "Instalacije".
    ''' </summary>
    Public Function FillDataGridView5(ByVal EleInstalacije As clsEleInstalacije, ByVal GroInstalacije As clsGroInstalacije, _
                                      ByVal PliInstalacije As clsPliInstalacije, ByVal StaSustavi As clsStaSustaviZaDojDetIGasPozara, _
                                      ByVal ProRasvjete As clsProRasvjete, ByVal StaElektriciteti As clsStaElektriciteti) As Boolean
        Dim EleInstalacijaIterator As clsEleInstalacija, GroInstalacijaIterator As clsGroInstalacija, PliInstalacijaIterator As clsPliInstalacija
        Dim ProRasvjetaIterator As clsProRasvjeta, StaElektricitetIterator As clsStaElektricitet, StaSusZaDojDetIGasPozaraIterator As clsStaSusZaDojDetIGasPozara
        ' Only slots 0 and 1 are assigned here, one for each of the two columns.
        Dim RowInstalacije(3) As String, dgscSearch As DataGridViewCell
        Dim dgscEviBroj As DataGridViewColumn, dgscObjProstor As DataGridViewColumn

        SeaItemDescription = "Instalacije"
        With dgvSearch
            .Columns.Clear()
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            dgscEviBroj = New DataGridViewColumn
            dgscSearch = New DataGridViewTextBoxCell
            dgscEviBroj.Name = "EviBroj"
            dgscEviBroj.HeaderText = "Evi. broj"
            dgscEviBroj.CellTemplate = dgscSearch
            .Columns.Add(dgscEviBroj)
            dgscObjProstor = New DataGridViewColumn
            dgscObjProstor.Name = "Objekt"
            dgscObjProstor.HeaderText = "Objekt/Prostor"
            dgscObjProstor.CellTemplate = dgscSearch
            .Columns.Add(dgscObjProstor)
            ' The blocks are appended in this order: electrical, Gro, Pli, StaSustavi, lighting,
            ' StaElektriciteti. With 3 electrical items and 2 Gro items, the Gro rows sit at grid
            ' indexes 3 and 4.
            For Each EleInstalacijaIterator In EleInstalacije
                RowInstalacije(0) = EleInstalacijaIterator.EviBroj
                RowInstalacije(1) = EleInstalacijaIterator.ObjProstor
                .Rows.Add(RowInstalacije)
            Next
            ' Each collection is stored right after its own loop, so all six fields are set by the
            ' time the method returns True.
            SeaEleInstalacije = EleInstalacije
            For Each GroInstalacijaIterator In GroInstalacije
                RowInstalacije(0) = GroInstalacijaIterator.EviBroj
                RowInstalacije(1) = GroInstalacijaIterator.ObjProstor
                .Rows.Add(RowInstalacije)
            Next
            SeaGroInstalacije = GroInstalacije
            For Each PliInstalacijaIterator In PliInstalacije
                RowInstalacije(0) = PliInstalacijaIterator.EviBroj
                RowInstalacije(1) = PliInstalacijaIterator.ObjProstor
                .Rows.Add(RowInstalacije)
            Next
            SeaPliInstalacije = PliInstalacije
            For Each StaSusZaDojDetIGasPozaraIterator In StaSustavi
                RowInstalacije(0) = StaSusZaDojDetIGasPozaraIterator.EviBroj
                RowInstalacije(1) = StaSusZaDojDetIGasPozaraIterator.ObjProstor
                .Rows.Add(RowInstalacije)
            Next
            SeaStaSustavi = StaSustavi
            For Each ProRasvjetaIterator In ProRasvjete
                RowInstalacije(0) = ProRasvjetaIterator.EviBroj
                RowInstalacije(1) = ProRasvjetaIterator.ObjProstor
                .Rows.Add(RowInstalacije)
            Next
            SeaProRasvjete = ProRasvjete
            For Each StaElektricitetIterator In StaElektriciteti
                RowInstalacije(0) = StaElektricitetIterator.EviBroj
                RowInstalacije(1) = StaElektricitetIterator.ObjProstor
                .Rows.Add(RowInstalacije)
            Next
            SeaStaElektriciteti = StaElektriciteti
        End With
        Return True
    End Function

    ''' <summary>
    ''' Turns a clicked row into an item ID by using e.RowIndex as a position in whichever
    ''' collection the current tag names.
    ''' </summary>
    Private Sub dgvSearch_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSearch.CellClick
        ' A click on a header cell gives row index -1, which is passed to the lookup as is; any
        ' run-time error raised jumps to Finish, so SeaItemID keeps its previous value.
        On Error GoTo Finish
        Dim SeaRadnik As clsRadnik, SeaStrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima, SeaVatAparat As clsVatAparat
        Dim SeaOstStrojIUrejaj As clsOstStrIUredaj
        ' If the tag matches none of these literals, nothing is assigned and the handler simply
        ' exits.
        If SeaItemDescription = "Radnici" Then
            SeaRadnik = SeaRadnici(e.RowIndex)
            SeaItemID = SeaRadnik.EviBroj
        ElseIf SeaItemDescription = "StrIUreSPovOpasnostima" Then
            SeaStrojIUreSPovOpasnostima = SeaStrIUreSPovOpasnostima(e.RowIndex)
            SeaItemID = SeaStrojIUreSPovOpasnostima.EviBroj
        ElseIf SeaItemDescription = "OstStrIUredaji" Then
            SeaOstStrojIUrejaj = SeaOstStrIUredaji(e.RowIndex)
            SeaItemID = SeaOstStrojIUrejaj.EviBroj
        ElseIf SeaItemDescription = "VatAparati" Then
            SeaVatAparat = SeaVatAparati(e.RowIndex)
            SeaItemID = SeaVatAparat.EviBroj
        ElseIf SeaItemDescription = "Instalacije" Then
            ' The raw row index is kept in the global iSelItem for the installation case.
            iSelItem = e.RowIndex
            ' The pattern with a leading * matches any actInput that ends with the given name. The
            ' branches are tried in order and the first match wins, and the row index is then
            ' applied to that one collection alone. If no suffix matches, SeaItemID is left
            ' unchanged.
            If actInput Like "*PliInstalacija" Then
                SeaItemID = SeaPliInstalacije(iSelItem).EviBroj
            ElseIf actInput Like "*EleInstalacija" Then
                SeaItemID = SeaEleInstalacije(iSelItem).EviBroj
            ElseIf actInput Like "*GroInstalacija" Then
                SeaItemID = SeaGroInstalacije(iSelItem).EviBroj
            ElseIf actInput Like "*StaElektricitet" Then
                SeaItemID = SeaStaElektriciteti(iSelItem).EviBroj
            ElseIf actInput Like "*ProRasvjeta" Then
                SeaItemID = SeaProRasvjete(iSelItem).EviBroj
            ElseIf actInput Like "*StaSusZaDojDetIGasPozara" Then
                SeaItemID = SeaStaSustavi(iSelItem).EviBroj
            End If
        End If
        ' Exit Sub is needed here, otherwise a successful lookup would run on into the Finish
        ' label.
        Exit Sub
Finish:
    End Sub
End Class

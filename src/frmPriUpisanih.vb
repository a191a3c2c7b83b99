''' <summary>
''' Lists one of three kinds of record in a single grid and reports which record the user clicked.
''' Each fill function rebuilds the grid's columns for its kind and adds one text row per item in
''' enumeration order. It then records the kind in PrikazItemDescription and keeps the collection in
''' the matching Pri field. A cell click uses PrikazItemDescription to pick that stored collection,
''' looks up the item at the clicked row's position and puts its EviBroj in PrikazItemID. A fill
''' function must run before any click, since the click path reads the fields it sets.
''' </summary>
Public Class frmPriUpisanih

    Public Function FillDataGridView(ByVal Radnici As clsRadnici) As Boolean
        ' The click handler compares against this exact string, so it must stay identical to the
        ' one tested there.
        PrikazItemDescription = "Radnici"
        With dgvPrikaz
            ' Clearing first lets each fill swap in its own column set instead of appending to the
            ' previous one's.
            .Columns.Clear()
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            Dim EviBroj As New DataGridViewColumn
            ' One text-box cell serves as the template for every column; the grid clones a
            ' template for each new cell, so the columns don't share actual cells.
            Dim ImeCellTemplate As New DataGridViewTextBoxCell
            EviBroj.Name = "EviBroj"
            EviBroj.HeaderText = "Evi. broj"
            EviBroj.CellTemplate = ImeCellTemplate
            .Columns.Add(EviBroj)

            Dim Ime As New DataGridViewColumn
            Ime.Name = "Ime"
            Ime.HeaderText = "Ime"
            Ime.CellTemplate = ImeCellTemplate
            .Columns.Add(Ime)

            Dim Prezime As New DataGridViewColumn
            Prezime.Name = "Prezime"
            Prezime.HeaderText = "Prezime"
            Prezime.CellTemplate = ImeCellTemplate
            .Columns.Add(Prezime)

            Dim ItemArray(3) As String

            Dim Radnik As clsRadnik
            ' Rows are added in enumeration order, so row i matches the i-th item, and the click
            ' handler depends on that. The grid shows StvEviBroj, while a click reports EviBroj.
            For Each Radnik In Radnici
                ItemArray(0) = Radnik.StvEviBroj
                ItemArray(1) = Radnik.Ime
                ItemArray(2) = Radnik.Prezime
                .Rows.Add(ItemArray)
            Next Radnik
        End With
        ' Kept so the click handler can map a row back to its object.
        PriRadnici = Radnici
        ' Always True; no path returns a failure result.
        Return True
    End Function

    Public Function FillDataGridView2(ByVal StrIUreSPovOpasnostima As clsStrIUreSPovOpasnostima) As Boolean
        PrikazItemDescription = "StrIUreSPovOpasnostima"
        With dgvPrikaz
            .Columns.Clear()
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            Dim EviBroj As New DataGridViewColumn
            Dim ImeCellTemplate As New DataGridViewTextBoxCell
            EviBroj.Name = "EviBroj"
            EviBroj.HeaderText = "Evi. broj"
            EviBroj.CellTemplate = ImeCellTemplate
            .Columns.Add(EviBroj)

            Dim NazStrUredaja As New DataGridViewColumn
            NazStrUredaja.Name = "NazStrUredaja"
            NazStrUredaja.HeaderText = "Naziv stroja/uređaja"
            NazStrUredaja.CellTemplate = ImeCellTemplate
            .Columns.Add(NazStrUredaja)

            Dim Proizvodac As New DataGridViewColumn
            Proizvodac.Name = "Proizvodac"
            Proizvodac.HeaderText = "Proizvođač"
            Proizvodac.CellTemplate = ImeCellTemplate
            .Columns.Add(Proizvodac)

            Dim SmjStrUredaja As New DataGridViewColumn
            SmjStrUredaja.Name = "SmjStrUredaja"
            SmjStrUredaja.HeaderText = "Smještaj stroja/uređaja"
            SmjStrUredaja.CellTemplate = ImeCellTemplate
            .Columns.Add(SmjStrUredaja)

            ' ItemArray(3) gives four slots, indexes 0 to 3, one per column added above.
            Dim ItemArray(3) As String

            Dim StrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima
            For Each StrojIUreSPovOpasnostima In StrIUreSPovOpasnostima
                ItemArray(0) = StrojIUreSPovOpasnostima.StvEviBroj
                ItemArray(1) = StrojIUreSPovOpasnostima.NazStrUredaja1
                ItemArray(2) = StrojIUreSPovOpasnostima.Proizvodac1
                ItemArray(3) = StrojIUreSPovOpasnostima.SmjStrUredaja1
                .Rows.Add(ItemArray)
            Next StrojIUreSPovOpasnostima
        End With
        ' Replaces any earlier collection of this kind.
        PriStrIUreSPovOpasnostima = StrIUreSPovOpasnostima
        Return True
    End Function

    Public Function FillDataGridView3(ByVal VatAparati As clsVatAparati) As Boolean
        PrikazItemDescription = "VatAparati"
        With dgvPrikaz
            .Columns.Clear()
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            Dim Oznaka As New DataGridViewColumn
            Dim ImeCellTemplate As New DataGridViewTextBoxCell
            Oznaka.Name = "Oznaka"
            Oznaka.HeaderText = "Oznaka (ili redni broj)"
            Oznaka.CellTemplate = ImeCellTemplate
            .Columns.Add(Oznaka)

            Dim Proizvodac As New DataGridViewColumn
            Proizvodac.Name = "Proizvodac"
            Proizvodac.HeaderText = "Proizvođač"
            Proizvodac.CellTemplate = ImeCellTemplate
            .Columns.Add(Proizvodac)

            Dim Smjestaj As New DataGridViewColumn
            Smjestaj.Name = "Smjestaj"
            Smjestaj.HeaderText = "Smještaj"
            Smjestaj.CellTemplate = ImeCellTemplate
            .Columns.Add(Smjestaj)

            ' ItemArray(2) gives three slots, one per column of this listing.
            Dim ItemArray(2) As String

            Dim VatAparat As clsVatAparat
            For Each VatAparat In VatAparati
                ItemArray(0) = VatAparat.Oznaka
                ItemArray(1) = VatAparat.Proizvodac
                ItemArray(2) = VatAparat.Smjestaj
                .Rows.Add(ItemArray)
            Next VatAparat
        End With
        PriVatAparati = VatAparati
        Return True
    End Function

    ''' <summary>
    ''' Only the field matching the current PrikazItemDescription is read on a click; the others may
    ''' still hold collections from earlier fills.
    ''' </summary>
    Public PriRadnici As clsRadnici
    Public PriStrIUreSPovOpasnostima As clsStrIUreSPovOpasnostima
    Public PriVatAparati As clsVatAparati

    Private Sub dgvPrikaz_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPrikaz.CellClick
        ' A negative row index means the header was clicked, and the new-row placeholder has no
        ' item behind it, so both are ignored.
        If e.RowIndex < 0 OrElse dgvPrikaz.Rows(e.RowIndex).IsNewRow Then Exit Sub
        If PrikazItemDescription = "Radnici" Then
            Dim RadnikIndex As Integer = e.RowIndex
            ' The row index goes straight to Item, so this relies on Item using the same positions
            ' as the For Each that filled the grid. For example, clicking the third row (index 2)
            ' picks the third enumerated item. Re-sorting the grid rows would break that match.
            Dim Radnik As clsRadnik = PriRadnici.Item(RadnikIndex)
            PrikazItemID = Radnik.EviBroj
        ElseIf PrikazItemDescription = "StrIUreSPovOpasnostima" Then
            Dim StrojIUreSPovOpasnostimaIndex As Integer = e.RowIndex
            Dim StrojIUreSPovOpasnostima As clsStrojIUreSPovOpasnostima = PriStrIUreSPovOpasnostima.Item(StrojIUreSPovOpasnostimaIndex)
            PrikazItemID = StrojIUreSPovOpasnostima.EviBroj
        ElseIf PrikazItemDescription = "VatAparati" Then
            Dim VatAparatIndex As Integer = e.RowIndex
            Dim VatAparat As clsVatAparat = PriVatAparati.Item(VatAparatIndex)
            PrikazItemID = VatAparat.EviBroj
        End If
    End Sub
End Class

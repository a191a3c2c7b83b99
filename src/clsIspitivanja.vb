''' <summary>
''' Defines serializable typed collections over CollectionBase: one for inspection records and three
''' for lookup lists of names (locations, device names and clsNaznakaSadPoKomeJeObaOspRadIIzvObuka
''' entries). In each collection, Item casts stored objects back to the element type and Add appends
''' them. For the lookup lists, AddToDatabase adds a name to the matching list on actDataBase only
''' when no entry with an equal Naziv exists. The FillComboBox_ methods copy the non-Nothing names
''' from that same list into a ComboBox in stored order. Both methods read and write actDataBase,
''' not the instance they are called on.
''' </summary>
<Serializable()> Public Class clsIspitivanja
    Inherits CollectionBase

    ''' <summary>
    ''' Appends the record; the function has no Return, so callers get 0.
    ''' </summary>
    Public Overloads Function Add(ByVal value As clsIspitivanje) As Integer
        List.Add(value)
    End Function

    ''' <summary>
    ''' The index is 0-based. The getter casts with CType, so an object of another type stored
    ''' through the untyped IList interface raises an InvalidCastException here.
    ''' </summary>
    Default Public Overloads Property Item(ByVal index As Integer) As clsIspitivanje
        Get
            Return CType(List(index), clsIspitivanje)
        End Get
        Set(ByVal Value As clsIspitivanje)
            List(index) = Value
        End Set
    End Property

End Class

''' <summary>
''' Holds one inspection. Its dates are kept as strings, and Da and Ne are two independent Boolean
''' fields.
''' </summary>
<Serializable()> Public Class clsIspitivanje
    Public RokIspitivanja As String
    Public DatObaIspitivanja As String
    Public BrojIDatIzdIspOIspitivanju As String
    Public Da As Boolean
    Public Ne As Boolean
    Public DatPonIspitivanja As String 'Datum Ponovnog ispitivanja
    Public NazOrgKojaJeObaIspitivanje As String
    Public Opis As String
    Public EleInstalacija As strEleInstalacija
    Public VrstaInstalacije As String
End Class

<Serializable()> Public Class clsLokacije
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelItem As Integer)

    ''' <summary>
    ''' Visual Basic lets only the declaring class raise its event, so code outside the class calls
    ''' this to signal ActiveDataChanged with the selected index.
    ''' </summary>
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub

    Public Overloads Function Add(ByVal value As clsLokacija) As Integer
        List.Add(value)
    End Function

    Default Public Overloads Property Item(ByVal index As Integer) As clsLokacija
        Get
            Return CType(List(index), clsLokacija)
        End Get
        Set(ByVal Value As clsLokacija)
            List(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns False and adds nothing when actDataBase.Lokacije already has an entry with an equal
    ''' Naziv. Otherwise it appends a new clsLokacija and returns True. Adding "Hall A" twice yields
    ''' True, then False.
    ''' </summary>
    Public Function AddToDatabase(ByVal NazLokacije As String) As Boolean
        Dim objLokacija As clsLokacija

        For Each objLokacija In actDataBase.Lokacije
            If objLokacija.Naziv = NazLokacije Then Return False
        Next

        objLokacija = New clsLokacija
        objLokacija.Naziv = NazLokacije
        actDataBase.Lokacije.Add(objLokacija)

        Return True
    End Function

    Public Function FillComboBox_NazLokacije(ByVal actComboBox As System.Windows.Forms.ComboBox) As Boolean
        With actComboBox
            Dim I As Integer = -1
            Dim sNazLokacije As clsLokacija
            ' Items are cleared first, so repeated calls replace the list rather than append to
            ' it. Entries whose Naziv is Nothing are left out, so ComboBox positions can differ
            ' from list positions.
            actComboBox.Items.Clear()
            For Each sNazLokacije In actDataBase.Lokacije
                I = I + 1
                If Not sNazLokacije.Naziv Is Nothing Then
                    .Items.Add(sNazLokacije.Naziv)
                End If
            Next
        End With
        ' Always True; nothing in the method reports failure.
        Return True
    End Function
End Class

<Serializable()> Public Class clsLokacija
    Public Naziv As String
End Class

<Serializable()> Public Class clsNaziviStrUredaja
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelItem As Integer)

    ''' <summary>
    ''' Same role as in clsLokacije: lets code outside the class raise ActiveDataChanged.
    ''' </summary>
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub

    Public Overloads Function Add(ByVal value As clsNazivStrUredaja) As Integer
        List.Add(value)
    End Function

    Default Public Overloads Property Item(ByVal index As Integer) As clsNazivStrUredaja
        Get
            Return CType(List(index), clsNazivStrUredaja)
        End Get
        Set(ByVal Value As clsNazivStrUredaja)
            List(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same duplicate rule as clsLokacije.AddToDatabase, applied to
    ''' actDataBase.NaziviStrUredaja.
    ''' </summary>
    Public Function AddToDatabase(ByVal NazNaziviStrUredaja As String) As Boolean
        Dim objNaziviStrUredaja As clsNazivStrUredaja

        For Each objNaziviStrUredaja In actDataBase.NaziviStrUredaja
            If objNaziviStrUredaja.Naziv = NazNaziviStrUredaja Then Return False
        Next

        objNaziviStrUredaja = New clsNazivStrUredaja
        objNaziviStrUredaja.Naziv = NazNaziviStrUredaja
        actDataBase.NaziviStrUredaja.Add(objNaziviStrUredaja)

        Return True
    End Function

    Public Function FillComboBox_NazNaziviStrUredaja(ByVal actComboBox As System.Windows.Forms.ComboBox) As Boolean
        With actComboBox
            Dim I As Integer = -1
            Dim sNazNaziviStrUredaja As clsNazivStrUredaja
            ' The ComboBox is cleared before filling and Nothing names are skipped, so its
            ' positions need not match list positions.
            actComboBox.Items.Clear()
            For Each sNazNaziviStrUredaja In actDataBase.NaziviStrUredaja
                I = I + 1
                If Not sNazNaziviStrUredaja.Naziv Is Nothing Then
                    .Items.Add(sNazNaziviStrUredaja.Naziv)
                End If
            Next
        End With
        Return True
    End Function
End Class

<Serializable()> Public Class clsNazivStrUredaja
    Public Naziv As String
End Class

<Serializable()> Public Class clsNaznakeSadPoKomeJeObaOspRadIIzvObuka
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelItem As Integer)

    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub

    Public Overloads Function Add(ByVal value As clsNaznakaSadPoKomeJeObaOspRadIIzvObuka) As Integer
        List.Add(value)
    End Function

    Default Public Overloads Property Item(ByVal index As Integer) As clsNaznakaSadPoKomeJeObaOspRadIIzvObuka
        Get
            Return CType(List(index), clsNaznakaSadPoKomeJeObaOspRadIIzvObuka)
        End Get
        Set(ByVal Value As clsNaznakaSadPoKomeJeObaOspRadIIzvObuka)
            List(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns False when actDataBase already holds an entry with this Naziv. Otherwise it appends
    ''' a new entry and returns True.
    ''' </summary>
    Public Function AddToDatabase(ByVal NazNaznakeSadPoKomeJeObaOspRadIIzvObuka As String) As Boolean
        Dim objNaznakaSadPoKomeJeObaOspRadIIzvObuka As clsNaznakaSadPoKomeJeObaOspRadIIzvObuka

        For Each objNaznakaSadPoKomeJeObaOspRadIIzvObuka In actDataBase.NaznakeSadPoKomejeObaOspRadIIzvObuka
            If objNaznakaSadPoKomeJeObaOspRadIIzvObuka.Naziv = NazNaznakeSadPoKomeJeObaOspRadIIzvObuka Then Return False
        Next

        objNaznakaSadPoKomeJeObaOspRadIIzvObuka = New clsNaznakaSadPoKomeJeObaOspRadIIzvObuka
        objNaznakaSadPoKomeJeObaOspRadIIzvObuka.Naziv = NazNaznakeSadPoKomeJeObaOspRadIIzvObuka
        actDataBase.NaznakeSadPoKomejeObaOspRadIIzvObuka.Add(objNaznakaSadPoKomeJeObaOspRadIIzvObuka)

        Return True
    End Function

    Public Function FillComboBox_NazNaznakeSadPoKomeJeObaOspRadIIzvObuka(ByVal actComboBox As System.Windows.Forms.ComboBox) As Boolean
        With actComboBox
            Dim I As Integer = -1
            Dim sNazNaznakeSadPoKomeJeObaOspRadIIzvObuka As clsNaznakaSadPoKomeJeObaOspRadIIzvObuka
            ' Rebuilds the ComboBox from actDataBase and skips Nothing names, like the other
            ' FillComboBox_ methods.
            actComboBox.Items.Clear()
            For Each sNazNaznakeSadPoKomeJeObaOspRadIIzvObuka In actDataBase.NaznakeSadPoKomejeObaOspRadIIzvObuka
                I = I + 1
                If Not sNazNaznakeSadPoKomeJeObaOspRadIIzvObuka.Naziv Is Nothing Then
                    .Items.Add(sNazNaznakeSadPoKomeJeObaOspRadIIzvObuka.Naziv)
                End If
            Next
        End With
        Return True
    End Function
End Class

''' <summary>
''' A lookup entry whose only data is its display name, Naziv.
''' </summary>
<Serializable()> Public Class clsNaznakaSadPoKomeJeObaOspRadIIzvObuka
    Public Naziv As String
End Class

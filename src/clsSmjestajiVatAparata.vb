' Typed collection of clsSmjestajVatAparata that also works on the shared
' actDataBase.SmjestajiVatAparata list. AddToDatabase appends a new entry there only when no entry
' already has the same Naziv. FillComboBox_NazSmjestajiVatAparata copies that list's names into a
' combo box.
Option Explicit On

<Serializable()> Public Class clsSmjestajiVatAparata
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelItem As Integer)

    ''' <summary>
    ''' Lets outside code raise ActiveDataChanged with the selected position.
    ''' </summary>
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub

    Public Overridable Function Add(ByVal value As clsSmjestajVatAparata) As Integer

        Me.List.Add(value)
    End Function

    Default Public Overridable Property Item(ByVal index As Integer) As clsSmjestajVatAparata
        Get
            Return CType(Me.List(index), clsSmjestajVatAparata)
        End Get
        Set(ByVal Value As clsSmjestajVatAparata)
            Me.List(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' The duplicate check and the append both use actDataBase, not this instance. A name that is
    ''' already present returns False and adds nothing.
    ''' </summary>
    Public Function AddToDatabase(ByVal NazSmjestajiVatAparata As String) As Boolean

        Dim actSmjestajVatAparata As clsSmjestajVatAparata

        For Each actSmjestajVatAparata In actDataBase.SmjestajiVatAparata
            If actSmjestajVatAparata.Naziv = NazSmjestajiVatAparata Then Return False
        Next actSmjestajVatAparata

        actSmjestajVatAparata = New clsSmjestajVatAparata
        actSmjestajVatAparata.Naziv = NazSmjestajiVatAparata
        actDataBase.SmjestajiVatAparata.Add(actSmjestajVatAparata)
        Return True

    End Function

    Public Function FillComboBox_NazSmjestajiVatAparata(ByVal actComboBox As ComboBox) As Boolean

        Dim actSmjestajVatAparata As clsSmjestajVatAparata
        Dim iItem As Integer = -1
        With actComboBox

            ' The box is cleared first, so repeated calls do not duplicate entries. Entries whose
            ' Naziv is Nothing are skipped, and the function always returns True.
            actComboBox.Items.Clear()
            For Each actSmjestajVatAparata In RALLETIA.actDataBase.SmjestajiVatAparata
                iItem += 1
                If Not (actSmjestajVatAparata.Naziv Is Nothing) Then
                    .Items.Add(actSmjestajVatAparata.Naziv)
                Else
                End If
            Next actSmjestajVatAparata
        End With
        Return True
    End Function
End Class

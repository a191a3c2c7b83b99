' Typed collection of clsSmjestajStrUredaja that also works on the shared
' actDataBase.SmjestajiStrUredaja list. AddToDatabase appends a new entry there only when no entry
' already has the same Naziv. FillComboBox_NazSmjestajiStrUredaja copies that list's names into a
' combo box.
Option Explicit On

<Serializable()> Public Class clsSmjestajiStrUredaja
    Inherits System.Collections.CollectionBase

    Public Event ActiveDataChanged(ByVal iSelItem As Integer)

    ''' <summary>
    ''' Lets outside code raise ActiveDataChanged with the selected position.
    ''' </summary>
    Public Sub RaiseEvent_ActiveDataChanged(ByVal iSelItem As Integer)
        RaiseEvent ActiveDataChanged(iSelItem)
    End Sub

    Public Overridable Function Add(ByVal value As clsSmjestajStrUredaja) As Integer

        Me.List.Add(value)
    End Function

    Default Public Overridable Property Item(ByVal index As Integer) As clsSmjestajStrUredaja
        Get
            Return CType(Me.List(index), clsSmjestajStrUredaja)
        End Get
        Set(ByVal Value As clsSmjestajStrUredaja)
            Me.List(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' The duplicate check and the append both use actDataBase, not this instance. A name that is
    ''' already present returns False and adds nothing.
    ''' </summary>
    Public Function AddToDatabase(ByVal NazSmjestajiStrUredaja As String) As Boolean

        Dim actSmjestajStrUredaja As clsSmjestajStrUredaja

        For Each actSmjestajStrUredaja In actDataBase.SmjestajiStrUredaja
            If actSmjestajStrUredaja.Naziv = NazSmjestajiStrUredaja Then Return False
        Next actSmjestajStrUredaja

        actSmjestajStrUredaja = New clsSmjestajStrUredaja
        actSmjestajStrUredaja.Naziv = NazSmjestajiStrUredaja
        actDataBase.SmjestajiStrUredaja.Add(actSmjestajStrUredaja)
        Return True

    End Function

    Public Function FillComboBox_NazSmjestajiStrUredaja(ByVal actComboBox As ComboBox) As Boolean

        Dim actSmjestajStrUredaja As clsSmjestajStrUredaja
        Dim iItem As Integer = -1
        With actComboBox

            ' The box is cleared first, so repeated calls do not duplicate entries. Entries whose
            ' Naziv is Nothing are skipped, and the function always returns True.
            actComboBox.Items.Clear()
            For Each actSmjestajStrUredaja In RALLETIA.actDataBase.SmjestajiStrUredaja
                iItem += 1
                If Not (actSmjestajStrUredaja.Naziv Is Nothing) Then
                    .Items.Add(actSmjestajStrUredaja.Naziv)
                Else
                End If
            Next actSmjestajStrUredaja
        End With
        Return True
    End Function
End Class

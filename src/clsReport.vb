''' <summary>
''' Typed CollectionBase collection of clsOrgUnit. getOrgUnit walks the list and returns the first
''' unit whose Name equals the argument, or Nothing when there is none. AddIfDifferent appends value
''' only when no existing unit has the given Name; otherwise it jumps to Done and adds nothing. The
''' duplicate check compares against the Name argument, not value's own Name, so callers must pass
''' matching values.
''' </summary>
<Serializable()> Public Class clsReport
    Inherits System.Collections.CollectionBase

    Public Overridable Function Add(ByVal value As clsOrgUnit) As Integer

        Me.List.Add(value)
    End Function

    Default Public Overridable Property Item(ByVal index As Integer) As clsOrgUnit
        Get
            Return CType(Me.List(index), clsOrgUnit)
        End Get
        Set(ByVal Value As clsOrgUnit)
            Me.List(index) = Value

        End Set
    End Property

    Public Function getOrgUnit(ByVal Name As String)
        'vraæa OrgUnit sa traženim imenom
        Dim actOrgUnit As New clsOrgUnit

        Dim actOrgUnit1 As clsOrgUnit
        For Each actOrgUnit1 In Me
            If actOrgUnit1.Name = Name Then
                Return actOrgUnit1
            End If
        Next actOrgUnit1

        Return Nothing
    End Function

    Public Overridable Function AddIfDifferent(ByVal value As clsOrgUnit, _
    ByVal Name As String) As Integer
        Dim FoundEqual As Boolean
        Dim actOrgUnit1 As clsOrgUnit
        Dim actOrgUnit As New clsOrgUnit
        FoundEqual = True
        actOrgUnit.Name = Name
        If Me.Count > 0 Then
            FoundEqual = True
            Do While FoundEqual
                FoundEqual = False
                For Each actOrgUnit1 In Me.List
                    If actOrgUnit1.Name = Name Then FoundEqual = True : GoTo Done
                Next actOrgUnit1
            Loop
        End If

        actOrgUnit.Name = Name


        Me.List.Add(value)
Done:
    End Function


End Class

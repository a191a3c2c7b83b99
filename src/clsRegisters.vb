' Typed collection of clsRegister objects built on CollectionBase. Add appends an item, and the
' default Item property casts stored items back to clsRegister.
Option Explicit On

<Serializable()> Public Class clsRegisters
    Inherits System.Collections.CollectionBase

    Public Overridable Function Add(ByVal value As clsRegister) As Integer

        Me.List.Add(value)
    End Function

    Default Public Overridable Property Item(ByVal index As Integer) As clsRegister
        Get
            Return CType(Me.List(index), clsRegister)
        End Get
        Set(ByVal Value As clsRegister)
            Me.List(index) = Value
        End Set
    End Property

End Class

''' <summary>
''' Partial counterpart to the designer file, which builds every control and layout.
''' </summary>
Public Class frmNacVodPosZasNaRadu

End Class

''' <summary>
''' Declares the form class frmCalendar, which adds no members here.
''' </summary>
Public Class frmCalendar

End Class

''' <summary>
''' The list of recently used project files that MainForm keeps in m_MruList.
''' The program calls no member of it.
''' </summary>
Public Class MruList
End Class

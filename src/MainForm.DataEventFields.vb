' Holds WithEvents references through which the form receives events from an MruList and from a
' set of data objects; assigning a field attaches the form's handlers that name it in a Handles
' clause and detaches them from the previous object.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private WithEvents m_MruList As MruList

    ''' <summary>
    ''' Three fields share the clsRadnici type, so each instance's events can be routed to its own
    ''' handlers rather than one shared set.
    ''' </summary>
    Private WithEvents evtRadnici As clsRadnici
    Private WithEvents evtOvlRadnici As clsRadnici
    Private WithEvents evtOvlUstITrgDrustva As clsOvlUstITrgDrustva

    Private WithEvents evtEviRadnici As clsRadnici
    Private WithEvents evtStrIUreSPovOpasnostima As clsStrIUreSPovOpasnostima
    Private WithEvents evtOstStrIUredaji As clsOstStrIUredaji
    Private WithEvents evtEleInstalacije As clsEleInstalacije
    Private WithEvents evtGroInstalacije As clsGroInstalacije
    Private WithEvents evtPliInstalacije As clsPliInstalacije
    Private WithEvents evtStaSustaviZaDojDetIGasPozara As clsStaSustaviZaDojDetIGasPozara
    Private WithEvents evtProRasvjete As clsProRasvjete
    Private WithEvents evtStaElektriciteti As clsStaElektriciteti
    Private WithEvents evtVatAparati As clsVatAparati
    Private WithEvents evtRadOkolisi As clsRadOkolisi
    Private WithEvents evtOpaTvari As clsOpaTvari
    Private WithEvents evtOzljBolPoremecaji As clsOzljBolPoremecaji
    Private WithEvents evtZasSredstva As clsZasSredstva
    Private WithEvents evtPriRadilista As clsPriRadilista
    Private WithEvents evtUpuRA1i As clsUpuRA1i

End Class

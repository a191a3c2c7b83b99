''' <summary>
''' Holds the shared lookup lists. Every list is created here, so none is Nothing on a new instance.
''' </summary>
Public Class clsComDataBase

    ''' <summary>
    ''' IsChanged has no initializer and so starts False, while InterMode and AutoStoreData start
    ''' True; nothing in this class reads or sets any of the three.
    ''' </summary>
    Public IsChanged As Boolean
    Public InterMode As Boolean = True
    Public AutoStoreData As Boolean = True

    '""""""""""""""""""""""""""""""""""""""""""""""""""""""
    '''''''''''''''''''''' 1. Osoblje ^^^^^^^^^^^^^^^^^^^^
    '""""""""""""""""""""""""""""""""""""""""""""""""""""""

    Public NazRadnihMjesta As New clsRadnici
    ''' <summary>
    ''' NazRadnihMjesta, OvlRadnici and EviRadnici share the type clsRadnici, but each New makes a
    ''' separate object, so a change to one list does not show in the others.
    ''' </summary>
    Public OvlRadnici As New clsRadnici
    Public OvlUstITrgDrustva As New clsOvlUstITrgDrustva
    Public EviRadnici As New clsRadnici

    Public ZasSredstva As New clsZasSredstva

    ''' <summary>
    ''' The five injury fields likewise hold five distinct clsOzljede objects.
    ''' </summary>
    Public IzvorOzljede As New clsOzljede
    Public NacinOzljede As New clsOzljede
    Public PrirodaOzljede As New clsOzljede
    Public DioTijelaOzljede As New clsOzljede
    Public UzrokOzljede As New clsOzljede
    ''' <summary>
    ''' Starts as an empty string rather than Nothing.
    ''' </summary>
    Public VodUpisnika As String = ""


    '""""""""""""""""""""""""""""""""""""""""""""""""""""""
    '''''''''''' 2. Ukupni Podaci Tvrtke ^^^^^^^^^^^^^^^^^^
    '""""""""""""""""""""""""""""""""""""""""""""""""""""""

    Public RadMjesta As New clsRadMjesta
    ''' <summary>
    ''' Every field is Public, so any caller may replace a list or set it to Nothing, and a list
    ''' stays non-Nothing only until that happens.
    ''' </summary>
    Public OrgJedinice As New clsOrgJedinice
    Public Poslovi As New clsPoslovi
    Public PodaciOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja As New clsPodaciOVrsIOpsOpaKojeProIzPosIZadStoIhRadObavlja
    Public NaznakeSadPoKomejeObaOspRadIIzvObuka As New clsNaznakeSadPoKomeJeObaOspRadIIzvObuka
    Public PodaciOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden As New clsPodaciOVrsIOpsOpaKojiProIzPosIZadSPosUvjRadaNaKojeJeRadRasporeden
    Public ZdrUstanove As New clsZdrUstanove

    '""""""""""""""""""""""""""""""""""""""""""""""""""""""
    ''''' 3. Strojnotehnicka Tehnicka sredstva ^^^^^^^^^^^^
    '""""""""""""""""""""""""""""""""""""""""""""""""""""""

    Public NaziviStrUredaja As New clsNaziviStrUredaja
    Public ProizvodaciStrUredaja As New clsProizvodaciStrUredaja
    Public SmjestajiStrUredaja As New clsSmjestajiStrUredaja

    '""""""""""""""""""""""""""""""""""""""""""""""""""""""
    ''''''''''' 4. Vatrena tehnicka sredstva ^^^^^^^^^^^^^
    '""""""""""""""""""""""""""""""""""""""""""""""""""""""

    Public TipoviVatAparata As New clsTipoviVatAparata
    ''' <summary>
    ''' Unlike the injury lists, both equipment groups use a separate class for each list rather
    ''' than one shared type.
    ''' </summary>
    Public ProizvodaciVatAparata As New clsProizvodaciVatAparata
    Public SmjestajiVatAparata As New clsSmjestajiVatAparata

    '""""""""""""""""""""""""""""""""""""""""""""""""""""""
    ''' 5. Ostalo ^^^^^^^^^^^^^
    '""""""""""""""""""""""""""""""""""""""""""""""""""""""

    Public Adrese As New clsAdrese
    ''' <summary>
    ''' Initializers run in declaration order each time an instance is created, so every
    ''' clsComDataBase gets its own objects, shared with no other instance.
    ''' </summary>
    Public Lokacije As New clsLokacije

End Class

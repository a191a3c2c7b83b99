''' <summary>
''' What the editors' Enter handlers do to the main window's
''' lists when they run on Mono (raised from MainForm_MdiChildActivate).
''' </summary>
Public Class EditorActivationTests
    Inherits MainWindowTest

    Public Sub New()
        ' xUnit builds a new instance for each test, so the main window is shown afresh before
        ' every one.
        ShowMain()
    End Sub

    <Fact>
    Public Sub EventsOpenedAfterWorkersListTheEvents()
        actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat"})
        actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ivo", .Prezime = "Kovač"})
        actProject.Dogadaji.AddItem(New clsDogSmrtOzljeda With {.MjeDogadaja = "Zagreb"})
        actProject.Dogadaji.AddItem(New clsDogSmrtOzljeda With {.MjeDogadaja = "Split"})
        ' The workers' editor is opened first, so the events' editor is activated while another
        ' child is already open.
        OpenSection("//Radnici/PodOOspZaRadNaSigNacin")
        OpenSection("//OstaliObrasci/ObaOOzljNaRadu")
        ' Each entry is an event's MjeDogadaja with a leading space, in the order the events were
        ' added; the last one, " Split", is the one selected.
        Assert.Equal({" Zagreb", " Split"}, main.cmbDescriptions.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToArray())
        Assert.Equal(" Split", main.cmbDescriptions.Text)
    End Sub

    <Fact>
    Public Sub AuthorisedWorkerAddedInTheHelperIsListedWhenItCloses()
        FileName = TempDir().Replace("/", "\") & "\p.zer"
        actProject.Radnici.AddItem(New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat"})
        OpenSection("//Radnici/PodOOspZaRadNaSigNacin")
        Dim ek1 = CType(main.ActiveMdiChild, frmPodOOspZaRadNaSigNacin)
        Click(ek1, "butPromijeni2_Click")
        ' This date is the answer for the next dialog, the one raised by
        ' butAddDatUpiOsposobljavanja_Click.
        Dialogs.Answer("text:15.03.2020")
        Click(ek1, "butAddDatUpiOsposobljavanja_Click")
        Click(ek1, "butAddOcjOspProJeOvlRadnik_Click")
        Dim h = CType(main.ActiveMdiChild, frmOvlRadnik)
        Invoke(h, "butDodaj_Click", h.butDodaj, EventArgs.Empty)
        h.txtIme.Text = "Marko"
        h.txtPrezime.Text = "Marić"
        Click(h, "butSpremi_Click")
        ' Closing the helper is what has to bring the new worker into ek1's list, which is checked
        ' straight after.
        h.Close()
        Assert.Contains("Marko Marić", ek1.cmbOcjOspOvlRadnici.Items.Cast(Of Object).Select(Function(x) CStr(x)))
        ek1.Close()
    End Sub

End Class

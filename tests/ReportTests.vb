''' <summary>
''' The printed forms and reports: each job runs the program's own Create* code against the Word
''' stand-in and the templates in Predlosci, then reads the document the stand-in wrote.
''' </summary>
Public Class ReportTests

    ''' <summary>Points the reports at the templates copied beside the tests and clears the old document.</summary>
    Private Shared Sub Prepare(ByVal firstTemplate As String)
        FreshProject()
        modRALLETIA.mswApp = Nothing
        modRALLETIA.ReportTemplatesPath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Predlosci") & "\"
        Dim f = Written(firstTemplate)
        If File.Exists(f) Then File.Delete(f)
        With modRALLETIA.actProject
            .NazTvrtke = "Gradnja d.o.o."
            .UliIBroj = "Ilica 5"
            .PosBroj = "10000"
            .Mjesto = "Zagreb"
        End With
    End Sub

    ''' <summary>Where the stand-in writes the document that starts from this template.</summary>
    Private Shared Function Written(ByVal firstTemplate As String) As String
        Return Path.Combine(Path.GetTempPath(), "Word", firstTemplate & ".txt")
    End Function

    ''' <summary>The written document's lines; no message box may have been shown on the way.</summary>
    Private Shared Function Report(ByVal firstTemplate As String) As String()
        Assert.Empty(Dialogs.Seen)
        Return File.ReadAllLines(Written(firstTemplate))
    End Function

    ''' <summary>The values standing at this label, in document order.</summary>
    Private Shared Function At(ByVal lines() As String, ByVal label As String) As String()
        Return lines.Where(Function(l) l.StartsWith(label & ": ")).Select(Function(l) l.Substring(label.Length + 2)).ToArray()
    End Function

    <Fact>
    Public Sub EK1ForEveryWorker()
        Prepare("EK1-a")
        Dim ana As New clsRadnik With {.StvEviBroj = "7", .Ime = "Ana", .Prezime = "Horvat", .NazRadMjesta = "Zidar"}
        ana.PodOOsposobljenosti = New clsOsposobljavanja
        ana.PodOOsposobljenosti.Add(New clsOsposobljavanje With {.Opis = "Rad na visini", .ProOvlRadnik = New clsRadnik With {.Ime = "Ivo", .Prezime = "Kos", .Funkcija = "Voditelj"}})
        ana.PodOOsposobljenosti.Add(New clsOsposobljavanje With {.Opis = "Rad s dizalicom"})
        Dim ivan As New clsRadnik With {.StvEviBroj = "8", .Ime = "Ivan", .Prezime = "Babić"}
        modRALLETIA.actProject.Radnici.Add(ana)
        modRALLETIA.actProject.Radnici.Add(ivan)

        modRALLETIA.CreateEK1(ana, True)
        modRALLETIA.CreateEK1(ivan, False)

        Dim doc = Report("EK1-a")
        Assert.Equal({"Horvat Ana", "Babić Ivan"}, At(doc, "Prezime Ime"))
        Assert.Equal({"Gradnja d.o.o.", "Gradnja d.o.o."}, At(doc, "NazTvrtke"))
        Assert.Equal({"Ilica 5, 10000 Zagreb", "Ilica 5, 10000 Zagreb"}, At(doc, "UliIBroj PosBroj Mjesto"))
        Assert.Equal({"Zidar", ""}, At(doc, "NazRadMjesta"))
        ' Ana's two trainings, then Ivan's empty section.
        Assert.Equal({"Rad na visini", "Rad s dizalicom", "", "", ""}, At(doc, "Opis"))
        Assert.Equal({"Poslodavac", "Poslodavac", ""}, At(doc, "OvlUstTrgDrustvo1"))
        Assert.Equal("Voditelj", At(doc, "ProOvlRadnik Funkcija")(0))
        Assert.DoesNotContain(doc, Function(l) l.Contains("???"))
    End Sub

End Class

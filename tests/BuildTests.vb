''' <summary>
''' Checks that the program assembly contains the project type, then saves a one-worker project to a
''' temporary file, swaps in a new empty project and loads it back, so the surname read comes from
''' the file.
''' </summary>
Public Class BuildTests

    <Fact>
    Public Sub ProgramTypesLoadAndProjectRoundTrips()
        Dim types = GetType(MainForm).Assembly.GetTypes()
        Assert.Contains(types, Function(t) t.Name = "clsRALLETIA")

        FreshProject()
        Dim radnik As New clsRadnik With {.Ime = "Ana", .Prezime = "Horvat"}
        modRALLETIA.actProject.Radnici.Add(radnik)
        modRALLETIA.FileName = Path.Combine(TempDir(), "projekt.zer")
        Assert.True(modRALLETIA.SaveProjectData())

        modRALLETIA.actProject = New clsRALLETIA
        Assert.True(modRALLETIA.LoadProjectData())
        Assert.Equal("Horvat", modRALLETIA.actProject.Radnici(0).Prezime)
    End Sub

End Class

Imports System.Reflection

''' <summary>
''' The Help menu: the user's guide, the about box, the registration window, and demo mode's
''' save, which keeps the first two records of each register.
''' </summary>
Public Class HelpTests

    <Fact>
    Public Sub GuideShipsBesideTheProgram()
        FreshProject()
        Dim oldPath = modRALLETIA.AppPath
        Try
            modRALLETIA.AppPath = Path.GetDirectoryName(GetType(MainForm).Assembly.Location)
            Using f As New MainForm
                Click(f, "miUsersGuide_Click")
            End Using
            Assert.Empty(Dialogs.Seen)
            Assert.Contains("UPUTE ZA KORIŠTENJE", modRALLETIA.actInfoForm.txtInfo.Text)
            Assert.Contains("Provjeri rokove", modRALLETIA.actInfoForm.txtInfo.Text)
        Finally
            modRALLETIA.AppPath = oldPath
            If modRALLETIA.actInfoForm IsNot Nothing Then modRALLETIA.actInfoForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MissingGuideIsReported()
        FreshProject()
        Dim oldPath = modRALLETIA.AppPath
        Try
            modRALLETIA.AppPath = TempDir()
            Dialogs.Answer("OK")
            Using f As New MainForm
                f.tbbHelp.PerformClick()
            End Using
            Assert.Contains(Dialogs.Seen, Function(s) s.Contains("Upute.txt ne postoji!"))
        Finally
            modRALLETIA.AppPath = oldPath
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheAssemblysTexts()
        FreshProject()
        Dialogs.Answer("OK")
        Using f As New MainForm
            Click(f, "miAbout_Click")
        End Using
        Dim s = Dialogs.Seen.Single()
        Assert.Contains("O programu RALLETIA", s)
        Assert.Contains("BELRIREX RALLETIA - Evidencija zaštite na radu", s)
        Assert.Contains("Version 1.0.0", s)
        Assert.Contains("Copyright © BELRIREX", s)
        Assert.Contains("Evidencija zaštite na radu: radnici", s)
    End Sub

    <Fact>
    Public Sub RegistrationTryIsRefusedAndDemoModeSet()
        FreshProject()
        ' The registration window stays open while its own buttons are pressed, so it is driven
        ' here; Dialogs answers the message boxes it opens.
        Dim dlgTimer = CType(GetType(Dialogs).GetProperty("tim", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), Timer)
        Dim handled = CType(GetType(Dialogs).GetField("handled", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), HashSet(Of Form))
        dlgTimer.Stop()
        Dim tim As New Timer With {.Interval = 20}
        AddHandler tim.Tick,
            Sub()
                Dim reg = Application.OpenForms.OfType(Of RegisterForm)().FirstOrDefault()
                If reg Is Nothing OrElse Not reg.Visible Then Exit Sub
                tim.Stop()
                handled.Add(reg)
                dlgTimer.Start()
                reg.txtCompany.Text = "Tvrtka d.o.o."
                reg.txtAuthorizationKey.Text = "1234-5678-9012-3456"
                reg.butRegister.PerformClick()
                reg.butClose.PerformClick()
            End Sub
        Dialogs.Answer("OK", "OK")
        tim.Start()
        Using f As New MainForm
            Click(f, "miShowAutorization_Click")
        End Using
        Assert.Contains(Dialogs.Seen, Function(s) s.Contains("Neispravan autorizacijski kod"))
        Assert.Contains(Dialogs.Seen, Function(s) s.Contains("DEMO verzija aktivirana."))
        Assert.True(modRALLETIA.IsDemo)
        Assert.Equal("1234-5678-9012-3456", GetSetting("RALLETIA", "bvbRegistration", "AutKey", ""))
    End Sub

    <Fact>
    Public Sub DemoSaveKeepsFirstTwoRecords()
        FreshProject()
        modRALLETIA.IsDemo = True
        For i = 1 To 5
            modRALLETIA.actProject.Radnici.Add(New clsRadnik With {.Ime = "Radnik" & i})
        Next
        modRALLETIA.FileName = Path.Combine(TempDir(), "demo.zer")
        Using f As New MainForm
            Click(f, "miSaveReport_Click")
        End Using
        modRALLETIA.actProject = New clsRALLETIA
        Assert.True(modRALLETIA.LoadProjectData())
        Assert.Equal({"Radnik1", "Radnik2"}, modRALLETIA.actProject.Radnici.Cast(Of clsRadnik).Select(Function(r) r.Ime))
    End Sub

End Class

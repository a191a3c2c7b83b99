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
            ' The guide is looked for under AppPath, so pointing it at the test assembly's folder
            ' finds the Upute.txt placed there.
            modRALLETIA.AppPath = Path.GetDirectoryName(GetType(MainForm).Assembly.Location)
            Using f As New MainForm
                Click(f, "miUsersGuide_Click")
            End Using
            ' No message box means the guide was found; its text goes into actInfoForm.
            Assert.Empty(Dialogs.Seen)
            Assert.Contains("UPUTE ZA KORIŠTENJE", modRALLETIA.actInfoForm.txtInfo.Text)
            Assert.Contains("Provjeri rokove", modRALLETIA.actInfoForm.txtInfo.Text)
        Finally
            modRALLETIA.AppPath = oldPath
            ' actInfoForm is closed so it does not carry into later tests.
            If modRALLETIA.actInfoForm IsNot Nothing Then modRALLETIA.actInfoForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MissingGuideIsReported()
        FreshProject()
        Dim oldPath = modRALLETIA.AppPath
        Try
            ' An empty temporary folder has no Upute.txt.
            modRALLETIA.AppPath = TempDir()
            Dialogs.Answer("OK")
            Using f As New MainForm
                ' The toolbar's help button leads to the same missing-guide message as the menu.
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
        ' Single fails the test unless the about box was the only dialog shown.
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
        ' The first answer drives RegisterForm itself: a key is typed and registered, then the
        ' form closed; the two "OK" answers close the two messages that follow.
        Dialogs.Answer(New Action(Of Form)(Sub(reg)
                                               With CType(reg, RegisterForm)
                                                   .txtCompany.Text = "Tvrtka d.o.o."
                                                   .txtAuthorizationKey.Text = "1234-5678-9012-3456"
                                                   .butRegister.PerformClick()
                                                   .butClose.PerformClick()
                                               End With
                                           End Sub), "OK", "OK")
        Using f As New MainForm
            Click(f, "miShowAutorization_Click")
        End Using
        Assert.Contains(Dialogs.Seen, Function(s) s.Contains("Neispravan autorizacijski kod"))
        Assert.Contains(Dialogs.Seen, Function(s) s.Contains("DEMO verzija aktivirana."))
        Assert.True(modRALLETIA.IsDemo)
        ' The entered key is kept in the settings store even though it was refused.
        Assert.Equal("1234-5678-9012-3456", GetSetting("RALLETIA", "bvbRegistration", "AutKey", ""))
    End Sub

    <Fact>
    Public Sub DemoSaveKeepsFirstTwoRecords()
        FreshProject()
        modRALLETIA.IsDemo = True
        ' Five workers are added, more than demo mode keeps.
        For i = 1 To 5
            modRALLETIA.actProject.Radnici.Add(New clsRadnik With {.Ime = "Radnik" & i})
        Next
        modRALLETIA.FileName = Path.Combine(TempDir(), "demo.zer")
        Using f As New MainForm
            Click(f, "miSaveReport_Click")
        End Using
        modRALLETIA.actProject = New clsRALLETIA
        Assert.True(modRALLETIA.LoadProjectData())
        ' Only the first two workers come back from the file.
        Assert.Equal({"Radnik1", "Radnik2"}, modRALLETIA.actProject.Radnici.Cast(Of clsRadnik).Select(Function(r) r.Ime))
    End Sub

End Class

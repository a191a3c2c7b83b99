''' <summary>
''' Creates and disposes each concrete Form in the program's assembly on a fresh project, and lists
''' every type whose creation threw.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub EveryFormCanBeCreated()
        FreshProject()
        Dim failed As New List(Of String)
        For Each t In GetType(MainForm).Assembly.GetTypes().Where(Function(x) GetType(Form).IsAssignableFrom(x) AndAlso Not x.IsAbstract)
            Try
                Using f = CType(Activator.CreateInstance(t), Form)
                End Using
            Catch ex As Exception
                ' Activator wraps a constructor's exception, so the inner one's message is kept.
                failed.Add(t.Name & ": " & If(ex.InnerException, ex).Message)
            End Try
        Next
        Assert.Empty(failed)
    End Sub

End Class

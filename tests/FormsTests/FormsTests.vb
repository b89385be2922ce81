Imports Xunit

''' <summary>
''' Tests in this collection share one JavaServerFixture, so the server starts once for all of them,
''' and xUnit runs them one after another rather than in parallel.
''' </summary>
<Collection("JavaServer")>
Public Class HelloFormTests

    <Fact>
    Public Sub SubmitShowsTheBeansGreetingForTheTypedName()
        ' The type name is assembly-qualified; Open resolves it inside a new domain whose base is
        ' out/App.
        Dim form As FormDriver = FormDriver.Open(JavaServerFixture.Output("App"), "MainForm, App")
        form.Fill("tbName", "Ann")

        Assert.Equal("Borland Application Server EJB says: Hello Ann!", form.Click("btnOK"))
        form.Close()
    End Sub
End Class

<Collection("JavaServer")>
Public Class CdCatalogueTests

    Private Shared Function OpenCatalogue() As FormDriver
        ' Each call makes a new domain, so the shared id starts again at zero and Load recounts it
        ' from the stored discs.
        Return FormDriver.Open(JavaServerFixture.Output("VbCdClient"), "VbCdClient.MainForm, VbCdClient")
    End Function

    Private Shared Sub Add(ByVal form As FormDriver, ByVal title As String, ByVal artist As String)
        form.Fill("tbTitle", title)
        form.Fill("tbArtist", artist)
        Assert.Equal("Added artist successfully to the database!", form.Click("btnAdd"))
    End Sub

    Private Shared Function Search(ByVal form As FormDriver, ByVal text As String) As String()
        form.Fill("tbSearchString", text)
        ' Search shows no message box, so the Click result is ignored.
        form.Click("btnSearch")
        Return form.Items("lbCatalogue")
    End Function

    <Fact>
    Public Sub AddsSearchesDeletesAllAndRemovesTheCollectionOnClose()
        Dim form As FormDriver = OpenCatalogue()
        Add(form, "Blue Train", "John Coltrane")
        Add(form, "Kind of Blue", "Miles Davis")

        Assert.Equal({"Blue Train,John Coltrane", "Kind of Blue,Miles Davis"}, Search(form, "Blue"))
        Assert.Equal("Deleted all artists from the database!", form.Click("btnDel"))
        Assert.Empty(Search(form, "Blue"))

        ' Taken before Close, since Closed removes this instance; findAll on it afterwards is
        ' expected to throw.
        Dim collection = form.Collection()
        form.Close()
        Assert.ThrowsAny(Of Exception)(Sub() collection.findAll())
    End Sub

    <Fact>
    Public Sub SearchMatchesAnyFieldAndNothingElse()
        Dim form As FormDriver = OpenCatalogue()
        Add(form, "Abbey Road", "The Beatles")
        Add(form, "Giant Steps", "John Coltrane")

        Assert.Equal({"Abbey Road,The Beatles"}, Search(form, "Road"))
        Assert.Equal({"Giant Steps,John Coltrane"}, Search(form, "Coltrane"))
        Assert.Empty(Search(form, "Miles"))
        form.Close()
    End Sub

    <Fact>
    Public Sub ARestartedClientNumbersItsDiscsOnFromTheStoredOnes()
        For run As Integer = 1 To 2
            Dim form As FormDriver = OpenCatalogue()
            ' Run 1 clears the store, so its discs get ids 0 and 1; run 2 loads, finds those and
            ' numbers on, so the store then holds 0 to 3, matching Range(0, 2 * run).
            If run = 1 Then form.Click("btnDel")
            Add(form, "Title " & run, "Artist")
            Add(form, "Other " & run, "Artist")

            Assert.Equal(Enumerable.Range(0, 2 * run), form.Collection().findAll().Select(Function(cd) cd.getId()))
            form.Close()
        Next
    End Sub
End Class

<CollectionDefinition("JavaServer")>
Public Class JavaServerCollection
    Implements ICollectionFixture(Of JavaServerFixture)
End Class

Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The request's jobs: open, requester, item rows, save, cancel and close.</summary>
Public Class RequestTests
    Public Sub New()
        Db.Reset()
    End Sub

    <Fact>
    Public Sub OpenShowsTheEntryFormOnlyAfterSignIn()
        Dim site As Site = New Site().Open()
        Assert.Equal("checked", site.Attribute("RDBHR", "checked"))
        Assert.Equal("HR Name", site.Text("LBLhrHod"))
        Assert.Equal("HR Name", site.Attribute("txtHRHOD", "placeholder"))
        Assert.Empty(site.Rows())
        Assert.Equal("rptItemSelection$ctl01$", site.FooterPrefix())
        Assert.Null(site.Attribute("tdDoc", "id"))

        Assert.EndsWith("/Login.aspx", New Site(signIn:=False).Open().Location)
    End Sub
End Class

' The catalogue stand-in as the DAL uses it: connection check, and the given SQL round-trip.
Public Class StandInTests

    <Fact>
    Public Sub ConnectsToAMadeSiteAndNotToAFolderWithoutTheFile()
        Dim site As New TestSite
        Assert.True(site.Manager.CheckDatabaseConnection())
        Dim empty As String = IO.Path.Combine(site.Folder, "empty")
        IO.Directory.CreateDirectory(empty)
        Assert.False(New DatabaseManager(empty & "\ActinicCatalog.mdb").CheckDatabaseConnection())
    End Sub

    <Fact>
    Public Sub PropertyRoundTripThroughTheGivenSql()
        Dim site As New TestSite
        Dim prop As New ProductProperty
        prop.sProductReference = "P1"
        prop.nType = 6
        prop.nValue1 = 42
        prop.bFlag1 = -1
        ProductPropertyDB.Insert(site.Manager.ConnString, prop) ' takes its ID through SELECT TOP 1
        Dim stored As ProductPropertyList = ProductPropertyDB.GetListByProdRefnType(site.Manager.ConnString, "P1", 6)
        Assert.Equal({42, -1}, {stored(0).nValue1, stored(0).bFlag1})
        Assert.True(ProductPropertyDB.Delete(site.Manager.ConnString, stored(0))) ' DELETE * FROM
        Assert.Empty(ProductPropertyDB.GetListByProdRefnType(site.Manager.ConnString, "P1", 6))
    End Sub

End Class

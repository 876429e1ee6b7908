' The statistics report's counts rest on these list rules.
Public Class CountTests

    <Fact>
    Public Sub ProductListCountsEachTypeHiddenAndDeleted()
        ' Product types 0, 0, 1 and 2 are expected to count as two normal products, one duplicate
        ' and one fragment.
        Dim list As New ProductList
        For Each t As Integer In {0, 0, 1, 2}
            Dim p As New Product
            p.nProductType = t
            list.Add(p)
        Next
        list(0).bSuppressHTML = True
        list(1).Status = "D"
        ' The hidden and deleted products are both type 0, yet NormalProductCount is still 2, so
        ' those two flags are counted apart from the type counts.
        Assert.Equal({2, 1, 1, 1, 1}, {list.NormalProductCount, list.DuplicateProductCount, list.ProductFragmentCount, list.HiddenProductCount, list.DeletedProductCount})
    End Sub

    <Fact>
    Public Sub SectionListCountsHiddenAndDeleted()
        Dim list As New SectionList
        Dim hidden As New Section, deleted As New Section
        hidden.HideOnWebsite = True
        deleted.Status = "D"
        list.AddRange({hidden, deleted, New Section})
        ' The third section has neither flag, so each count is 1.
        Assert.Equal({1, 1}, {list.HiddensectionCount, list.DeletedsectionCount})
    End Sub

End Class

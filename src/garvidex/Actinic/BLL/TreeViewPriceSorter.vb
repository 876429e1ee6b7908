' Supplies a comparer that orders tree nodes by the objects in their Tag properties, so a tree
' sort can rank products by price and sections by their text.
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.BLL
Public Class TreeViewPriceSorter
    Implements IComparer



    Public Function Compare(ByVal x As Object, ByVal y As Object) _
    As Integer Implements IComparer.Compare


        Dim tx As TreeNode = CType(x, TreeNode)
        Dim ty As TreeNode = CType(y, TreeNode)

        Dim result As Integer

        ' Tags are matched by simple type name, so both nodes must hold the same kind.
        If tx.Tag.GetType().Name = "Product" And ty.Tag.GetType().Name = "Product" Then

            Dim prod1 As Product = DirectCast(tx.Tag, Product)
            Dim prod2 As Product = DirectCast(ty.Tag, Product)

            result = prod1.Price.CompareTo(prod2.Price)

        ElseIf tx.Tag.GetType().Name = "Section" And ty.Tag.GetType().Name = "Section" Then

            Dim section1 As Section = DirectCast(tx.Tag, Section)
            Dim section2 As Section = DirectCast(ty.Tag, Section)

            result = section1.SectionText.CompareTo(section2.SectionText)

        Else

            ' Mixed or other tag kinds report equal, so the comparer gives them no order relative
            ' to each other.
            Return 0

        End If

        Return result


    End Function ' Compare


End Class
End Namespace

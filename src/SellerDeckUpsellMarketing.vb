' Lets the user assign catalogue products to each other as "Also Bought" or related products,
' using two copies of one content tree. On load, LoadDatabase opens the catalogue from the saved
' folder, and CheckandLoadData fills the left tree and clones it into the right tree. Check events
' can cascade to descendants, and the shared sectionListString records the names of nodes checked
' that way. The two arrow buttons call RunMarketing with the trees in opposite order. RunMarketing
' checks that the feature is enabled, warns when the selection exceeds the configured limit, and
' then appends to or replaces the assignments.
Imports System.Windows.Forms
Imports peldeTro.garvidex.Actinic.BLL
Imports peldeTro.garvidex.Actinic.BOL

Public Class SellerDeckUpsellMarketing
    Inherits ActinicForm
    ''' <summary>
    ''' Shared by every instance of the form. CheckAllChildNodes and GetAllNodeSectionID rewrite it
    ''' as a comma-separated list of node names.
    ''' </summary>
    Public Shared sectionListString As String = ""
    Public ContentTree As New ActinicContentTree

    Private Sub PopulateTreeView(ByRef tvLeft As TreeView, ByVal ParentNode As TreeNode)
        Dim tnNode As Integer
        Dim ProductList As ProductList
        Dim SectionList As SectionList
        ' ParentNode.Name must hold a section ID that converts to a number; otherwise the
        ' conversion throws. Child sections are added and recursed into first, depth-first, and
        ' products of this section follow them.
        SectionList = ContentTree.GetSectionListByParentID(CInt(CLng(ParentNode.Name)))
        If SectionList.Count > 0 Then
            For Each section As Section In SectionList
                Dim rootNode As New TreeNode()
                rootNode.Text = section.SectionText
                rootNode.Name = CStr(section.SectionID)
                rootNode.ImageIndex = 3
                rootNode.SelectedImageIndex = 3
                rootNode.Checked = False
                ParentNode.Nodes.Add(rootNode)
                tnNode = rootNode.Index
                PopulateTreeView(tvLeft, rootNode)
            Next
        End If

        ProductList = ContentTree.GetProductListByParentID(CInt(CLng(ParentNode.Name)))
        If ProductList.Count > 0 Then
            For Each product As Product In ProductList
                Dim productNode As New TreeNode
                productNode.Text = product.ShortDescription
                ' Product nodes are named by product reference and section nodes by section ID.
                ' This lets later code pass node names straight to the managers.
                productNode.Name = product.ProductReference
                ' Type 0 gets image 4 and type 1 gets image 6. Type 2 gets image 10 and shows its
                ' fragment title instead of its description. Any other type keeps the tree's
                ' default image. Suppressed HTML then overrides all of these with image 5.
                Select Case product.nProductType
                    Case 0
                        productNode.ImageIndex = 4
                        productNode.SelectedImageIndex = 4
                    Case 1
                        productNode.ImageIndex = 6
                        productNode.SelectedImageIndex = 6
                    Case 2
                        productNode.ImageIndex = 10
                        productNode.SelectedImageIndex = 10
                        productNode.Text = product.sFragmentTitle
                End Select
                If product.bSuppressHTML = True Then
                    productNode.ImageIndex = 5
                    productNode.SelectedImageIndex = 5
                End If
                productNode.Checked = False
                ParentNode.Nodes.Add(productNode)
                tnNode = productNode.Index
                If PopulateProductItems(product.ProductReference, productNode, ProductPropertyType.Component) = True Then
                End If
            Next

        End If


    End Sub
    Private Function PopulateProductItems(ByVal ProdRef As String, ByVal ParentNode As TreeNode, _
                                            ByVal prodPropType As ProductPropertyType) As Boolean

        If ProdRef = "" Then Return False

        Return True

    End Function


    ''' <summary>
    ''' Sets the node and every descendant, depth-first. Changes made from code raise AfterCheck
    ''' with Action Unknown, which the handlers below ignore, so this does not trigger a second
    ''' cascade.
    ''' </summary>
    Public Sub CheckUncheckSectionNodes(ByVal node As TreeNode, ByVal CheckStatus As Boolean)

        node.Checked = CheckStatus

        Dim i As Integer
        For i = 0 To node.Nodes.Count - 1
            CheckUncheckSectionNodes(node.Nodes(i), CheckStatus)
        Next

    End Sub

    Private Sub CheckAllChildNodes(ByVal treeNode As TreeNode, ByVal nodeChecked As Boolean)

        Dim node As TreeNode

        For Each node In treeNode.Nodes
            node.Checked = nodeChecked
            ' The list is split and rebuilt for every child. Remove drops only the first match,
            ' and a checked node is then appended at the end. Example: "12,15" with node 15
            ' unchecked gives "12"; checking node 20 gives "12,15,20"; checking 15 again gives
            ' "12,20,15".
            Dim names As New List(Of String)(sectionListString.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries))
            names.Remove(node.Name.ToString())
            If nodeChecked Then names.Add(node.Name.ToString())
            sectionListString = String.Join(",", names.ToArray())

            ' Recursion reaches grandchildren, so a whole subtree follows the clicked node. Each
            ' change made here raises AfterCheck with Action Unknown, which is ignored, so there
            ' is no nested cascade.
            If node.Nodes.Count > 0 Then
                Me.CheckAllChildNodes(node, nodeChecked)
            End If
        Next node
    End Sub

    ''' <summary>
    ''' Appends the name of a checked node to the shared list. It recurses only into children that
    ''' have children of their own, so a leaf is added only when it is the node passed in.
    ''' </summary>
    Private Sub GetAllNodeSectionID(ByVal treeNode As TreeNode)
        If treeNode.Checked = True Then
            If sectionListString = "" Then
                sectionListString = treeNode.Name.ToString()
            Else
                sectionListString = sectionListString + "," + treeNode.Name.ToString()
            End If
        End If

        Dim node As TreeNode
        For Each node In treeNode.Nodes
            If node.Nodes.Count > 0 Then
                GetAllNodeSectionID(node)
            End If
        Next node
    End Sub

    Private Sub SectionTreeView_AfterCheck(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles tvLeft.AfterCheck
        If Me.cbSubSections.Checked = True Then
            ' Only mouse or keyboard checks cascade, and only when the sub-sections option is
            ' ticked. The check changes made by CheckAllChildNodes come through with Action
            ' Unknown and stop here.
            If (e.Action <> TreeViewAction.Unknown) Then
                If (e.Node.Nodes.Count > 0) Then
                    Me.CheckAllChildNodes(e.Node, e.Node.Checked)
                End If
            End If
        End If

    End Sub

    Private Sub SetupRightContentTree()
        ' Clearing first stops repeated loads from stacking extra roots. The clone copies the left
        ' tree's first root with its whole subtree and current check states, so the left tree must
        ' already be filled.
        tvRight.Nodes.Clear()
        Dim myTreeNode As TreeNode = DirectCast(tvLeft.Nodes(0).Clone, TreeNode)
        tvRight.Nodes.Add(myTreeNode)
    End Sub

    Private Sub tvRight_AfterCheck(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles tvRight.AfterCheck
        ' Same rule as the left tree, but driven by CheckBox1.
        If Me.CheckBox1.Checked = True Then
            If (e.Action <> TreeViewAction.Unknown) Then
                If (e.Node.Nodes.Count > 0) Then
                    Me.CheckAllChildNodes(e.Node, e.Node.Checked)
                End If
            End If
        End If
    End Sub

    Private Sub tvLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvLeft.Click

    End Sub

    Private Sub tvLeft_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvLeft.NodeMouseClick
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeftToRight.Click
        ' The left tree's checked products go first and the right tree's second. The other button
        ' reverses this order.
        Me.RunMarketing(tvLeft, tvRight, rbAppend.Checked, rbAlsoBought.Checked)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRightToLeft.Click
        Me.RunMarketing(tvRight, tvLeft, rbAppend.Checked, rbAlsoBought.Checked)
    End Sub

    Protected Sub ValidateLimits(ByVal limit As Integer, ByVal total As Integer)
        ' Only a warning; the run continues whatever the user answers.
        If limit < total Then
            MsgBox("You have selected more products that defined as the maximum limit in the marketing menu!" + vbNewLine + _
                   "The products will still be added, however they may not display", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub RunMarketing(ByRef tv1 As garvidex.Actinic.BLL.ActinicContentTree, ByRef tv2 As garvidex.Actinic.BLL.ActinicContentTree, ByVal blAppend As Boolean, ByVal blAlsoBought As Boolean)

        Dim NoOfProductAssigned As Integer = 0
        ' Clears the status text before each run.
        ssMainForm.Text = ""

        If blAlsoBought = True Then
            ' A disabled feature ends the run before anything is written.
            If CheckenabledStatus("bAlsoBoughtEnabled") = False Then
                MsgBox("You have not enabled the 'Also Bought' feature. Please enabled and then run again.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Notification!")
                Exit Sub
            End If
            ' The limit is read from setup info and converted with CInt, which throws if the
            ' stored text is not numeric. Only the first tree's checked product count is compared
            ' with it.
            Dim maxNumOfProd As Integer = CInt(SetupInfoManager.GetSetupinfoByName(myDatabaseManager.ConnString, "nAlsoBoughtNumOfProds").sData)
            ValidateLimits(maxNumOfProd, ReturnSectionLists(tv1).Count)
            If blAppend Then
                ' Append keeps the existing assignments, while ClearAndAddNewProducts replaces
                ' them. ReturnSectionLists walks the whole tree again on every call here.
                NoOfProductAssigned = AlsoBoughtManager.AppendNewProducts(myDatabaseManager.ConnString, ReturnSectionLists(tv1), ReturnSectionLists(tv2))
            Else
                NoOfProductAssigned = AlsoBoughtManager.ClearAndAddNewProducts(myDatabaseManager.ConnString, ReturnSectionLists(tv1), ReturnSectionLists(tv2))
            End If
        Else
            If CheckenabledStatus("bRelProdEnabled") = False Then
                MsgBox("You have not enabled the 'Related products' feature. Please enabled and then run again.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Notification!")
                Exit Sub
            End If

            Dim maxNumOfProd As Integer = CInt(SetupInfoManager.GetSetupinfoByName(myDatabaseManager.ConnString, "nRelProdNumOfCartProds").sData)
            ValidateLimits(maxNumOfProd, ReturnSectionLists(tv1).Count)
            If blAppend Then
                NoOfProductAssigned = RelatedProductManager.AppendNewProducts(myDatabaseManager.ConnString, ReturnSectionLists(tv1), ReturnSectionLists(tv2))
            Else
                NoOfProductAssigned = RelatedProductManager.ClearAndAddNewProducts(myDatabaseManager.ConnString, ReturnSectionLists(tv1), ReturnSectionLists(tv2))
            End If
        End If
        ' A result of -1 suppresses the count message; any other value, including 0, is reported.
        If NoOfProductAssigned <> -1 Then
            MsgBox(NoOfProductAssigned & " products assigned", MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' returns the names of the checked product nodes in the given tree
    ''' </summary>
    Public Function ReturnSectionLists(ByVal tv As garvidex.Actinic.BLL.ActinicContentTree) As List(Of String)
        Dim SelectedSectionList As New List(Of String)
        Dim n As New TreeNode
        ' Visits every root node pre-order, so the names come back in tree order.
        For Each n In tv.Nodes
            BuildSectionNameRecursive(n, SelectedSectionList)
        Next
        Return SelectedSectionList
    End Function

    Private Sub BuildSectionNameRecursive(ByVal n As TreeNode, ByRef SelectedSectionList As List(Of String))
        If n.Checked = True Then
            ' Only nodes whose Tag is a Product are collected. Checked section nodes and the root
            ' (which has no Tag) are skipped, though their children are still visited below.
            If TypeOf n.Tag Is Product Then
                SelectedSectionList.Add(n.Name)
            End If
        End If

        For Each child As TreeNode In n.Nodes
            BuildSectionNameRecursive(child, SelectedSectionList)
        Next

    End Sub


    ''' <summary>
    ''' Shows or hides all the working controls together. It hides them when no usable database is
    ''' open.
    ''' </summary>
    Public Sub SetFields(ByVal BlBool As Boolean)

        cbSubSections.Visible = BlBool
        CheckBox1.Visible = BlBool
        tvLeft.Visible = BlBool
        tvRight.Visible = BlBool
        SplitContainer1.Visible = BlBool
        btnLeftToRight.Visible = BlBool
        btnRightToLeft.Visible = BlBool

    End Sub

    Private Sub ActinicMarketingProducts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Showing the form first means it is already on screen while the loading panel is visible.
        Me.Show()
        Me.LoadDatabase()
        Me.CheckandLoadData()
    End Sub

    Public Sub LoadDatabase()

        ' With no folder set (the setting's default "C:\"), no manager is created, so
        ' CheckandLoadData hides the working controls.
        If My.Settings.DatabaseFile <> "C:\" Then
            ' The setting holds a folder, and the catalogue file name is appended to it. The
            ' connection check result is not used here, because CheckandLoadData checks the
            ' connection again.
            myDatabaseManager = New garvidex.Actinic.DAL.DatabaseManager(My.Settings.DatabaseFile.ToString + "\ActinicCatalog.mdb")
            lblDatabasePath.Text = My.Settings.DatabaseFile.ToString
            If myDatabaseManager.CheckDatabaseConnection() Then
            End If
        Else
            lblDatabasePath.Text = "[no database selected]"
        End If

    End Sub

    Private Sub CheckandLoadData()
        If myDatabaseManager IsNot Nothing AndAlso myDatabaseManager.CheckDatabaseConnection() Then
            pnlLoading.Visible = True
            pnlLoading.Focus()
            SetFields(True)
            ' The order matters. The data source is set before the tree is set up and loaded, the
            ' nodes are built from TopNode, and the right tree is cloned only after the left one
            ' is complete.
            tvLeft.SetDataSource(myDatabaseManager.ConnString)
            tvLeft.SetupContentTree()
            tvLeft.LoadActinicData()
            tvLeft.PopulateTreeView(tvLeft.TopNode)
            tvLeft.RefreshTree()
            SetupRightContentTree()
            pnlLoading.Visible = False
        Else
            SetFields(False)
        End If
    End Sub

    Private Sub ActinicMarketingProducts_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub
    ''' <summary>
    ''' Choosing another database rebuilds both trees.
    ''' </summary>
    Private Sub SellerDeckBulkMarketing_DatabaseSelected() Handles Me.DatabaseSelected
        CheckandLoadData()
    End Sub

    Public Function CheckenabledStatus(ByVal strType As String) As Boolean
        Dim bol As Boolean = False
        Dim myAllList As New SetupInfoRecordList
        ' Loads every setup record and scans all of them, so the last record with a matching name
        ' decides the result. With no match the result is False. CBool treats "0" as False and
        ' other numbers as True.
        myAllList = SetupInfoManager.GetList(myDatabaseManager.ConnString)
        For Each sList As SetupInfoRecord In myAllList
            If sList.sName = strType Then
                bol = CBool(sList.sData)
            End If
        Next
        Return bol
    End Function

    Public Function CheckenabledStatus2(ByVal strType As String) As Boolean
        Dim bol As Boolean = False
        Dim result As SetupInfoRecord = Nothing
        If strType = "AlsoBought" Then
            result = SetupInfoManager.GetSetupinfoByNameAndID(myDatabaseManager.ConnString, "bAlsoBoughtEnabled", 215)
            ' A stored value of 0 means the feature is off, so the user is asked whether to
            ' continue. Any other numeric value returns True at once, and text that is not numeric
            ' makes CDbl throw.
            If CDbl(result.sData) = 0 Then
                If MsgBox("Warning! Also Bought feature is not enabled. Do you want to continue?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    bol = True
                End If
            Else
                bol = True
            End If
        ElseIf strType = "RelatedProducts" Then
            result = SetupInfoManager.GetSetupinfoByNameAndID(myDatabaseManager.ConnString, "bRelProdEnabled", 225)
            If CDbl(result.sData) = 0 Then
                If MsgBox("Warning! Related Product feature is not enabled. Do you want to continue?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    bol = True
                End If
            Else
                bol = True
            End If
        End If
        Return bol
    End Function

    Private Sub pnlTopControls_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlTopControls.Paint

    End Sub
End Class

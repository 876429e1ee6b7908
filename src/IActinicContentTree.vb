#Region "Base Actinic Content Treeview"
'''<summary>
''' Visual interface: Implement the right interface on the child treeview class
''' This will standardise how the selected treeview is checked before setting as it's datasource
''' </summary>
Public Interface IActinicContentTree
    ''' <summary>
    ''' Setter counterpart of TreeViewChecked, for callers that pass the value as an argument.
    ''' </summary>
    Property TreeViewChecked() As Boolean
    Sub SetTreeviewCheck(ByVal blValue As Boolean)
End Interface
#End Region

' Holds one related-product link: a product reference, the reference it points to, and a position.
' The parameterised constructor fills those three through the properties and leaves nID at -1.
Namespace garvidex.Actinic.BOL

Public Class RelatedProduct

#Region "Class Properties"

    ''' <summary>
    ''' Remains -1 until assigned, because neither constructor touches it.
    ''' </summary>
    Private _nID As Integer = -1
    Public Property nID() As Integer
        Get
            Return _nID
        End Get
        Set(ByVal value As Integer)
            _nID = value
        End Set
    End Property

    Private _sProductRef As String
    Public Property sProductRef() As String
        Get
            Return _sProductRef
        End Get
        Set(ByVal value As String)
            _sProductRef = value
        End Set
    End Property

    Private _sRelatedproductRef As String
    Public Property sRelatedProductRef() As String
        Get
            Return _sRelatedproductRef
        End Get
        Set(ByVal value As String)
            _sRelatedproductRef = value
        End Set
    End Property

    ''' <summary>
    ''' Set explicitly to 0, so the parameterless constructor yields position 0 and leaves both
    ''' references as Nothing.
    ''' </summary>
    Private _nOrder As Integer = 0
    Public Property nOrder() As Integer
        Get
            Return _nOrder
        End Get
        Set(ByVal value As Integer)
            _nOrder = value
        End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New()
    End Sub

    Public Sub New(ByVal sProductRef As String, ByVal sRelatedProductRef As String, ByVal nOrder As Integer)
        Me.nOrder = nOrder
        Me.sProductRef = sProductRef
        Me.sRelatedProductRef = sRelatedProductRef
    End Sub

#End Region

End Class

End Namespace

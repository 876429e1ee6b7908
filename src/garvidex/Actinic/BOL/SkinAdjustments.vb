Namespace garvidex.Actinic.BOL
    ''' <summary>
    ''' Simple class for a display product name and value as properties. Used for combo-boxes
    ''' which display the name but have an associated value.
    ''' </summary>
    Public Class DisplayProduct
        Private _name As String
        Public Property Name() As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = value
            End Set
        End Property

        Private _value As Integer
        Public Property Value() As Integer
            Get
                Return _value
            End Get
            Set(ByVal value As Integer)
                _value = value
            End Set
        End Property

        ''' <summary>
        ''' Me. is required here. VB names are case-insensitive, so the parameters name and value
        ''' hide the properties, and a bare "Name = name" would assign the parameter to itself.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal value As Integer)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class ProductFragment
        Inherits Product

    End Class
End Namespace

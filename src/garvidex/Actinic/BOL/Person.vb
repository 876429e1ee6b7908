Namespace garvidex.Actinic.BOL

''' <summary>
''' One row of the Person table: a customer contact, used as an order's invoice or delivery
''' contact. Strings start as Nothing and ContactID at 0; PersonDB leaves a property at that
''' value when its column is NULL.
''' </summary>
Public Class Person

#Region "Class Properties"

    ''' <summary>
    ''' The row's key, which orders refer to as InvoiceContactID and DeliverContactID.
    ''' </summary>
    Private _contactID As Integer
    ''' <summary>
    ''' A Person made with New keeps ContactID 0 until a caller sets it, because nothing in this
    ''' class assigns ids.
    ''' </summary>
    Public Property ContactID() As Integer
        Get
            Return _contactID
        End Get
        Set(ByVal value As Integer)
            _contactID = value
        End Set
    End Property

    Private _name As String
    ''' <summary>
    ''' Name is stored apart from sFirstName and sLastName. No property here builds one from the
    ''' others, so setting one leaves the others as they were.
    ''' </summary>
    Public Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property

    Private _salutation As String
    Public Property Salutation() As String
        Get
            Return _salutation
        End Get
        Set(ByVal value As String)
            _salutation = value
        End Set
    End Property

    Private _title As String
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
        End Set
    End Property

    Private _sFirstName As String
    Public Property sFirstName() As String
        Get
            Return _sFirstName
        End Get
        Set(ByVal value As String)
            _sFirstName = value
        End Set
    End Property

    Private _sLastName As String
    Public Property sLastName() As String
        Get
            Return _sLastName
        End Get
        Set(ByVal value As String)
            _sLastName = value
        End Set
    End Property

    Private _company As String
    Public Property Company() As String
        Get
            Return _company
        End Get
        Set(ByVal value As String)
            _company = value
        End Set
    End Property

    Private _phoneNumber As String
    ''' <summary>
    ''' Phone, fax and mobile numbers are held as text, so leading zeros and signs such as + are
    ''' kept. Nothing here checks their format.
    ''' </summary>
    Public Property PhoneNumber() As String
        Get
            Return _phoneNumber
        End Get
        Set(ByVal value As String)
            _phoneNumber = value
        End Set
    End Property

    Private _faxNumber As String
    Public Property FaxNumber() As String
        Get
            Return _faxNumber
        End Get
        Set(ByVal value As String)
            _faxNumber = value
        End Set
    End Property

    Private _sMobileNumber As String
    Public Property sMobileNumber() As String
        Get
            Return _sMobileNumber
        End Get
        Set(ByVal value As String)
            _sMobileNumber = value
        End Set
    End Property

    ''' <summary>
    ''' PersonComparer treats two people with the same EmailAddress as equal.
    ''' </summary>
    Private _emailAddress As String
    ''' <summary>
    ''' The setter stores the address exactly as given, with no trimming or change of case.
    ''' </summary>
    Public Property EmailAddress() As String
        Get
            Return _emailAddress
        End Get
        Set(ByVal value As String)
            _emailAddress = value
        End Set
    End Property

    Private _website As String
    Public Property Website() As String
        Get
            Return _website
        End Get
        Set(ByVal value As String)
            _website = value
        End Set
    End Property

    Private _addressLine1 As String
    ''' <summary>
    ''' The four address lines are separate fields, and any of them may be Nothing when its column
    ''' is NULL. Code that joins them into one address must allow for Nothing in each line.
    ''' </summary>
    Public Property AddressLine1() As String
        Get
            Return _addressLine1
        End Get
        Set(ByVal value As String)
            _addressLine1 = value
        End Set
    End Property

    Private _addressLine2 As String
    Public Property AddressLine2() As String
        Get
            Return _addressLine2
        End Get
        Set(ByVal value As String)
            _addressLine2 = value
        End Set
    End Property

    Private _addressLine3 As String
    Public Property AddressLine3() As String
        Get
            Return _addressLine3
        End Get
        Set(ByVal value As String)
            _addressLine3 = value
        End Set
    End Property

    Private _addressLine4 As String
    Public Property AddressLine4() As String
        Get
            Return _addressLine4
        End Get
        Set(ByVal value As String)
            _addressLine4 = value
        End Set
    End Property

    Private _postalCode As String
    ''' <summary>
    ''' The postal code is kept as text, so its spacing and letters stay as given.
    ''' </summary>
    Public Property PostalCode() As String
        Get
            Return _postalCode
        End Get
        Set(ByVal value As String)
            _postalCode = value
        End Set
    End Property

    Private _addressCountry As String
    ''' <summary>
    ''' The country is free text and is not checked against any list of countries here.
    ''' </summary>
    Public Property AddressCountry() As String
        Get
            Return _addressCountry
        End Get
        Set(ByVal value As String)
            _addressCountry = value
        End Set
    End Property

#End Region

End Class


End Namespace

Namespace garvidex.Actinic.BOL
Public Enum UDVContentLevel
    SiteWide
    Section
    Brochure
    Product ' first level inside the source field
    Fragment
    Component
    Attribute
    Choice
    Permutation
End Enum

Public Enum ProductListType
    Original
    Duplicate
    Fragment
End Enum

''' <summary>
''' Values are the catalogue's nType codes (4 to 8, as ProductProperty.Type and the DAL read
''' them), so casting an integer 0 to 3 gives no named member.
''' </summary>
Public Enum ProductPropertyType
  ProductPricing = 4
  Component = 5
  Attribute = 6
  Choice = 7
  Permutation = 8
  AssociatedProduct = 9
End Enum

Public Enum OrderStatus
    Normal = 1
    Complete = 2
    Shipped = 3
End Enum

Public Enum OrderDetailStatus
    Normal = 1
    Shipped = 2
    Cancelled = 3
    Finished = 4
End Enum

''' <summary>
''' 7 is skipped, so an integer 7 converts to no named member.
''' </summary>
Public Enum PaymentStatus As Integer
    OCCPending = 0
    AcceptedRecd = 1
    Rejected = 2
    PaymentStatusError = 3
    PreAuthorised = 4
    WaitingForCCDetails = 5
    Pending = 6
    TestMode = 8
    PartialPaymentReceived = 9
    FullPaymentReceived = 10 ' all of cart total paid
    ExcessPaymrntReceived = 11 'You have paid more than the cart total
    PaymentSent = 12
End Enum

''' <summary>
''' Implicitly numbered 0 to 7, so Catalog13 is 6. Inserting a member renumbers all later ones.
''' </summary>
Public Enum ActinicSoftwareVersion
    EarlierVersions
    Catalog7
    Catalog8
    Catalog9
    Catalog10
    Catalog11
    Catalog13
    Catalog14
End Enum

''' <summary>
''' nContentLevel values written to UserDefinedProperties. Product is 2, the level the
''' CustomisedManager routines pass to CreateUpdateBynVariableID for product values. These are
''' not the UDVContentLevel numbers (there Product is 3).
''' </summary>
Public Enum UserDefindPropertyLevels
    Product = 2
End Enum

''' <summary>
''' Order payment states as compared with Order.nPaymentStatus. Success is 10, the value the
''' order queries take as a complete payment (PaymentStatus.FullPaymentReceived).
''' </summary>
Public Enum PaymentStatusType As Integer
    Success = 10
End Enum
End Namespace

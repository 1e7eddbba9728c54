' Exposes one person's name, salutation, company, address, phone and email details as read-only
' values. It is the element type of IUserDefinedInformzPersonalizationViewList, whose Fill takes
' the same MasterCustomerId and SubcustomerId pair declared here.
Imports CALNENIX.API.Core
Namespace UserDefinedInfo
  Public Interface IUserDefinedInformzPersonalizationView
    Inherits IBusinessObject
#Region " User-Defined Code "
#End Region
    ''' <summary>
    ''' Every member is ReadOnly, so callers can read these values through this interface but cannot
    ''' assign them.
    ''' </summary>
    ReadOnly Property MasterCustomerId As String
    ReadOnly Property SubcustomerId As Integer
    ReadOnly Property LabelName As String
    ReadOnly Property PrimaryJobTitle As String
    ReadOnly Property JobFunctionCode As String
    ReadOnly Property Nickname As String
    ReadOnly Property InformalSalutation As String
    ReadOnly Property FormalSalutation As String
    ReadOnly Property CompanyMasterCustomerId As String
    ReadOnly Property Company As String
    ReadOnly Property CustomerClassCode As String
    ReadOnly Property Address1 As String
    ReadOnly Property Address2 As String
    ReadOnly Property Address3 As String
    ReadOnly Property Address4 As String
    ReadOnly Property City As String
    ReadOnly Property State As String
    ReadOnly Property PostalCode As String
    ReadOnly Property CountryCode As String
    ReadOnly Property CountryDescription As String
    ReadOnly Property PrimaryEmailAddress As String
    ReadOnly Property PrimaryPhone As String
    ReadOnly Property PrimaryFax As String
    ''' <summary>
    ''' AllowEmailFlag is the only Boolean; SubcustomerId is the only Integer, and every other
    ''' member is a String.
    ''' </summary>
    ReadOnly Property AllowEmailFlag As Boolean
  End Interface
End Namespace

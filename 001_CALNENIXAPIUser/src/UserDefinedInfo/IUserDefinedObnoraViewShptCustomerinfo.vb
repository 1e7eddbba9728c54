' Read-only customer row with its own, ultimate-parent and parent organization names and site
' fields, plus contact, staff and membership details; its collection's Fill takes CustomerId
' alone.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewShptCustomerinfo
	Inherits IBusinessObject

    ReadOnly Property CustomerId() As String
    ReadOnly Property OrganizationName() As String
    ReadOnly Property SiteCollection() As String
    ReadOnly Property SiteUrl() As String
    ReadOnly Property UltimateParentCustomerId() As String
    ReadOnly Property UltimateParentOrganizationName() As String
    ''' <summary>
    ''' The ultimate parent and the parent each repeat the customer's id, name, site collection and
    ''' URL quartet, under UltimateParent/Up and Parent prefixes.
    ''' </summary>
    ReadOnly Property UpSiteCollection() As String
    ReadOnly Property UpSiteUrl() As String
    ReadOnly Property ParentCustomerId() As String
    ReadOnly Property ParentOrganizationName() As String
    ReadOnly Property ParentSiteCollection() As String
    ReadOnly Property ParentUrl() As String
    ReadOnly Property MemberStatus() As String
    ReadOnly Property MainContact() As String
    ReadOnly Property MainContactPhone() As String
    ReadOnly Property MainContactEmail() As String
    ReadOnly Property StaffAssignedCustomerId() As String
    ReadOnly Property StaffAssigned() As String
    ReadOnly Property StaffAssignedEmail() As String
    ''' <summary>
    ''' AnniversaryDate, DuesAmount and TimeslipHoursLastYear are Strings, so date or numeric use
    ''' needs parsing first.
    ''' </summary>
    ReadOnly Property AnniversaryDate() As String
    ReadOnly Property DuesAmount() As String
    ReadOnly Property TimeslipHoursLastYear() As String
    ReadOnly Property CityState() As String
    ReadOnly Property PhysicalGoogleLink() As String
    ReadOnly Property MailGoogleLink() As String

End Interface

End Namespace

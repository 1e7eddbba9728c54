' Holds a service code row with billing and active flags, retention and account fields and a coded
' category, and a typed list that loads rows through Fill by organization and service code. Both
' Fill arguments are Strings, so the caller must keep their order.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility


Namespace UserDefinedInfo


    Partial Public Interface IUserDefinedMelsalinServiceCode
        Inherits CALNENIX.API.Core.IBusinessObject
        'Property declarations 
        Property OrganizationId() As String
        Property ServiceCode() As String
        Property Description() As String
        ''' <summary>
        ''' These are three independent Booleans, and the interface sets no rule between
        ''' RMABillableFlag, StaffBillableFlag and ActiveFlag.
        ''' </summary>
        Property RMABillableFlag() As Boolean
        Property StaffBillableFlag() As Boolean
        Property ActiveFlag() As Boolean
        Property AddedOn() As Date
        Property AddedBy() As String
        Property ChangedBy() As String
        Property ChangedOn() As Date
        Property ConcurrencyId() As Long
        Property RetentionYears() As Integer
        Property StbAccount() As String
        Property StbAccountDescription() As String
        Property StbOfficeDeptFlag() As Boolean
        ''' <summary>
        ''' Category is declared as an ICode and again as CategoryString, whereas StbAccount and
        ''' StbAccountDescription above are plain Strings with no ICode form.
        ''' </summary>
        Property Category() As CALNENIX.API.Core.ICode
        Property CategoryString() As String

    End Interface
    Partial Public Interface IUserDefinedMelsalinServiceCodes
        Inherits CALNENIX.API.Core.IBusinessObjectCollection
        'Property declarations 
        Default ReadOnly Property Item(ByVal nIndex As _
        Integer) As IUserDefinedMelsalinServiceCode
        Function CreateNew() As IUserDefinedMelsalinServiceCode
        Function AddNew() As IUserDefinedMelsalinServiceCode
        Shadows Function Add(ByVal Item As IUserDefinedMelsalinServiceCode) As Integer
        Shadows Sub Remove(ByVal Item As IUserDefinedMelsalinServiceCode)
        Overloads Sub Fill(ByVal OrganizationId As String, _
         ByVal ServiceCode As String)
    End Interface
End Namespace

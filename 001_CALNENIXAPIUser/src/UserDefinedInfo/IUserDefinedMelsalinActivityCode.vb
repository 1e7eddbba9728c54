' Declares the contract for an activity-code record and a typed collection over it. The record is
' identified by organization, service and activity code. The collection's Fill takes those three
' values in the order the record declares them: OrganizationId, ServiceCode, ActivityCode.
Option Explicit On
Option Strict On

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    Public Interface IUserDefinedMelsalinActivityCode
        Inherits IBusinessObject

#Region "Data Properties"
        Property OrganizationId() As String
        Property ServiceCode() As String
        Property ActivityCode() As String
        Property Description() As String
        Property DisplayOrder() As Integer
        Property ActiveFlag() As Boolean
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedMelsalinActivityCodes
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinActivityCode
        Function CreateNew() As IUserDefinedMelsalinActivityCode
        Function AddNew() As IUserDefinedMelsalinActivityCode
        ''' <summary>
        ''' Add and Fill are marked Overloads, so they sit beside any same-named members of
        ''' IBusinessObjectCollection instead of hiding them by name.
        ''' </summary>
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinActivityCode) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinActivityCode)
        Overloads Sub Fill(ByVal OrganizationId As String, ByVal ServiceCode As String, ByVal ActivityCode As String)

    End Interface

End Namespace

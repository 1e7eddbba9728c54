' Declares a product-rate role record and its typed collection, which link a product's rate
' structure and rate code to a role. The role appears three ways: RoleCodeId as a Long, RoleCode
' as an ICode and RoleCodeString as text. Fill selects on the numeric RoleCodeId rather than on
' either of the other two forms.
Option Explicit On
Option Strict On

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    Public Interface IUserDefinedMelsalinProductRateRole
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProductId() As Long
        Property RateStructure() As String
        Property RateCode() As String
        Property RoleCodeId() As Long
        Property RoleCode() As ICode
        Property RoleCodeString() As String
        Property ActivityCode() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedMelsalinProductRateRoles
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProductRateRole
        Function CreateNew() As IUserDefinedMelsalinProductRateRole
        Function AddNew() As IUserDefinedMelsalinProductRateRole
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinProductRateRole) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinProductRateRole)
        ''' <summary>
        ''' Parameters arrive in the same order as the record's first four properties, with the role
        ''' passed as its Long id.
        ''' </summary>
        Overloads Sub Fill(ByVal ProductId As Long, ByVal RateStructure As String, ByVal RateCode As String, ByVal RoleCodeId As Long)

    End Interface

End Namespace

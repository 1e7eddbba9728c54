' Describes a customer's purchase order number with its type, a begin date, an end date and
' comments, plus audit stamps and a ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedPurchaseOrderNumber

        Inherits CALNENIX.API.Core.IBusinessObject
        Property MasterCustomerId As [String]
        Property SubcustomerId As [Int32]
        Property PONumber As [String]
        Property POType As ICode
        Property POTypeString As [String]
        Property BeginDate As [DateTime]
        Property EndDate As [DateTime]
        Property Comments As [String]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]
        ''' <summary>
        ''' CurrentFlag is the only member here without a setter, and it is a String, not a Boolean.
        ''' </summary>
        ReadOnly Property CurrentFlag As [String]

    End Interface
End Namespace

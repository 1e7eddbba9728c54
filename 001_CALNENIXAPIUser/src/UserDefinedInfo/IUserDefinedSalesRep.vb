' Describes a sales representative: an id and name, a Region code with its String form, a
' manager's id and name, an Active flag, audit stamps and a ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSalesRep

        Inherits CALNENIX.API.Core.IBusinessObject
        Property RepId As [String]
        Property RepName As [String]
        Property Region As ICode
        Property RegionString As [String]
        Property ManagerId As [String]
        Property ManagerName As [String]
        Property Active As [Boolean]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace

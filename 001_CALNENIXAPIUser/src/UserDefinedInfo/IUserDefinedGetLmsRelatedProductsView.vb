' Declares a read-only view of one product, pairing product and organization ids with names, a
' URL, web text ids, list and member prices typed as strings, and an LMS flag; it has getters
' only, so callers can read but not set values.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
  Public Interface IUserDefinedGetLmsRelatedProductsView
    Inherits IBusinessObject

#Region " Accessors "

    ReadOnly Property ProductId As Long

    ReadOnly Property ParentProduct As String

    ReadOnly Property OrganizationUnitId As String

    ReadOnly Property OrganizationId As String

    ReadOnly Property ProductCode As String

    ReadOnly Property Subsystem As String

    ReadOnly Property ShortName As String

    ReadOnly Property LongName As String

    ReadOnly Property ProductUrl As String

    ReadOnly Property WebLongTextId As Long

    ReadOnly Property WebShortTextId As Long

    ReadOnly Property Listprice As String

    ReadOnly Property Memberprice As String

    ReadOnly Property UserDefinedLmsRelatedFlag As Boolean

#End Region

  End Interface
End Namespace

' Exposes one row of the related-products database view as a read-only business object. Each
' property reads its value through the base class's Getter by property name and casts it to the
' declared type. The names, columns, types and limits come from the schema that the matching list
' class builds. The constructors accept the owning collection, optionally with a DataRow, a
' schema, or serialized data.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedGetLmsRelatedProductsView
  Inherits BusinessObject
  Implements IUserDefinedGetLmsRelatedProductsView

#Region " Constructors "

  Public Sub New()
  End Sub

  Public Sub New(ByVal Container As IBusinessObjectCollection)
    ' Casting Nothing to DataRow gives the argument a type, so the base constructor that takes a
    ' container and a row is chosen without ambiguity, and the item starts with no row.
    MyBase.New(Container, CType(Nothing, DataRow))
  End Sub

  Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
    MyBase.New(Container, Row)
  End Sub

  Public Sub New(ByVal Schema As ISchema)
    MyBase.New(Schema)
  End Sub

  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    ' This is the signature .NET serialization calls to rebuild an instance marked Serializable;
    ' it passes the stored data straight to the base.
    MyBase.New(info, context)
  End Sub

#End Region

#Region " Public Properties "

  Public Overridable ReadOnly Property ProductId() As Long Implements IUserDefinedGetLmsRelatedProductsView.ProductId
    Get
      ' The key "ProductId" is the Name registered for this property in the list's
      ' InitializeSchema, which maps it to PRODUCT_ID, so keep both in step when renaming.
      Return CType(Getter("ProductId"), Long)
    End Get
  End Property

  Public Overridable ReadOnly Property ParentProduct() As String Implements IUserDefinedGetLmsRelatedProductsView.ParentProduct
    Get
      Return CType(Getter("ParentProduct"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property OrganizationUnitId() As String Implements IUserDefinedGetLmsRelatedProductsView.OrganizationUnitId
    Get
      Return CType(Getter("OrganizationUnitId"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property OrganizationId() As String Implements IUserDefinedGetLmsRelatedProductsView.OrganizationId
    Get
      Return CType(Getter("OrganizationId"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property ProductCode() As String Implements IUserDefinedGetLmsRelatedProductsView.ProductCode
    Get
      Return CType(Getter("ProductCode"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property Subsystem() As String Implements IUserDefinedGetLmsRelatedProductsView.Subsystem
    Get
      Return CType(Getter("Subsystem"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property ShortName() As String Implements IUserDefinedGetLmsRelatedProductsView.ShortName
    Get
      Return CType(Getter("ShortName"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property LongName() As String Implements IUserDefinedGetLmsRelatedProductsView.LongName
    Get
      Return CType(Getter("LongName"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property ProductUrl() As String Implements IUserDefinedGetLmsRelatedProductsView.ProductUrl
    Get
      Return CType(Getter("ProductUrl"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property WebLongTextId() As Long Implements IUserDefinedGetLmsRelatedProductsView.WebLongTextId
    Get
      Return CType(Getter("WebLongTextId"), Long)
    End Get
  End Property

  Public Overridable ReadOnly Property WebShortTextId() As Long Implements IUserDefinedGetLmsRelatedProductsView.WebShortTextId
    Get
      Return CType(Getter("WebShortTextId"), Long)
    End Get
  End Property

  ''' <summary>
  ''' The price comes back as text, because the schema declares LISTPRICE as a string of up to 8000
  ''' characters; callers that need a number must parse it.
  ''' </summary>
  Public Overridable ReadOnly Property Listprice() As String Implements IUserDefinedGetLmsRelatedProductsView.Listprice
    Get
      Return CType(Getter("Listprice"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property Memberprice() As String Implements IUserDefinedGetLmsRelatedProductsView.Memberprice
    Get
      Return CType(Getter("Memberprice"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property UserDefinedLmsRelatedFlag() As Boolean _
      Implements IUserDefinedGetLmsRelatedProductsView.UserDefinedLmsRelatedFlag
    Get
      ' Read from USR_LMS_RELATED_FLAG, whose schema entry is optional with a default of False.
      Return CType(Getter("UserDefinedLmsRelatedFlag"), Boolean)
    End Get
  End Property

#End Region

End Class
End Namespace

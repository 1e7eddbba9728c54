#Region " Imports "
Option Explicit On
Option Strict On

Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.CompilerServices
Imports System.ComponentModel

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.Data
#End Region

#Region " UserDefinedMelsalinProjectRateCode.vb "
Namespace UserDefinedInfo
 ''' <summary>
 ''' One row of USR_MELSALIN_PROJECT_RATE_CODE. Each property reads and writes through Getter and Setter
 ''' by name, so every string passed must match a Name in the collection's schema exactly.
 ''' </summary>
 <Serializable()> _
 Public Class UserDefinedMelsalinProjectRateCode
	Inherits BusinessObject
	Implements IUserDefinedMelsalinProjectRateCode


#Region " Constructors/Destructors/Finalizers "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This constructor exists solely to allow the CreateNew method to make a new, 
    ''' un-initialized instance of this object.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub New()
        ' Creates an instance with no container and no row.
        MyBase.New()
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This constructor exists solely to allow the CreateNew method to make a new, 
    ''' un-initialized instance of this object.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' Attaches the object to a collection with no data row, as used for a new record.
        MyBase.New(Container, Nothing)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This constructor exists solely to allow the BaseCreateNewFromData method to make a new, 
    ''' un-initialized instance of this object.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        ' Builds the object from an existing data row, as used when a collection is filled.
        MyBase.New(Container, Row)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This constructor exists solely to allow the Clone method to make a new, 
    ''' un-initialized instance of this object.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal Schema As ISchema)
        ' Builds the object directly from a schema.
        MyBase.New(Schema)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This constructor exists solely to allow the Deserialization process 
    ''' to make a new, un-initialized instance of this object.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Required by the Serializable attribute so that a serialized item can be rebuilt.
        MyBase.New(info, context)
    End Sub

#End Region


#Region " UserDefinedMelsalinProjectRateCode Object Properties "

#Region " ProjectId Property (Long) "

	''' <exclude/>
	''' ----------------------------------------------------------------------------
	''' <summary>
	''' The property holds data from the 'ProjectId' ValuePropertyInfo object in the Schema.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------------
	Public Overridable Property ProjectId() As Long Implements IUserDefinedMelsalinProjectRateCode.ProjectId
	  Get
		' The name must match the schema Name "ProjectId", not the column name PROJECT_ID.
		Return CType(Getter("ProjectId"), Long)
	  End Get
	  Set(ByVal Value As Long)
		' ProjectId is the first key part. Through the ParentToChild relationship its value is
		' carried to the child pricing rows.
		Setter("ProjectId", Value)
	  End Set
	End Property

#End Region

#Region " ProductId Property (Long) "

	''' <exclude/>
	''' ----------------------------------------------------------------------------
	''' <summary>
	''' The property holds data from the 'ProductId' ValuePropertyInfo object in the Schema.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------------
	Public Overridable Property ProductId() As Long Implements IUserDefinedMelsalinProjectRateCode.ProductId
	  Get
		Return CType(Getter("ProductId"), Long)
	  End Get
	  Set(ByVal Value As Long)
		Setter("ProductId", Value)
	  End Set
	End Property

#End Region

#Region " RateStructure Property (String) "

	''' <exclude/>
	''' ----------------------------------------------------------------------------
	''' <summary>
	''' The property holds data from the 'RateStructure' ValuePropertyInfo object in the Schema.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------------
	Public Overridable Property RateStructure() As String Implements IUserDefinedMelsalinProjectRateCode.RateStructure
	  Get
		Return CType(Getter("RateStructure"), String)
	  End Get
	  Set(ByVal Value As String)
		' The schema limits this key part to 24 characters.
		Setter("RateStructure", Value)
	  End Set
	End Property

#End Region

#Region " RateCode Property (String) "

	''' <exclude/>
	''' ----------------------------------------------------------------------------
	''' <summary>
	''' The property holds data from the 'RateCode' ValuePropertyInfo object in the Schema.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------------
	Public Overridable Property RateCode() As String Implements IUserDefinedMelsalinProjectRateCode.RateCode
	  Get
		Return CType(Getter("RateCode"), String)
	  End Get
	  Set(ByVal Value As String)
		Setter("RateCode", Value)
	  End Set
	End Property

#End Region

#Region " Description Property (String) "

	''' <exclude/>
	''' ----------------------------------------------------------------------------
	''' <summary>
	''' The property holds data from the 'Description' ValuePropertyInfo object in the Schema.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------------
	Public Overridable Property Description() As String Implements IUserDefinedMelsalinProjectRateCode.Description
	  Get
		' The name is "Description", although the database column is DESCR.
		Return CType(Getter("Description"), String)
	  End Get
	  Set(ByVal Value As String)
		Setter("Description", Value)
	  End Set
	End Property

#End Region

#Region " AddedBy Property (String) "

	''' <exclude/>
	''' ----------------------------------------------------------------------------
	''' <summary>
	''' The property holds data from the 'AddedBy' ValuePropertyInfo object in the Schema.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------------
	Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinProjectRateCode.AddedBy
	  Get
		' Maps to the ADDOPER column, limited to 20 characters.
		Return CType(Getter("AddedBy"), String)
	  End Get
	  Set(ByVal Value As String)
		Setter("AddedBy", Value)
	  End Set
	End Property

#End Region

#Region " AddedOn Property (DateTime) "

	''' <exclude/>
	''' ----------------------------------------------------------------------------
	''' <summary>
	''' The property holds data from the 'AddedOn' ValuePropertyInfo object in the Schema.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------------
	Public Overridable Property AddedOn() As DateTime Implements IUserDefinedMelsalinProjectRateCode.AddedOn
	  Get
		' Maps to ADDDATE. When no value is set, the schema default is the time the schema was
		' built.
		Return CType(Getter("AddedOn"), DateTime)
	  End Get
	  Set(ByVal Value As DateTime)
		Setter("AddedOn", Value)
	  End Set
	End Property

#End Region

#Region " ChangedBy Property (String) "

	''' <exclude/>
	''' ----------------------------------------------------------------------------
	''' <summary>
	''' The property holds data from the 'ChangedBy' ValuePropertyInfo object in the Schema.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------------
	Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinProjectRateCode.ChangedBy
	  Get
		' The column is nullable. If Getter returns Nothing, the property returns Nothing.
		Return CType(Getter("ChangedBy"), String)
	  End Get
	  Set(ByVal Value As String)
		Setter("ChangedBy", Value)
	  End Set
	End Property

#End Region

#Region " ChangedOn Property (DateTime) "

	''' <exclude/>
	''' ----------------------------------------------------------------------------
	''' <summary>
	''' The property holds data from the 'ChangedOn' ValuePropertyInfo object in the Schema.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------------
	Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedMelsalinProjectRateCode.ChangedOn
	  Get
		' The column is nullable. If Getter returns Nothing, CType converts it to
		' DateTime.MinValue instead of raising an error.
		Return CType(Getter("ChangedOn"), DateTime)
	  End Get
	  Set(ByVal Value As DateTime)
		Setter("ChangedOn", Value)
	  End Set
	End Property

#End Region

#Region " ConcurrencyId Property (Long) "

	''' <exclude/>
	''' ----------------------------------------------------------------------------
	''' <summary>
	''' The property holds data from the 'ConcurrencyId' ValuePropertyInfo object in the Schema.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------------
	Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinProjectRateCode.ConcurrencyId
	  Get
		' Maps to CONCURRENCY_ID, which is required and defaults to 0.
		Return CType(Getter("ConcurrencyId"), Long)
	  End Get
	  Set(ByVal Value As Long)
		Setter("ConcurrencyId", Value)
	  End Set
	End Property

#End Region

#End Region


#Region " UserDefinedMelsalinProjectRateCode Object (Getters/Setters) for related data. "

#Region " Getter for UserDefinedMelsalinProjectPricingList Object Collection "

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' Property to get the UserDefinedMelsalinProjectPricingList child ListPropertyInfo object.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' -----------------------------------------------------------------------------
    <Bindable(True)> _
Public Overridable ReadOnly Property UserDefinedMelsalinProjectPricingList() As IUserDefinedMelsalinProjectPricingList
	  Get
		' Read-only. The list is obtained through Getter and tied to this row by the four key
		' pairs in the schema's relationship.
		Return CType(Getter("UserDefinedMelsalinProjectPricingList"), IUserDefinedMelsalinProjectPricingList)
	  End Get
	End Property

#End Region

#End Region


 End Class 
End Namespace

#End Region

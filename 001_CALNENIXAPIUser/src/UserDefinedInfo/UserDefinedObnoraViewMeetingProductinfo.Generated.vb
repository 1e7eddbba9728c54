' Exposes one row of the USR_OBNORA_VW_MTG_ProductInfo view as a business object with read-only
' properties. Each property passes its own name to the inherited Getter and converts the result to
' the declared type with CType. The constructors only forward to BusinessObject. They let an item
' be created empty, attached to a collection with or without a DataRow, built from a schema, or
' rebuilt from serialized data.
Imports System
Imports System.Data

Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

<Serializable()> _
Public Class UserDefinedObnoraViewMeetingProductinfo
	Inherits BusinessObject
  Implements IUserDefinedObnoraViewMeetingProductinfo 

#Region "Constructors"

  ''' <exclude />
  Public Sub New()
    MyBase.New()
  End Sub
  ''' <exclude />
  Public Sub New(ByVal Container As IBusinessObjectCollection)
    ' Same as the two-argument overload with Row set to Nothing.
    MyBase.New(Container, Nothing)
  End Sub
  ''' <exclude />
  Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
    MyBase.New(Container, Row)
  End Sub
  ''' <exclude />
  Public Sub New(ByVal Schema As ISchema)
    MyBase.New(Schema)
  End Sub
  ''' <exclude />
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region

#Region "Properties"
  ''' <exclude />
  Public Overridable Overloads ReadOnly Property ProductId() As Long Implements IUserDefinedObnoraViewMeetingProductinfo.ProductId
    Get
      ' The key is the schema property Name "ProductId", which the collection's InitializeSchema
      ' maps to column PRODUCT_ID, so the two strings must stay in step.
      Return CType(Getter("ProductId"), Long)
    End Get
  End Property
  ''' <exclude />
  Public Overridable Overloads ReadOnly Property ProductCode() As String Implements IUserDefinedObnoraViewMeetingProductinfo.ProductCode
    Get
      Return CType(Getter("ProductCode"), String)
    End Get
  End Property

  ''' <exclude />
  Public Overridable Overloads ReadOnly Property CourseCode() As String Implements IUserDefinedObnoraViewMeetingProductinfo.CourseCode
    Get
      Return CType(Getter("CourseCode"), String)
    End Get
  End Property

	''' <exclude />
	Public Overridable Overloads ReadOnly Property OnsiteFlag() As Boolean _
    Implements IUserDefinedObnoraViewMeetingProductinfo.OnsiteFlag
		Get
			' If Getter yields Nothing, CType gives False, which matches the schema DefaultValue
			' for this flag.
			Return CType(Getter("OnsiteFlag"), Boolean)
		End Get
	End Property


	''' <exclude />
	Public Overridable Overloads ReadOnly Property WebinarFlag() As Boolean _
    Implements IUserDefinedObnoraViewMeetingProductinfo.WebinarFlag
		Get
			Return CType(Getter("WebinarFlag"), Boolean)
		End Get
	End Property

  ''' <exclude />
  Public Overridable Overloads ReadOnly Property OwnerCustomerId() As String Implements IUserDefinedObnoraViewMeetingProductinfo.OwnerCustomerId
    Get
      ' Returned as a String even though the name ends in Id; the schema caps it at 12 characters.
      Return CType(Getter("OwnerCustomerId"), String)
    End Get
  End Property
  ''' <exclude />
  Public Overridable Overloads ReadOnly Property OwnerLabelName() As String Implements IUserDefinedObnoraViewMeetingProductinfo.OwnerLabelName
    Get
      Return CType(Getter("OwnerLabelName"), String)
    End Get
  End Property
#End Region

End Class

End Namespace

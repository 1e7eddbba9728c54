' Gives a read-only, typed view of one row from the USR_Get_LMS_Related_Orders_VW view. Each
' property passes its own name to the base Getter and converts the result with CType, which Option
' Strict Off allows. The list class creates these items and defines the schema that maps each
' property name to a column, with OrderNumber and OrderLineNumber as key positions 1 and 2.
Option Strict Off
Option Explicit On

Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Metadata
Imports System.ComponentModel

Namespace UserDefinedInfo

#Region "Business Object"

	''' <summary>
	''' The serialization constructor below lets the base class rebuild instances, so this attribute
	''' and that constructor belong together.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedGetLmsRelatedOrdersView
		Inherits BusinessObject
		Implements IUserDefinedGetLmsRelatedOrdersView
		
		Public Sub New()
			
			MyBase.New()
			
		End Sub
		
		''' <summary>
		''' Makes an item owned by a collection but with no data row, since the row is passed as
		''' Nothing.
		''' </summary>
		Public Sub New(ByVal Container as IBusinessObjectCollection)
			
			MyBase.New(Container, Nothing)
			
		End Sub
		
		''' <summary>
		''' Used when the container wraps an existing DataRow in an item.
		''' </summary>
		Public Sub New(ByVal Container as IBusinessObjectCollection, ByVal Row as DataRow)
			
			MyBase.New(Container, Row)
			
		End Sub
		
		Public Sub New(ByVal Schema As ISchema)
			
			MyBase.New(Schema)
			
		End Sub
		
		Public Sub New(ByVal info as System.Runtime.Serialization.SerializationInfo, ByVal context as System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
		
		''' <summary>
		''' The string passed to Getter must match the Name given to the property in the list
		''' schema, so a rename must change both places.
		''' </summary>
		Public Overridable Shadows ReadOnly Property OrderNumber() As String _
			    Implements IUserDefinedGetLmsRelatedOrdersView.OrderNumber
			Get
				Return CType(Getter("OrderNumber"),String)
			End Get
		End Property
		
		Public Overridable Shadows ReadOnly Property OrderLineNumber() As Decimal _
			    Implements IUserDefinedGetLmsRelatedOrdersView.OrderLineNumber
			Get
				' The schema gives this key a range of ±999999999999999999 and a default of 0.
				Return CType(Getter("OrderLineNumber"),Decimal)
			End Get
		End Property
		
		Public Overridable Shadows ReadOnly Property CycleBeginDate() As Date _
			    Implements IUserDefinedGetLmsRelatedOrdersView.CycleBeginDate
			Get
				' The schema marks CycleBeginDate, CycleEndDate and GraceDate as not required, and
				' OrderDate as required.
				Return CType(Getter("CycleBeginDate"),Date)
			End Get
		End Property
		
		Public Overridable Shadows ReadOnly Property CycleEndDate() As Date _
			    Implements IUserDefinedGetLmsRelatedOrdersView.CycleEndDate
			Get
				Return CType(Getter("CycleEndDate"),Date)
			End Get
		End Property
		
		Public Overridable Shadows ReadOnly Property GraceDate() As Date _
			    Implements IUserDefinedGetLmsRelatedOrdersView.GraceDate
			Get
				Return CType(Getter("GraceDate"),Date)
			End Get
		End Property
		
		Public Overridable Shadows ReadOnly Property OrderDate() As Date _
			    Implements IUserDefinedGetLmsRelatedOrdersView.OrderDate
			Get
				Return CType(Getter("OrderDate"),Date)
			End Get
		End Property
		
		Public Overridable Shadows ReadOnly Property AttendanceFlag() As Boolean _
			    Implements IUserDefinedGetLmsRelatedOrdersView.AttendanceFlag
			Get
				' The schema sets the default to false.
				Return CType(Getter("AttendanceFlag"),Boolean)
			End Get
		End Property
		
		Public Overridable Shadows ReadOnly Property ProductId() As Long _
			    Implements IUserDefinedGetLmsRelatedOrdersView.ProductId
			Get
				' Long matches the schema's Int64 type, which allows 0 to 999999999999.
				Return CType(Getter("ProductId"),Long)
			End Get
		End Property
		
		Public Overridable Shadows ReadOnly Property ParentProduct() As String _
			    Implements IUserDefinedGetLmsRelatedOrdersView.ParentProduct
			Get
				Return CType(Getter("ParentProduct"),String)
			End Get
		End Property
		
		Public Overridable Shadows ReadOnly Property ProductCode() As String _
			    Implements IUserDefinedGetLmsRelatedOrdersView.ProductCode
			Get
				Return CType(Getter("ProductCode"),String)
			End Get
		End Property
		
		Public Overridable Shadows ReadOnly Property ShipMasterCustomerId() As String _
			    Implements IUserDefinedGetLmsRelatedOrdersView.ShipMasterCustomerId
			Get
				Return CType(Getter("ShipMasterCustomerId"),String)
			End Get
		End Property
		
		Public Overridable Shadows ReadOnly Property ShipSubcustomerId() As Integer _
			    Implements IUserDefinedGetLmsRelatedOrdersView.ShipSubcustomerId
			Get
				' Integer matches the schema's Int32 type, which allows 0 to 999.
				Return CType(Getter("ShipSubcustomerId"),Integer)
			End Get
		End Property
		
	End Class

#End Region

End Namespace

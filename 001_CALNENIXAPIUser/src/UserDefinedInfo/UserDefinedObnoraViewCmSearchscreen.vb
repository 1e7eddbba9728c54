' Exposes one search-screen row, combining change and component fields, as a read-only business
' object compiled only when DATABASE is at least 9000. Constructors forward to
' Core.BusinessObject. Each property fetches its value through the inherited Getter under the same
' name UserDefinedObnoraViewCmSearchscreens gives it in the schema, then converts it with CType.
#If DATABASE >= 9000 Then

Imports System.Data
Imports CALNENIX.API

#Region "UserDefinedObnoraViewCmSearchscreen"

Namespace UserDefinedInfo

	' * Represents a UserDefinedObnoraViewCmSearchscreen, when it is part of a collection
	<Serializable()> _
	Public Class UserDefinedObnoraViewCmSearchscreen
		Inherits Core.BusinessObject
		Implements IUserDefinedObnoraViewCmSearchscreen

		''' <summary>
		''' Read-only view of one row of USR_OBNORA_VW_CM_SearchScreen, shaped by the schema built
		''' in UserDefinedObnoraViewCmSearchscreens.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
			' Nothing is passed as the row, so the object is attached to its collection without
			' data.
			MyBase.New(Container, Nothing)
		End Sub

		Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(ByVal Schema As Core.ISchema)
			MyBase.New(Schema)
		End Sub

		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub


#Region "Interface Properties"

		Public Overridable ReadOnly Property ChangeId() As Long Implements IUserDefinedObnoraViewCmSearchscreen.ChangeId
			Get
				' ChangeId and ComponentId are the schema's two key columns, at positions 1 and 2,
				' so together they identify a row; a Nothing from Getter converts to 0.
				Return CType(Getter("ChangeId"), Long)
			End Get
		End Property

		Public Overridable ReadOnly Property ComponentId() As Long Implements IUserDefinedObnoraViewCmSearchscreen.ComponentId
			Get
				Return CType(Getter("ComponentId"), Long)
			End Get
		End Property

		Public Overridable ReadOnly Property ComponentName() As String Implements IUserDefinedObnoraViewCmSearchscreen.ComponentName
			Get
				Return CType(Getter("ComponentName"), String)
			End Get
		End Property

		Public Overridable ReadOnly Property ComponentSystem() As String Implements IUserDefinedObnoraViewCmSearchscreen.ComponentSystem
			Get
				Return CType(Getter("ComponentSystem"), String)
			End Get
		End Property

		Public Overridable ReadOnly Property ComponentType() As String Implements IUserDefinedObnoraViewCmSearchscreen.ComponentType
			Get
				Return CType(Getter("ComponentType"), String)
			End Get
		End Property

		Public Overridable ReadOnly Property ChangeType() As String Implements IUserDefinedObnoraViewCmSearchscreen.ChangeType
			Get
				Return CType(Getter("ChangeType"), String)
			End Get
		End Property

		Public Overridable ReadOnly Property Change() As String Implements IUserDefinedObnoraViewCmSearchscreen.Change
			Get
				' Reads the CHANGE column, declared in the schema with up to 255 characters, the
				' longest text field of this view.
				Return CType(Getter("Change"), String)
			End Get
		End Property

#End Region

	End Class

End Namespace

#End Region

#End If

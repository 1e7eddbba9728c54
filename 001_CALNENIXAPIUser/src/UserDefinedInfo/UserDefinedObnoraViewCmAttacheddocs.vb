' Exposes one record of attached-document data as a read-only business object, compiled only when
' the DATABASE constant is at least 9000. Each constructor hands its arguments straight to
' Core.BusinessObject, which holds the container, row or schema. Every property then reads a named
' value through the inherited Getter and converts it with CType to its declared type. The class
' declares no fields of its own, so all state lives in the base object and the data it was built
' from.
#If DATABASE >= 9000 Then

Imports System.Data
Imports CALNENIX.API

#Region "UserDefinedObnoraViewCmAttacheddocs"

Namespace UserDefinedInfo

	' * Represents a UserDefinedObnoraViewCmAttacheddocs, when it is part of a collection
	<Serializable()> _
	Public Class UserDefinedObnoraViewCmAttacheddocs
		Inherits Core.BusinessObject
		Implements IUserDefinedObnoraViewCmAttacheddocs

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Nothing is passed as the DataRow, so the object joins its collection with no row behind
		''' it.
		''' </summary>
		Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub

		''' <summary>
		''' Hands both the owning collection and a DataRow to the base class, which keeps them for
		''' later Getter reads.
		''' </summary>
		Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(ByVal Schema As Core.ISchema)
			MyBase.New(Schema)
		End Sub

		''' <summary>
		''' Restores a serialized instance; as this class adds no fields, all state is rebuilt by
		''' the base class.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub


#Region "Interface Properties"

		Public Overridable ReadOnly Property CustomerRelatedDocumentId() As Long Implements IUserDefinedObnoraViewCmAttacheddocs.CustomerRelatedDocumentId
			Get
				' Each key passed to Getter is spelled exactly like the property, so renaming a
				' property means changing its string too. If Getter yields Nothing, CType gives 0
				' here instead of throwing.
				Return CType(Getter("CustomerRelatedDocumentId"), Long)
			End Get
		End Property

		Public Overridable ReadOnly Property MasterCustomerId() As String Implements IUserDefinedObnoraViewCmAttacheddocs.MasterCustomerId
			Get
				Return CType(Getter("MasterCustomerId"), String)
			End Get
		End Property

		Public Overridable ReadOnly Property SubcustomerId() As Integer Implements IUserDefinedObnoraViewCmAttacheddocs.SubcustomerId
			Get
				' Unlike the Long identifiers, this value is converted to Integer, so a stored
				' number beyond Integer range makes CType throw an OverflowException.
				Return CType(Getter("SubcustomerId"), Integer)
			End Get
		End Property

		Public Overridable ReadOnly Property RelatedDocumentCode() As String Implements IUserDefinedObnoraViewCmAttacheddocs.RelatedDocumentCode
			Get
				Return CType(Getter("RelatedDocumentCode"), String)
			End Get
		End Property

		Public Overridable ReadOnly Property RelatedDocumentSubcode() As String Implements IUserDefinedObnoraViewCmAttacheddocs.RelatedDocumentSubcode
			Get
				Return CType(Getter("RelatedDocumentSubcode"), String)
			End Get
		End Property

		Public Overridable ReadOnly Property RelatedDocumentDescription() As String Implements IUserDefinedObnoraViewCmAttacheddocs.RelatedDocumentDescription
			Get
				Return CType(Getter("RelatedDocumentDescription"), String)
			End Get
		End Property

		Public Overridable ReadOnly Property RelatedDocumentPath() As String Implements IUserDefinedObnoraViewCmAttacheddocs.RelatedDocumentPath
			Get
				Return CType(Getter("RelatedDocumentPath"), String)
			End Get
		End Property

		Public Overridable ReadOnly Property RelatedDocumentDate() As DateTime Implements IUserDefinedObnoraViewCmAttacheddocs.RelatedDocumentDate
			Get
				' Date and DateTime are the same type in Visual Basic, so this cast matches the
				' declared return type; a Nothing from Getter becomes Date.MinValue.
				Return CType(Getter("RelatedDocumentDate"), Date)
			End Get
		End Property

		Public Overridable ReadOnly Property RelatedDocumentYear() As String Implements IUserDefinedObnoraViewCmAttacheddocs.RelatedDocumentYear
			Get
				' The year is returned as text rather than a number, so callers compare it as a
				' string and not numerically.
				Return CType(Getter("RelatedDocumentYear"), String)
			End Get
		End Property

		Public Overridable ReadOnly Property AddedBy() As String Implements IUserDefinedObnoraViewCmAttacheddocs.AddedBy
			Get
				Return CType(Getter("AddedBy"), String)
			End Get
		End Property

		Public Overridable ReadOnly Property AddedOn() As DateTime Implements IUserDefinedObnoraViewCmAttacheddocs.AddedOn
			Get
				Return CType(Getter("AddedOn"), Date)
			End Get
		End Property

		Public Overridable ReadOnly Property ChangedBy() As String Implements IUserDefinedObnoraViewCmAttacheddocs.ChangedBy
			Get
				Return CType(Getter("ChangedBy"), String)
			End Get
		End Property

		Public Overridable ReadOnly Property ChangedOn() As DateTime Implements IUserDefinedObnoraViewCmAttacheddocs.ChangedOn
			Get
				Return CType(Getter("ChangedOn"), Date)
			End Get
		End Property

		Public Overridable ReadOnly Property ConcurrencyId() As Long Implements IUserDefinedObnoraViewCmAttacheddocs.ConcurrencyId
			Get
				' There is no setter, so this value only reflects what was loaded and cannot be
				' changed through this object.
				Return CType(Getter("ConcurrencyId"), Long)
			End Get
		End Property

		Public Overridable ReadOnly Property Comments() As String Implements IUserDefinedObnoraViewCmAttacheddocs.Comments
			Get
				Return CType(Getter("Comments"), String)
			End Get
		End Property

		Public Overridable ReadOnly Property UserDefinedOpportunityCode() As String Implements IUserDefinedObnoraViewCmAttacheddocs.UserDefinedOpportunityCode
			Get
				Return CType(Getter("UserDefinedOpportunityCode"), String)
			End Get
		End Property

		Public Overridable ReadOnly Property ChangeId() As Long Implements IUserDefinedObnoraViewCmAttacheddocs.ChangeId
			Get
				Return CType(Getter("ChangeId"), Long)
			End Get
		End Property

		Public Overridable ReadOnly Property ChangeName() As String Implements IUserDefinedObnoraViewCmAttacheddocs.ChangeName
			Get
				Return CType(Getter("ChangeName"), String)
			End Get
		End Property

#End Region

	End Class

End Namespace

#End Region

#End If

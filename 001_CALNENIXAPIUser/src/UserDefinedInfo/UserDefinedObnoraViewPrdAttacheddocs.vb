' Represents one row of the attached-documents view as a read-only business object built on
' BusinessObject, as used by the UserDefinedObnoraViewPrdAttacheddoces collection. Its
' constructors only forward to the base, covering an empty object, a container with or without a
' DataRow, a bare schema, and deserialization. Every property reads its value by name through
' Getter and converts it with CType, so each name string must match a Name declared in the
' collection's InitializeSchema.
Option Strict Off
Option Explicit On

Imports CALNENIX.API.Core
Imports System.Runtime.Serialization

Namespace UserDefinedInfo
	<Serializable()> _
	Public Class UserDefinedObnoraViewPrdAttacheddocs
		Inherits BusinessObject
		Implements IUserDefinedObnoraViewPrdAttacheddocs

#Region "  Constructors  "

		Public Sub New()

			MyBase.New()

		End Sub

		''' <summary>
		''' Passes Nothing for the row, so only the container is set.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection)

			MyBase.New(Container, Nothing)

		End Sub

		''' <summary>
		''' Supplies both the container and a DataRow to the base, unlike the single-argument
		''' overload.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)

			MyBase.New(Container, Row)

		End Sub

		''' <summary>
		''' Builds the item from a schema alone, with no container or row.
		''' </summary>
		Public Sub New(ByVal Schema As ISchema)

			MyBase.New(Schema)

		End Sub

		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)

			MyBase.New(info, context)

		End Sub

#End Region

#Region "  Property Accessors  "

		Public Overridable ReadOnly Property CustomerRelatedDocumentId() As Long Implements IUserDefinedObnoraViewPrdAttacheddocs.CustomerRelatedDocumentId

			Get

				' Under Option Strict Off, CType turns Nothing into 0 for a Long, while a value
				' that cannot be converted raises InvalidCastException.
				Return CType(Me.Getter("CustomerRelatedDocumentId"), Long)

			End Get

		End Property

		Public Overridable ReadOnly Property MasterCustomerId() As String Implements IUserDefinedObnoraViewPrdAttacheddocs.MasterCustomerId

			Get

				Return CType(Me.Getter("MasterCustomerId"), String)

			End Get

		End Property

		Public Overridable ReadOnly Property SubcustomerId() As Integer Implements IUserDefinedObnoraViewPrdAttacheddocs.SubcustomerId

			Get

				Return CType(Me.Getter("SubcustomerId"), Integer)

			End Get

		End Property

		Public Overridable ReadOnly Property RelatedDocumentCode() As String Implements IUserDefinedObnoraViewPrdAttacheddocs.RelatedDocumentCode

			Get

				Return CType(Me.Getter("RelatedDocumentCode"), String)

			End Get

		End Property

		Public Overridable ReadOnly Property RelatedDocumentSubcode() As String Implements IUserDefinedObnoraViewPrdAttacheddocs.RelatedDocumentSubcode

			Get

				Return CType(Me.Getter("RelatedDocumentSubcode"), String)

			End Get

		End Property

		Public Overridable ReadOnly Property RelatedDocumentDescription() As String Implements IUserDefinedObnoraViewPrdAttacheddocs.RelatedDocumentDescription

			Get

				Return CType(Me.Getter("RelatedDocumentDescription"), String)

			End Get

		End Property

		Public Overridable ReadOnly Property RelatedDocumentPath() As String Implements IUserDefinedObnoraViewPrdAttacheddocs.RelatedDocumentPath

			Get

				Return CType(Me.Getter("RelatedDocumentPath"), String)

			End Get

		End Property

		''' <summary>
		''' RelatedDocumentDate is not required in the schema; if Getter returns Nothing, CType
		''' yields Date's default value rather than an error.
		''' </summary>
		Public Overridable ReadOnly Property RelatedDocumentDate() As Date Implements IUserDefinedObnoraViewPrdAttacheddocs.RelatedDocumentDate

			Get

				Return CType(Me.Getter("RelatedDocumentDate"), Date)

			End Get

		End Property

		Public Overridable ReadOnly Property RelatedDocumentYear() As String Implements IUserDefinedObnoraViewPrdAttacheddocs.RelatedDocumentYear

			Get

				Return CType(Me.Getter("RelatedDocumentYear"), String)

			End Get

		End Property

		Public Overridable ReadOnly Property AddedBy() As String Implements IUserDefinedObnoraViewPrdAttacheddocs.AddedBy

			Get

				Return CType(Me.Getter("AddedBy"), String)

			End Get

		End Property

		Public Overridable ReadOnly Property AddedOn() As Date Implements IUserDefinedObnoraViewPrdAttacheddocs.AddedOn

			Get

				Return CType(Me.Getter("AddedOn"), Date)

			End Get

		End Property

		Public Overridable ReadOnly Property ChangedBy() As String Implements IUserDefinedObnoraViewPrdAttacheddocs.ChangedBy

			Get

				Return CType(Me.Getter("ChangedBy"), String)

			End Get

		End Property

		Public Overridable ReadOnly Property ChangedOn() As Date Implements IUserDefinedObnoraViewPrdAttacheddocs.ChangedOn

			Get

				' ChangedOn is also not required in the schema, so the same Nothing-to-default
				' conversion applies if Getter returns Nothing.
				Return CType(Me.Getter("ChangedOn"), Date)

			End Get

		End Property

		Public Overridable ReadOnly Property ConcurrencyId() As Long Implements IUserDefinedObnoraViewPrdAttacheddocs.ConcurrencyId

			Get

				' ConcurrencyId is exposed for reading only; nothing in this class changes it.
				Return CType(Me.Getter("ConcurrencyId"), Long)

			End Get

		End Property

		Public Overridable ReadOnly Property Comments() As String Implements IUserDefinedObnoraViewPrdAttacheddocs.Comments

			Get

				Return CType(Me.Getter("Comments"), String)

			End Get

		End Property

		Public Overridable ReadOnly Property ProductId() As Long Implements IUserDefinedObnoraViewPrdAttacheddocs.ProductId

			Get

				' ProductId, together with CustomerRelatedDocumentId, is one of the two values the
				' collection's Fill filters on.
				Return CType(Me.Getter("ProductId"), Long)

			End Get

		End Property

#End Region

	End Class
End Namespace

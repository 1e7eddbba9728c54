' Represents one row of the view as a read-only item whose eight string properties each read their
' value through the base Getter by property name. The constructors forward to BusinessObject and
' create the item empty, tied to an owning collection with or without a DataRow, built from a
' schema, or restored from serialized data.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports System.Data

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedObnoraViewShptMymembers
	Inherits BusinessObject
	Implements IUserDefinedObnoraViewShptMymembers

	Public Sub New()
		MyBase.New()
	End Sub
	Public Sub New(ByVal Container As IBusinessObjectCollection)
		' Passes Nothing as the row, so the item is tied to its collection with no DataRow.
		MyBase.New(Container, Nothing)
	End Sub
	Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
		MyBase.New(Container, Row)
	End Sub
	Public Sub New(ByVal Schema As ISchema)
		MyBase.New(Schema)
	End Sub
	Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.New(info, context)
	End Sub

	Public Overridable ReadOnly Property CustomerId() As String Implements IUserDefinedObnoraViewShptMymembers.CustomerId
		Get
			' The key is the same text as this column's Name in the collection's InitializeSchema,
			' so renaming one means renaming the other.
			Return Getter("CustomerId")
		End Get
	End Property

	Public Overridable ReadOnly Property Organization() As String Implements IUserDefinedObnoraViewShptMymembers.Organization
		Get
			Return Getter("Organization")
		End Get
	End Property

	Public Overridable ReadOnly Property SiteCollection() As String Implements IUserDefinedObnoraViewShptMymembers.SiteCollection
		Get
			Return Getter("SiteCollection")
		End Get
	End Property

	Public Overridable ReadOnly Property SiteUrl() As String Implements IUserDefinedObnoraViewShptMymembers.SiteUrl
		Get
			Return Getter("SiteUrl")
		End Get
	End Property

	Public Overridable ReadOnly Property MilerelUserId() As String Implements IUserDefinedObnoraViewShptMymembers.MilerelUserId
		Get
			Return Getter("MilerelUserId")
		End Get
	End Property

	Public Overridable ReadOnly Property UserName() As String Implements IUserDefinedObnoraViewShptMymembers.UserName
		Get
			Return Getter("UserName")
		End Get
	End Property

	Public Overridable ReadOnly Property NetworkUserId() As String Implements IUserDefinedObnoraViewShptMymembers.NetworkUserId
		Get
			Return Getter("NetworkUserId")
		End Get
	End Property

	''' <summary>
	''' None of the properties has a setter, in line with a schema that is mapped to a database
	''' view.
	''' </summary>
	Public Overridable ReadOnly Property Subsidiary() As String Implements IUserDefinedObnoraViewShptMymembers.Subsidiary
		Get
			Return Getter("Subsidiary")
		End Get
	End Property
End Class
End Namespace

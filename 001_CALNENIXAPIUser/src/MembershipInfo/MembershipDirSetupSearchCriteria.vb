' Declares the membership directory setup search classes: MembershipDirSetupSearches extends the
' Generated class, and MembershipDirSetupSearch extends the Base class. Each constructor forwards
' to MyBase.New unchanged. The plural class's InitializeSchema override keeps the base setup and
' then marks the schema's database object as a table.
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Core

Namespace MembershipInfo
''' <summary>
''' Restated because Serializable is not inherited; without it instances of this subclass would not
''' be serializable.
''' </summary>
<Serializable()> _
Public Class MembershipDirSetupSearches
	Inherits CALNENIX.API.Generated.MembershipInfo.MembershipDirSetupSearches


#Region " Constructor "

	''' <summary>
	''' Default constructor
	''' </summary>
	''' <remarks></remarks>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Read constructor that takes orgid and orgunitid
	''' </summary>
	''' <param name="OrgId"></param>
	''' <param name="OrgUnitId"></param>
	''' <remarks></remarks>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

	End Sub

	''' <summary>
	''' Read constructor that groups membershipdirsetupsearchcriterias on name, and sets the ParentObject
	''' </summary>
	''' <param name="Name"></param>
	''' <param name="ParentObject"></param>
	''' <remarks></remarks>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
	End Sub

#End Region

#Region " Serialization "

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        ' The base runs first and this line runs after it, so Table is the database object type
        ' left in place.
        Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
    End Sub


End Class

<Serializable()> _
Public Class MembershipDirSetupSearch
	Inherits CALNENIX.API.Base.MembershipInfo.MembershipDirSetupSearch

#Region " Constructors "
	Public Sub New()
		MyBase.New()
	End Sub

	Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
		MyBase.New(Container)
	End Sub

	Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
		MyBase.New(Container, Row)
	End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Constructors are not inherited in Visual Basic, so the serialization overload is repeated to
    ''' reach the base with the same info and context.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

End Class

End Namespace

' Declares the membership directory setup types: MembershipDirSetupList and MembershipDirSetup,
' both extending classes in the Base MembershipInfo namespace. Every constructor forwards its
' arguments unchanged to the base. The list class overrides InitializeSchema, keeping the base
' setup and then setting the database object type to Table.
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Core

Namespace MembershipInfo
''' <summary>
''' Serializable is restated because the attribute does not flow from the base class to this derived
''' list.
''' </summary>
<Serializable()> _
Public Class MembershipDirSetupList
	Inherits CALNENIX.API.Base.MembershipInfo.MembershipDirSetupList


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
	''' Read constructor that groups membershipdirsetups on name, and sets the ParentObject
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
        ' Runs after the base initialisation, so Table overrides any database object type the base
        ' assigned.
        Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
    End Sub


End Class
<Serializable()> _
Public Class MembershipDirSetup
	Inherits CALNENIX.API.Base.MembershipInfo.MembershipDirSetup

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
    ''' Present because constructors are not inherited; it passes the serialized info and context
    ''' straight to the base constructor.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

End Class

End Namespace

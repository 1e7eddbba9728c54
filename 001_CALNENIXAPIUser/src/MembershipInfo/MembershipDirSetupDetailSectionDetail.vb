' Declares the detail rows beneath a membership directory setup detail section: a plural and a
' single class, each extending its Generated counterpart. All constructors forward their arguments
' untouched. The plural class's only added behaviour is InitializeSchema, which keeps the base
' setup and then marks the schema's database object type as a table.
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Core

Namespace MembershipInfo
''' <summary>
''' The Serializable flag is restated because it is not passed down from the base class.
''' </summary>
<Serializable()> _
Public Class MembershipDirSetupDetailSectionDetails
	Inherits CALNENIX.API.Generated.MembershipInfo.MembershipDirSetupDetailSectionDetails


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
    ''' Read constructor that groups MembershipDirSetupDetailSectionDetails on name, and sets the ParentObject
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
        ' Written after the base call, so Table replaces any database object type the base may
        ' have chosen.
        Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
    End Sub

End Class

<Serializable()> _
Public Class MembershipDirSetupDetailSectionDetail
    Inherits CALNENIX.API.Generated.MembershipInfo.MembershipDirSetupDetailSectionDetail

#Region " Constructors "
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Both arguments are passed to the base as they are; this class adds no validation of the
    ''' container or the row.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Constructors are not inherited, so this overload is declared again to hand the serialized
    ''' info and context to the base.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

End Class

End Namespace

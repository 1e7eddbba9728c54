' Declares membership dues schedule types, with both the plural and the single class extending
' Base MembershipInfo classes. Every constructor forwards its arguments to the base without
' change. The plural class's InitializeSchema override calls the base setup and then sets the
' schema's database object type to Table.
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Core

Namespace MembershipInfo
''' <summary>
''' The Serializable attribute is declared on this subclass because it is not inherited from the
''' base.
''' </summary>
<Serializable()> _
Public Class MembershipDuesSchedules
    Inherits CALNENIX.API.Base.MembershipInfo.MembershipDuesSchedules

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
    ''' Read constructor that groups membershipduesschedules on name, and sets the ParentObject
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
        ' This assignment comes after the base call, so Table overrides whatever database object
        ' type the base assigned.
        Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
    End Sub


End Class
<Serializable()> _
Public Class MembershipDuesSchedule
    Inherits CALNENIX.API.Base.MembershipInfo.MembershipDuesSchedule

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
    ''' Because constructors are not inherited, this overload is required for the subclass to take
    ''' part in serialization; info and context go to the base unchanged.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

End Class

End Namespace

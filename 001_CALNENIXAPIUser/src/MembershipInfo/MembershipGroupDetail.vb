' Declares four membership group types: MembershipGroups and MembershipGroup for groups, and
' MembershipGroupDetails and MembershipGroupDetail for their details. All four extend classes in
' the Base MembershipInfo namespace. Every constructor only forwards its arguments to MyBase.New.
' The two plural classes each override InitializeSchema in the same way, running the base setup
' and then setting the schema's database object type to Table.
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Core

Namespace MembershipInfo
''' <summary>
''' Serializable is declared here because the attribute is not inherited from the base class.
''' </summary>
<Serializable()> _
Public Class MembershipGroups
    Inherits CALNENIX.API.Base.MembershipInfo.MembershipGroups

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
    ''' Read constructor that groups membershipgroups on name, and sets the ParentObject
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
        ' Written after MyBase.InitializeSchema so that Table is the value the schema keeps.
        Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
    End Sub

End Class
''' <summary>
''' The single group class adds no members; its five overloads mirror the base constructors and pass
''' each argument through unchanged.
''' </summary>
<Serializable()> _
Public Class MembershipGroup
    Inherits CALNENIX.API.Base.MembershipInfo.MembershipGroup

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
    ''' Constructors are not inherited, so this overload must be repeated for the subclass to be
    ''' rebuilt from serialized info and context.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

End Class

''' <summary>
''' Like the groups class above, this details class repeats Serializable, because the attribute does
''' not carry over from its base.
''' </summary>
<Serializable()> _
Public Class MembershipGroupDetails
    Inherits CALNENIX.API.Base.MembershipInfo.MembershipGroupDetails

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
    ''' Read constructor that groups membershipgroupdetails on name, and sets the ParentObject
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
        ' The same ordering as in MembershipGroups: the base setup runs first, then Table is
        ' written last so it cannot be overridden by the base.
        Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
    End Sub

End Class
<Serializable()> _
Public Class MembershipGroupDetail
    Inherits CALNENIX.API.Base.MembershipInfo.MembershipGroupDetail

#Region " Constructors "
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' The container and row are given to the base as they are; no checks are made here, so null
    ''' handling rests with the base.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        ' Required because constructors are not inherited; the serialized info and context go
        ' straight to the base constructor.
        MyBase.New(info, context)
    End Sub

#End Region

End Class

End Namespace

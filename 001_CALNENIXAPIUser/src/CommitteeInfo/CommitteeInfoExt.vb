Imports System
Imports System.Data
Imports System.Runtime.Serialization

Imports CALNENIX.Shared.Helpers
Imports CALNENIX.API.Core
Imports CALNENIX.API.Core.SchemaConstants
Imports CALNENIX.API.Base

Namespace CommitteeInfo
#Region "CommitteeMembers Class"
    ''' <summary>
    ''' Collection of CommitteeMember items, mapped to a database table. Every type in this file
    ''' derives from the Base namespace rather than Generated, and Generated is not imported here.
    ''' </summary>
    <Serializable()> _
Public Class CommitteeMembers
        Inherits CALNENIX.API.Base.CommitteeInfo.CommitteeMembers

#Region " Class Constructors "
        Public Sub New()
            ' Do nothing 
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            ' Both ids pass to the base unchanged. Nothing or empty values are not rejected here.
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            ' Note: This signature is used by the Framework to programatically create
            ' subobjects.  Therefore, this signature should not be changed.
            MyBase.New(Name, ParentObject)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Only base state is restored. Fields added to this class would need restoring here
            ' too.
            MyBase.New(info, context)
        End Sub
#End Region

#Region " Schema Initialization "
        Protected Overrides Sub InitializeSchema()
            ' This runs before the table setting below, so that setting is applied last and the
            ' base cannot overwrite it.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class

#End Region

#Region "CommitteeMember Class"
    ''' <summary>
    ''' One committee member record. CommitteeMembers holds these.
    ''' </summary>
    <Serializable()> _
Public Class CommitteeMember
        Inherits CALNENIX.API.Base.CommitteeInfo.CommitteeMember

#Region " Class Constructors "

        Public Sub New()
            ' Do nothing
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            ' The row is handed on as is, with no check that it belongs to the committee member
            ' table.
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

    End Class
#End Region

#Region "CommitteeStructureDetails Class"
    ''' <summary>
    ''' Collection of CommitteeStructureDetail items, mapped to a database table.
    ''' </summary>
    <Serializable()> _
Public Class CommitteeStructureDetails
        Inherits CALNENIX.API.Base.CommitteeInfo.CommitteeStructureDetails
#Region " Class Constructors "
        Public Sub New()
            ' Do nothing 
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            ' Note: This signature is used by the Framework to programatically create
            ' subobjects.  Therefore, this signature should not be changed.
            MyBase.New(Name, ParentObject)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region " Schema Initialization "
        Protected Overrides Sub InitializeSchema()
            ' Keep the base call first so the table type assigned next is the one that stays.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class

#End Region

#Region "CommitteeStructureDetail Class"
    ''' <summary>
    ''' One committee structure detail record. CommitteeStructureDetails holds these.
    ''' </summary>
    <Serializable()> _
 Public Class CommitteeStructureDetail
        Inherits CALNENIX.API.Base.CommitteeInfo.CommitteeStructureDetail

#Region " Class Constructors "

        Public Sub New()
            ' Do nothing
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

    End Class
#End Region

#Region "CommitteeStructureMaster Class"
    ''' <summary>
    ''' The region label names the singular type, but this class is the collection of
    ''' CommitteeStructureMaster items.
    ''' </summary>
    <Serializable()> _
Public Class CommitteeStructureMasters
        Inherits CALNENIX.API.Base.CommitteeInfo.CommitteeStructureMasters
#Region " Class Constructors "
        Public Sub New()
            ' Do nothing 
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            ' Note: This signature is used by the Framework to programatically create
            ' subobjects.  Therefore, this signature should not be changed.
            MyBase.New(Name, ParentObject)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region " Schema Initialization "
        Protected Overrides Sub InitializeSchema()
            ' The base schema is built first, and only then is its object type set to a table.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class

#End Region

#Region " CommitteeStructureMaster Class "
    ''' <summary>
    ''' One committee structure master record. CommitteeStructureMasters holds these.
    ''' </summary>
    <Serializable()> _
Public Class CommitteeStructureMaster
        Inherits CALNENIX.API.Base.CommitteeInfo.CommitteeStructureMaster

#Region " Class Constructors "

        Public Sub New()
            ' Do nothing
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            ' The row goes to the base unchanged. Its columns are not checked here.
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

    End Class
#End Region

End Namespace

Imports System
Imports System.Data
Imports System.Runtime.Serialization

Imports CALNENIX.Shared.Helpers
Imports CALNENIX.API.Core
Imports CALNENIX.API.Core.SchemaConstants
Imports CALNENIX.API.Base
Imports CALNENIX.API.Generated

Namespace AwardInfo
#Region " AwardProgramSponsors Class "

    ''' <summary>
    ''' Collection of AwardProgramSponsor items, stored as a database table. Serializable only takes
    ''' effect if the inherited type is serializable as well.
    ''' </summary>
    <Serializable()> _
    Public Class AwardProgramSponsors
        Inherits CALNENIX.API.Generated.AwardInfo.AwardProgramSponsors

#Region " Class Constructors "
        Public Sub New()
            ' Do nothing 
        End Sub

        ''' <summary>
        ''' Both ids go to the base exactly as given. Nothing here rejects Nothing or empty values.
        ''' </summary>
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
        ''' <summary>
        ''' The base schema is built first, so the table setting below is applied last and the base
        ''' setup cannot replace it.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class

#End Region

#Region " AwardProgramSponsor "
    ''' <summary>
    ''' One sponsor item. It derives from the Base namespace, while its collection derives from
    ''' Generated.
    ''' </summary>
    <Serializable()> _
 Public Class AwardProgramSponsor
        Inherits CALNENIX.API.Base.AwardInfo.AwardProgramSponsor

#Region " Class Constructors "

        Public Sub New()
            ' Do nothing
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        ''' <summary>
        ''' The row goes to the base unchanged. Nothing here checks that its columns match this
        ''' item's schema.
        ''' </summary>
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

#Region " AwardReviewerScorings Class "
    ''' <summary>
    ''' Collection of AwardReviewerScoring items, set up the same way as AwardProgramSponsors.
    ''' </summary>
    <Serializable()> _
    Public Class AwardReviewerScorings
        Inherits CALNENIX.API.Generated.AwardInfo.AwardReviewerScorings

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
            ' Only the base state is restored. Any field added to this class would need restoring
            ' here as well.
            MyBase.New(info, context)
        End Sub
#End Region

#Region " Schema Initialization "
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class

#End Region

#Region " AwardReviewerScoring "
    ''' <summary>
    ''' One reviewer scoring item. Like AwardProgramSponsor, it derives from the Base namespace
    ''' rather than Generated.
    ''' </summary>
    <Serializable()> _
 Public Class AwardReviewerScoring
        Inherits CALNENIX.API.Base.AwardInfo.AwardReviewerScoring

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
End Namespace

' Subclasses the transcript program collection, from CALNENIX.API.Generated, and the program item,
' from CALNENIX.API.Base. Every constructor passes its arguments straight through to the matching
' base constructor. In schema setup, the collection first calls the base and then sets
' DatabaseObjectType to None; apart from that, the base classes supply all behavior.
Option Explicit On
Option Strict On


Imports CALNENIX.API
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base
Imports CALNENIX.API.Base.Validation

Namespace TranscriptInfo
    ''' <summary>
    ''' The collection can be constructed empty, for an organization and unit, named under a parent
    ''' object, or from serialized data.
    ''' </summary>
    <Serializable()> Public Class TranscriptPrograms
        Inherits CALNENIX.API.Generated.TranscriptInfo.TranscriptPrograms

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.new(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.new(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region " InitializeSchema "

        ''' <summary>
        ''' This collection does not reference a database object
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub InitializeSchema()
            ' This call must come before the assignment so that None is the value left once setup
            ' finishes.
            MyBase.InitializeSchema()
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.None
        End Sub

#End Region

    End Class
    <Serializable()> Public Class TranscriptProgram
        Inherits CALNENIX.API.Base.TranscriptInfo.TranscriptProgram

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.new(Container)
        End Sub

        ''' <summary>
        ''' Creates a program item around an existing DataRow as a member of the container.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.new(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.new(Schema)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

    End Class
End Namespace

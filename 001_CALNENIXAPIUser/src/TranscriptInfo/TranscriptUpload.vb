' Subclasses the transcript upload collection and upload item from
' CALNENIX.API.Base.TranscriptInfo. Every constructor forwards its arguments unchanged to the base
' constructor with the same signature. The collection's schema override calls the inherited setup
' and then sets the database object type to None; the base classes supply all other behavior.
Option Explicit On
Option Strict On

Imports CALNENIX.API
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base
Imports CALNENIX.API.Base.Validation

Namespace TranscriptInfo
    ''' <summary>
    ''' The Serializable attribute is not inherited, so this subclass declares it again.
    ''' </summary>
    <Serializable()> Public Class TranscriptUploads
        Inherits CALNENIX.API.Base.TranscriptInfo.TranscriptUploads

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
            ' The inherited schema setup must run before DatabaseObjectType is assigned, so that
            ' None remains the final value.
            MyBase.InitializeSchema()
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.None
        End Sub

#End Region

    End Class
    <Serializable()> Public Class TranscriptUpload
        Inherits CALNENIX.API.Base.TranscriptInfo.TranscriptUpload

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.new(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.new(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.new(Schema)
        End Sub

        ''' <summary>
        ''' This constructor must be declared here for deserialization, because VB does not pass
        ''' constructors down to subclasses.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


#End Region

    End Class
End Namespace

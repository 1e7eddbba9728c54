' Declares serializable map-object field collection and item types that extend the Base classes
' and only forward constructors. The collection's InitializeSchema first runs the base setup and
' then sets DatabaseObjectType to None, so the base cannot have the last say on that property for
' this collection.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace ApplicationInfo
    <Serializable()> _
      Public Class ApplicationSfMapObjectFields
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationSfMapObjectFields

        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Identifiers reach the base exactly as received; no null or empty handling here.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With
        End Sub

    End Class

    <Serializable()> _
      Public Class ApplicationSfMapObjectField
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationSfMapObjectField

        Public Sub New()
            MyBase.New()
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
        ''' <summary>
        ''' Deserialization constructor used by ISerializable formatters; each subclass needs its
        ''' own because constructors are not inherited.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class

End Namespace

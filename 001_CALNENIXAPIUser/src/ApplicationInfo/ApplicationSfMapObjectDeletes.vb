' Wraps the Generated collection and item for map-object deletes in serializable subclasses that
' redeclare each base constructor and forward its arguments in order. Neither class holds state.
' The collection's InitializeSchema override lets the base configure the schema, then sets
' DatabaseObjectType to None, which stays the final value because it is assigned last.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace ApplicationInfo
    <Serializable()> _
      Public Class ApplicationSfMapObjectDeletes
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationSfMapObjectDeletes

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
        ''' <summary>
        ''' Moving the base call after the With block would let the base's own DatabaseObjectType,
        ''' if it sets one, replace None.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With
        End Sub

    End Class

    <Serializable()> _
      Public Class ApplicationSfMapObjectDelete
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationSfMapObjectDelete

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        ''' <summary>
        ''' An explicit schema from the caller is passed through; no override in the item class
        ''' alters it.
        ''' </summary>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class
End Namespace

' Declares a serializable quick-help collection and item, both deriving from
' CALNENIX.API.Generated.ApplicationInfo rather than the Base layer used by some sibling types.
' The subclasses hold no state and only forward constructor arguments to the generated classes in
' order. The collection overrides InitializeSchema, running the generated setup first and then
' setting DatabaseObjectType to None so that assignment is final; the item keeps the base schema
' behaviour.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace ApplicationInfo
    <Serializable()> _
    Public Class ApplicationQuickHelpList
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationQuickHelpList

        ''' <summary>
        ''' Explicit parameterless constructor: once other overloads exist Visual Basic no longer
        ''' supplies one, and this keeps New() usable.
        ''' </summary>
        Public Sub New()

            MyBase.New()

        End Sub

        '*************************************************************************************************
        ' Name:	New
        ' Desc:	Public Constructor
        '*************************************************************************************************
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

            ' Identifiers are passed on as received; empty or null values get no special handling
            ' at this level.
            MyBase.New(OrgId, OrgUnitId)

        End Sub

        '*************************************************************************************************
        ' Name:	New
        ' Desc:	Public Constructor
        '*************************************************************************************************
        Public Sub New(ByVal Name As String, _
                ByVal ParentObject As IBusinessObject)

            MyBase.New(Name, ParentObject)

        End Sub

        '*************************************************************************************************
        ' Name: 	New
        ' Desc: 	Public Constructor
        '*************************************************************************************************
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Called by formatters that use ISerializable to rebuild the collection; info and
            ' context are forwarded unchanged so the base does the reading.
            MyBase.New(info, context)
        End Sub

        '*************************************************************************************************
        ' Name:	InitializeSchema
        ' Desc:	Initialize Schema
        '*************************************************************************************************
        Protected Overrides Sub InitializeSchema()

            ' Calling the generated setup before the With block lets None overwrite any object
            ' type it assigned; swapping the order would reverse that.
            MyBase.InitializeSchema()
            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With
        End Sub

    End Class

    ''' <summary>
    ''' SerializableAttribute does not flow from base to subclass, so the item needs its own.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationQuickHelp
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationQuickHelp

        '*************************************************************************************************
        ' Name:	New
        ' Desc:	Public Constructor
        '*************************************************************************************************
        Public Sub New()

            MyBase.New()

        End Sub

        '*************************************************************************************************
        ' Name:	New
        ' Desc:	Public Constructor
        '*************************************************************************************************
        Public Sub New(ByVal Container As IBusinessObjectCollection)

            ' The owning collection arrives as the IBusinessObjectCollection interface and is
            ' forwarded without a type check.
            MyBase.New(Container)

        End Sub

        '*************************************************************************************************
        ' Name:	New
        ' Desc:	Public Constructor
        '*************************************************************************************************
        Public Sub New(ByVal Container As IBusinessObjectCollection, _
                ByVal Row As DataRow)

            ' Container and row keep their order on the way to the base; nothing here reads the
            ' row.
            MyBase.New(Container, Row)

        End Sub

        '*************************************************************************************************
        ' Name:	New
        ' Desc:	Public Constructor
        '*************************************************************************************************
        Public Sub New(ByVal Schema As ISchema)

            MyBase.New(Schema)

        End Sub
        '*************************************************************************************************
        ' Name: 	New
        ' Desc: 	Public Constructor
        '*************************************************************************************************
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class
End Namespace

' Declares serializable subclasses of the Base resource collection and resource item that only
' forward constructor arguments to the base and hold no fields. The collection's InitializeSchema
' runs the base version first and then sets DatabaseObjectType to None, so that value is the one
' the collection's schema keeps.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace ApplicationInfo
    <Serializable()> _
      Public Class ApplicationResources
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationResources

        ''' <summary>
        ''' Needed explicitly because declaring the other constructors removes Visual Basic's
        ''' implicit parameterless one.
        ''' </summary>
        Public Sub New()

            MyBase.New()

        End Sub

        '*************************************************************************************************
        ' Name:		New
        ' Desc:	Public Constructor
        '*************************************************************************************************
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

            ' OrgId and OrgUnitId are forwarded as given, with no null or empty check here.
            MyBase.New(OrgId, OrgUnitId)

        End Sub

        '*************************************************************************************************
        ' Name:		New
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
            ' Deserialization entry used by ISerializable formatters; it must be redeclared since
            ' constructors are not inherited.
            MyBase.New(info, context)
        End Sub

        '*************************************************************************************************
        ' Name:		InitializeSchema
        ' Desc:	Initialize Schema
        '*************************************************************************************************
        Protected Overrides Sub InitializeSchema()

            ' Base first, override second: any DatabaseObjectType the base sets is replaced by
            ' None below, which reversing the calls would undo.
            MyBase.InitializeSchema()
            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub
    End Class

    '*****************************************************************************************************************
    'APPLICATION RESOURCE CLASS
    '*****************************************************************************************************************
    <Serializable()> _
      Public Class ApplicationResource
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationResource
        ''' <summary>
        ''' Item constructors match the base overloads one for one, so every creation path shown for
        ''' the base stays open on this type.
        ''' </summary>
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
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class

End Namespace

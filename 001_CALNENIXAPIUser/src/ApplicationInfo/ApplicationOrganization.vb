' Extends the base organization collection and item with a user-defined child collection of
' service codes. The collection's InitializeSchema registers that child collection as a list
' property named UserDefinedMelsalinServiceCodes, keyed on OrganizationId. The item exposes it
' through a read-only property that fetches it from Getter by that same name. The schema entry and
' the property must therefore keep identical name strings, so a rename has to change both places.
Option Explicit On

Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.FKL
Imports CALNENIX.Enumerations

Namespace ApplicationInfo

    <Serializable()> _
    Public Class ApplicationOrganizations
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationOrganizations

#Region " Constructors "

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

#End Region ' Constructors

#Region " Public Methods "

#End Region ' Public Methods

#Region " Help Methods "

#End Region ' Help Methods

#Region " Custom Schema "

        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Schema
                'DatabaseObjectType Parameters
                .DatabaseObjectType = DatabaseObjectTypeEnum.Undefined

                ' Describes the child collection. Its element type and the relationship's target
                ' interface are the same interface, and both occurrence bounds are set to zero, as
                ' in the other user-defined lists.
                Dim oServiceCodesInfo As New ListPropertyInfo
                With oServiceCodesInfo
                    .Name = "UserDefinedMelsalinServiceCodes"
                    .Type = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinServiceCodes)
                    .PropertyType = PropertyTypeEnum.ChildCollection
                    .IsValueType = False
                    .Relationship.TargetCollectionInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinServiceCodes)
                    .Relationship.MinOccurs = 0
                    .Relationship.MaxOccurs = 0
                    ' Single key pair: the parent's OrganizationId is matched to the child's
                    ' OrganizationId and flagged ParentToChild. For example, an organization with
                    ' OrganizationId 42 is tied to service code rows whose OrganizationId is 42.
                    .Relationship.Add(New RelationshipPair("OrganizationId", "OrganizationId", True, ValuePropogationFlags.ParentToChild))
                    .Relationship.RelationshipType = RelationshipTypeEnum.Aggregation
                    .AccessModifier = AccessModifiers.Public
                End With
                ' Only after this Add does the schema contain the name that the item's property
                ' passes to Getter.
                .Add(oServiceCodesInfo)
            End With
        End Sub

#End Region ' Custom Schema

    End Class

    <Serializable()> _
    Public Class ApplicationOrganization
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationOrganization

#Region " Constructors "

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

#End Region ' Constructors


#Region " Public Methods "

#End Region ' Public Methods

#Region " Properties "
        <BindableAttribute(True)> _
        Public Overridable ReadOnly Property UserDefinedMelsalinServiceCodes() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinServiceCodes
            Get
                ' Reads by the schema name and casts to the interface. CType throws if the stored
                ' object does not implement that interface, and a Nothing result passes through as
                ' Nothing.
                Return CType(Getter("UserDefinedMelsalinServiceCodes"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinServiceCodes)
            End Get
        End Property

#End Region ' Properties

    End Class

End Namespace

' Extends the base product rate code collection and item with a child collection of user-defined
' product rate roles. The collection's InitializeSchema appends a list property named
' UserDefinedMelsalinProductRateRoles whose relationship carries three key fields from the rate
' code to its children. The item exposes that list as a read-only property read from Getter by the
' same name. Constructors only forward to the base classes.
Option Explicit On

Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.FKL
Imports CALNENIX.Enumerations

Namespace ProductInfo

    <Serializable()> _
    Public Class ProductRateCodes
        Inherits CALNENIX.API.Base.ProductInfo.ProductRateCodes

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
            ' Runs the inherited schema setup before adding to it. The new list property is then
            ' appended to the base properties, and the database object type set below is the final
            ' value.
            MyBase.InitializeSchema()

            With Schema
                'DatabaseObjectType Parameters
                .DatabaseObjectType = DatabaseObjectTypeEnum.Undefined

                Dim oRateRolesInfo As New ListPropertyInfo
                With oRateRolesInfo
                    .Name = "UserDefinedMelsalinProductRateRoles"
                    .Type = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinProductRateRoles)
                    .PropertyType = PropertyTypeEnum.ChildCollection
                    .IsValueType = False
                    .Relationship.TargetCollectionInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinProductRateRoles)
                    .Relationship.MinOccurs = 0
                    .Relationship.MaxOccurs = 0
                    ' Three key pairs, each mapping a parent field to the child field of the same
                    ' name and flagged ParentToChild. For example, a rate code with ProductId 10,
                    ' RateStructure S and RateCode R is tied to its rate roles through all three
                    ' of those values.
                    .Relationship.Add(New RelationshipPair("ProductId", "ProductId", True, ValuePropogationFlags.ParentToChild))
                    .Relationship.Add(New RelationshipPair("RateStructure", "RateStructure", True, ValuePropogationFlags.ParentToChild))
                    .Relationship.Add(New RelationshipPair("RateCode", "RateCode", True, ValuePropogationFlags.ParentToChild))
                    .Relationship.RelationshipType = RelationshipTypeEnum.Aggregation
                    .AccessModifier = AccessModifiers.Public
                End With
                ' The item's UserDefinedMelsalinProductRateRoles property depends on this entry
                ' existing under exactly the name set above.
                .Add(oRateRolesInfo)
            End With
        End Sub

#End Region ' Custom Schema

    End Class

    <Serializable()> _
    Public Class ProductRateCode
        Inherits CALNENIX.API.Base.ProductInfo.ProductRateCode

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
        Public Overridable ReadOnly Property UserDefinedMelsalinProductRateRoles() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinProductRateRoles
            Get
                ' Returns the child list cast to its interface. A Nothing result stays Nothing,
                ' while an object of another type makes CType throw InvalidCastException.
                Return CType(Getter("UserDefinedMelsalinProductRateRoles"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinProductRateRoles)
            End Get
        End Property

#End Region ' Properties

    End Class

End Namespace

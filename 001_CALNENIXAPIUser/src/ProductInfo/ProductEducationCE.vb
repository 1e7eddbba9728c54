' Extends the base product education CE collection and item with a child collection of
' user-defined product education codes. InitializeSchema on the collection registers the child
' list under the name UserDefinedProductEducationCodes with a two-part key. The item's read-only
' property retrieves that list from Getter using the same name, so the two strings must stay
' identical. Nothing else is added beyond constructors that forward to the base.
Option Explicit On

Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.FKL
Imports CALNENIX.Enumerations

Namespace ProductInfo

    <Serializable()> _
    Public Class ProductEducationCEs
        Inherits CALNENIX.API.Base.ProductInfo.ProductEducationCEs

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

                ' List property for the child codes. The element type and the relationship's
                ' target interface are set to the same interface, and the occurrence bounds are
                ' both set to zero, matching the other user-defined lists.
                Dim oEducationCodesInfo As New ListPropertyInfo
                With oEducationCodesInfo
                    .Name = "UserDefinedProductEducationCodes"
                    .Type = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedProductEducationCodes)
                    .PropertyType = PropertyTypeEnum.ChildCollection
                    .IsValueType = False
                    .Relationship.TargetCollectionInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedProductEducationCodes)
                    .Relationship.MinOccurs = 0
                    .Relationship.MaxOccurs = 0
                    ' Two key pairs, each mapping a parent field to the child field of the same
                    ' name, both flagged ParentToChild. The child list is therefore tied to its
                    ' parent through ProductId and CECreditTypeCode together, for example
                    ' ProductId 7 with credit type code X.
                    .Relationship.Add(New RelationshipPair("ProductId", "ProductId", True, ValuePropogationFlags.ParentToChild))
                    .Relationship.Add(New RelationshipPair("CECreditTypeCode", "CECreditTypeCode", True, ValuePropogationFlags.ParentToChild))
                    .Relationship.RelationshipType = RelationshipTypeEnum.Aggregation
                    .AccessModifier = AccessModifiers.Public
                End With
                .Add(oEducationCodesInfo)
            End With
        End Sub

#End Region ' Custom Schema

    End Class

    <Serializable()> _
    Public Class ProductEducationCE
        Inherits CALNENIX.API.Base.ProductInfo.ProductEducationCE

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
        Public Overridable ReadOnly Property UserDefinedProductEducationCodes() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedProductEducationCodes
            Get
                ' Fetches by the name registered in the schema and casts to the codes interface.
                ' Renaming the schema entry without changing this string breaks the lookup.
                Return CType(Getter("UserDefinedProductEducationCodes"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedProductEducationCodes)
            End Get
        End Property

#End Region ' Properties

    End Class

End Namespace

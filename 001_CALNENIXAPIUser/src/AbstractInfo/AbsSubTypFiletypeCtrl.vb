' Wraps the generated file type control collection and item in classes that add only forwarding
' constructors and, on the collection, a schema override. The constructors pass every argument
' through unchanged, so the base types decide how containers, rows and schemas are attached.
' InitializeSchema builds the inherited schema and then sets its database object type, which is
' the only schema change made here.
Option Explicit On

Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.FKL
Imports CALNENIX.Enumerations

Namespace AbstractInfo

    <Serializable()> _
    Public Class AbstractCallSubmissionTypeFileTypeControls
        Inherits CALNENIX.API.Generated.AbstractInfo.AbstractCallSubmissionTypeFileTypeControls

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
            End With
        End Sub

#End Region ' Custom Schema

    End Class

    ''' <summary>
    ''' Unlike the item classes beside it, this item derives directly from the generated class
    ''' rather than a base-layer class, so it takes its members from the generated code.
    ''' </summary>
    <Serializable()> _
    Public Class AbstractCallSubmissionTypeFileTypeControl
        Inherits CALNENIX.API.Generated.AbstractInfo.AbstractCallSubmissionTypeFileTypeControl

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


    End Class

End Namespace

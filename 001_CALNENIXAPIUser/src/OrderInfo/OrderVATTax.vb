' Declares the VAT tax pair over Base namespace types. OrderVATTaxes, constructed from
' organization ids or a name and a parent object, sets its schema's database object type to None
' after the base setup. OrderVATTax only forwards its container, DataRow, schema and serialization
' constructors.
Imports System
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base
Imports System.Runtime.Serialization

Namespace OrderInfo

    <Serializable()> Public Class OrderVATTaxes
        Inherits Base.OrderInfo.OrderVATTaxes

        Public Sub New()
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
        ''' Calling the base first preserves the inherited schema configuration, and assigning
        ''' DatabaseObjectType after it makes sure None is the value that remains.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    <Serializable()> Public Class OrderVATTax
        Inherits Base.OrderInfo.OrderVATTax


        Public Sub New()
        End Sub

        ''' <summary>
        ''' Ties the item to an IBusinessObjectCollection container, which the base receives.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub


        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub


        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class

End Namespace

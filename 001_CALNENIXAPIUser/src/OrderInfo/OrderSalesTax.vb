' Defines the sales tax pair as serializable subclasses of Base namespace types. OrderSalesTaxes
' is built from organization ids or a name and a parent object. OrderSalesTax is built from a
' container, a container and a DataRow, or a schema. Only the plural class changes anything,
' setting its schema's database object type to None after the base initialization.
Imports System
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base

Namespace OrderInfo

    <Serializable()> Public Class OrderSalesTaxes
        Inherits Base.OrderInfo.OrderSalesTaxes


        Public Sub New()
        End Sub


        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' MyBase.InitializeSchema runs first so that the None value set afterward is not replaced
        ''' by the base.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    <Serializable()> Public Class OrderSalesTax
        Inherits Base.OrderInfo.OrderSalesTax

        Public Sub New()
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub


        ''' <summary>
        ''' The DataRow is passed through with the container; this class keeps no reference of its
        ''' own.
        ''' </summary>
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

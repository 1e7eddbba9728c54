' Declares OrderSalesRepCustomer, a serializable item-side class over the Generated type that only
' forwards its five constructors to the base.
Imports System
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base

Namespace OrderInfo
    <Serializable()> Public Class OrderSalesRepCustomer
        Inherits CALNENIX.API.Generated.OrderInfo.OrderSalesRepCustomer

        Public Sub New()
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
        ''' Deserialization overload forwarded to the base so state stored in SerializationInfo can
        ''' be restored.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class
End Namespace

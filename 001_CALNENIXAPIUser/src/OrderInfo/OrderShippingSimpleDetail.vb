' Declares the shipping simple detail pair, both over Base namespace types. The plural class
' accepts organization and unit ids, or a name with a parent IBusinessObject, and marks its schema
' with DatabaseObjectTypeEnum.None after base initialization. The item class accepts a container,
' a container and a DataRow, or an ISchema.
Imports System
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base
Imports System.Runtime.Serialization

Namespace OrderInfo

    <Serializable()> Public Class OrderShippingSimpleDetails
        Inherits Base.OrderInfo.OrderShippingSimpleDetails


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
        ''' This ordering keeps the base schema setup intact and makes None the final database
        ''' object type.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    <Serializable()> Public Class OrderShippingSimpleDetail
        Inherits Base.OrderInfo.OrderShippingSimpleDetail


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
        ''' Forwards the serialized state to the base so a formatter can rebuild this subclass.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

End Namespace

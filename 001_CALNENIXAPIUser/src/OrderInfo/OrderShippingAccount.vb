' Declares the shipping account pair, both extending Generated types and adding no fields. The
' plural class is built from organization ids or a name and a parent object, and it changes its
' schema's database object type to None. The item class is built from a container, a container
' with a DataRow, or a schema.
Imports System
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base
Imports System.Runtime.Serialization

Namespace OrderInfo

    <Serializable()> Public Class OrderShippingAccounts
        Inherits Generated.OrderInfo.OrderShippingAccounts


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
        ''' Keeps everything the base schema setup does and then overrides only the database object
        ''' type.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    <Serializable()> Public Class OrderShippingAccount
        Inherits Generated.OrderInfo.OrderShippingAccount

        Public Sub New()
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub


        ''' <summary>
        ''' Overload that also takes a DataRow, which is given to the base along with the container.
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

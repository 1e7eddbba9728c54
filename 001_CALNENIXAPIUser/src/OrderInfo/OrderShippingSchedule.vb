' Declares the shipping schedule pair, both extending Base namespace types with no added members.
' OrderShippingSchedules changes its schema's database object type to None once the base schema is
' set up. OrderShippingSchedule forwards its container, DataRow, schema and serialization
' constructors to the base.
Imports System
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base
Imports System.Runtime.Serialization

Namespace OrderInfo

    <Serializable()> Public Class OrderShippingSchedules
        Inherits Base.OrderInfo.OrderShippingSchedules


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
        ''' The base schema setup runs first, so None replaces whatever type it assigned.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    <Serializable()> Public Class OrderShippingSchedule
        Inherits Base.OrderInfo.OrderShippingSchedule

        ''' <summary>
        ''' Explicit parameterless constructor, needed because other overloads are declared; it runs
        ''' the base default constructor.
        ''' </summary>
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


        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

End Namespace

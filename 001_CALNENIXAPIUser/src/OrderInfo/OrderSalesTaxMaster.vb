' Declares the sales tax master pair. OrderSalesTaxMasters extends the Generated type and
' OrderSalesTaxMaster the Base one, so the two draw inherited members from different layers.
' Constructors forward unchanged, and only the plural class overrides InitializeSchema, to mark
' DatabaseObjectTypeEnum.None.
Imports System
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base
Imports System.Runtime.Serialization

Namespace OrderInfo

    <Serializable()> Public Class OrderSalesTaxMasters
        Inherits Generated.OrderInfo.OrderSalesTaxMasters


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
        ''' Order matters: the base schema setup runs before DatabaseObjectType is assigned, which
        ''' leaves None as the final value.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    <Serializable()> Public Class OrderSalesTaxMaster
        Inherits Base.OrderInfo.OrderSalesTaxMaster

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
        ''' Matches the signature a formatter needs when restoring an ISerializable type, and hands
        ''' the stored state to the base.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

End Namespace

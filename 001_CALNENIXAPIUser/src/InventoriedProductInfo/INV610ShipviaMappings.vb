' Extends a generated collection type and a generated element type, each only by re-declaring
' constructors that forward their arguments unchanged. The collection also overrides
' InitializeSchema: base initialization runs first, then the schema's DatabaseObjectType is set to
' RelationalView, so that value is the one left in place.
Namespace InventoriedProductInfo
<Serializable()> _
Public Class INV610ShipviaMappings
    Inherits CALNENIX.API.Generated.InventoriedProductInfo.INV610ShipviaMappings

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)        
    End Sub

    Public Sub New(ByVal Name As String, _
             ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Constructors are not inherited, so the serialization-shaped constructor is declared again
    ''' here to be available on this type. Its info and context go to the base unchanged.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = Core.DatabaseObjectTypeEnum.RelationalView
        End With
    End Sub

End Class

<Serializable()> _
Public Class INV610ShipviaMapping
    Inherits CALNENIX.API.Generated.InventoriedProductInfo.INV610ShipviaMapping

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class
End Namespace

' Extends a base collection type and a base element type with constructor overloads that forward
' straight to the base, plus one override on the collection. That override calls the base
' InitializeSchema and then sets the schema's DatabaseObjectType to RelationalView, so the order
' of those two steps decides which value remains. The element adds no members, so its data is
' wholly held by the base.
Imports System.Data
Imports CALNENIX.API.Base
Imports CALNENIX.API.Core

Namespace InventoriedProductInfo
<Serializable()> _
Public Class InventoryProductDetails
    Inherits CALNENIX.API.Base.InventoriedProductInfo.InventoryProductDetails

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Both identifiers are passed through as given, with no check for empty or Nothing values.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, _
             ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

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
Public Class InventoryProductDetail
    Inherits CALNENIX.API.Base.InventoriedProductInfo.InventoryProductDetail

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

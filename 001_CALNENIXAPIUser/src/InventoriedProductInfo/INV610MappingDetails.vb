' Pairs a collection subclass with its element subclass, both built on existing types and adding
' only constructors plus one override. The collection forwards its constructors unchanged. In
' schema setup it lets the base initialize first and then switches the database object type to
' RelationalView. The element forwards its five constructors the same way and keeps no data of its
' own, so null handling and row binding are whatever the base applies.
Namespace InventoriedProductInfo
<Serializable()> _
Public Class INV610MappingDetails
    Inherits CALNENIX.API.Generated.InventoriedProductInfo.INV610MappingDetails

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

''' <summary>
''' Repeated on the element class because SerializableAttribute does not pass to subclasses.
''' </summary>
<Serializable()> _
Public Class INV610MappingDetail
    Inherits CALNENIX.API.Base.InventoriedProductInfo.INV610MappingDetail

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

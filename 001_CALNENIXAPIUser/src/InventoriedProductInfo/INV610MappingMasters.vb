' Defines a collection type and an element type that extend base classes without adding fields.
' Every constructor in both passes its arguments on untouched, so construction rules, null
' handling and row binding are whatever the bases apply. The one change in behavior is the
' collection's InitializeSchema override, which marks the schema as RelationalView after base
' setup.
Namespace InventoriedProductInfo
<Serializable()> _
Public Class INV610MappingMasters
    Inherits CALNENIX.API.Generated.InventoriedProductInfo.INV610MappingMasters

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

<Serializable()> _
Public Class INV610MappingMaster
    Inherits CALNENIX.API.Base.InventoriedProductInfo.INV610MappingMaster

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Binds the new element to the given container and existing row purely through the base
    ''' constructor; nothing here reads the row.
    ''' </summary>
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

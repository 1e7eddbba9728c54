' Builds a collection subclass and an element subclass on base types; neither holds fields of its
' own. Constructors in both hand their arguments unchanged to the base overload with the same
' parameters. Because Visual Basic does not inherit constructors, this keeps each of those base
' overloads reachable from these types. The collection's schema is marked RelationalView after
' base initialization.
Imports System.Data
Imports CALNENIX.API.Base
Imports CALNENIX.API.Core

Namespace InventoriedProductInfo
<Serializable()> _
Public Class InventoryTransactions
    Inherits CALNENIX.API.Base.InventoriedProductInfo.InventoryTransactions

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
Public Class InventoryTransaction
    Inherits CALNENIX.API.Base.InventoriedProductInfo.InventoryTransaction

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

    ''' <summary>
    ''' The class declares no fields, so nothing beyond what the base stores needs restoring; info
    ''' and context go to the base unchanged.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class
End Namespace

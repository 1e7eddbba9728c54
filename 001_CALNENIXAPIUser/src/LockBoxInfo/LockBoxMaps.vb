' Adds a collection class and an element class on top of existing base types, neither holding
' state of its own. Each constructor re-declares a base overload and forwards its arguments, so
' callers can construct these types in the same ways as the bases. The collection's override marks
' its schema as RelationalView once base schema setup has finished.
Namespace LockBoxInfo
<Serializable()> _
Public Class LockBoxMaps
    Inherits CALNENIX.API.Generated.LockBoxInfo.LockBoxMaps

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)        
    End Sub

    ''' <summary>
    ''' Name and ParentObject are relayed unchanged; any link to the parent is made by the base.
    ''' </summary>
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
Public Class LockBoxMap
    Inherits CALNENIX.API.Base.LockBoxInfo.LockBoxMap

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

' Extends generated collection and element types without adding fields, validation or logic beyond
' construction. Every constructor delegates to the base constructor with matching parameters. The
' collection's InitializeSchema runs the generated setup before assigning RelationalView as the
' database object type, so the assignment takes precedence over any value set during that setup.
Namespace LockBoxInfo
<Serializable()> _
Public Class LockBoxHoldingMasters
    Inherits CALNENIX.API.Generated.LockBoxInfo.LockBoxHoldingMasters

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' No defaults are substituted here; whatever OrgId and OrgUnitId hold, including Nothing, is
    ''' passed to the base.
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
Public Class LockBoxHoldingMaster
    Inherits CALNENIX.API.Generated.LockBoxInfo.LockBoxHoldingMaster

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

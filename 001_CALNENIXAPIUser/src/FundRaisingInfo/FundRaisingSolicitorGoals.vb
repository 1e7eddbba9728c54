' Subclasses a generated collection type and forwards each constructor unchanged. It also
' overrides schema setup so that, once the base has built the schema, the schema is marked
' RelationalView.
Namespace FundRaisingInfo
<Serializable()> _
Public Class FundRaisingSolicitorGoals
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingSolicitorGoals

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
        ' Assigned after MyBase.InitializeSchema, so this value replaces whatever object type the
        ' base set.
        With Me.Schema
            .DatabaseObjectType = Core.DatabaseObjectTypeEnum.RelationalView
        End With
    End Sub

End Class
End Namespace

' Subclasses a base collection type and passes each constructor's arguments through unchanged. It
' overrides schema initialization to mark the schema's database object type as RelationalView.
Namespace FundRaisingInfo
<Serializable()> _
Public Class FundRaisingTeams
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingTeams

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Neither identifier is validated here, so empty or Nothing values go to the base untouched.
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
End Namespace

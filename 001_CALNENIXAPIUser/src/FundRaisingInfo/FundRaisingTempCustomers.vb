' Subclasses a generated collection type. Constructors forward unchanged, and schema
' initialization runs the base version first and then sets the database object type to
' RelationalView.
Namespace FundRaisingInfo
<Serializable()> _
Public Class FundRaisingTempCustomers
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingTempCustomers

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
        ' Calling the base first lets it build the schema; the assignment that follows then
        ' overrides any object type the base chose.
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = Core.DatabaseObjectTypeEnum.RelationalView
        End With
    End Sub

End Class
End Namespace

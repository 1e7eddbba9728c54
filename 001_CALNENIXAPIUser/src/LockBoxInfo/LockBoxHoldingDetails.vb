' Provides a collection subclass and an element subclass, each a pass-through over its base class.
' All constructors forward their arguments unchanged. Only the collection overrides a method:
' InitializeSchema calls the base first and then sets the database object type to RelationalView,
' leaving the other schema settings as the base made them.
Namespace LockBoxInfo
<Serializable()> _
Public Class LockBoxHoldingDetails
    Inherits CALNENIX.API.Base.LockBoxInfo.LockBoxHoldingDetails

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
''' SerializableAttribute is not inherited, so the element class carries its own.
''' </summary>
<Serializable()> _
Public Class LockBoxHoldingDetail
    Inherits CALNENIX.API.Base.LockBoxInfo.LockBoxHoldingDetail

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' The container and row reach the base untouched; this class reads and validates neither.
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

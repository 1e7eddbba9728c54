' Extends a base collection and a base element type, both only through constructors that forward
' unchanged, plus a schema override on the collection. That override keeps the base setup by
' calling it first, then sets the schema's database object type to RelationalView.
Namespace MiscellaneousInfo
<Serializable()> _
Public Class HotelBlockingRooms
    Inherits CALNENIX.API.Base.MiscellaneousInfo.HotelBlockingRooms

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' OrgId and OrgUnitId are not checked here, so empty strings or Nothing reach the base
    ''' unchanged.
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
Public Class HotelBlockingRoom
    Inherits CALNENIX.API.Base.MiscellaneousInfo.HotelBlockingRoom

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' The row is handed to the base exactly as received; nothing here copies or inspects it.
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

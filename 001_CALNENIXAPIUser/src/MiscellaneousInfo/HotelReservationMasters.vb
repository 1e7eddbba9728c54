' Provides collection and element classes layered on generated types. Each consists solely of
' constructors that call the base overload with the same arguments, except that the collection
' also overrides InitializeSchema. That override keeps the generated schema setup and then records
' RelationalView as the database object type, leaving the rest of the schema unchanged.
Namespace MiscellaneousInfo
<Serializable()> _
Public Class HotelReservationMasters
    Inherits CALNENIX.API.Generated.MiscellaneousInfo.HotelReservationMasters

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
Public Class HotelReservationMaster
    Inherits CALNENIX.API.Generated.MiscellaneousInfo.HotelReservationMaster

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
    ''' Constructors are not inherited in Visual Basic, so this serialization constructor has to be
    ''' declared on the element class itself; it just hands info and context to the base.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class
End Namespace

' Extends generated collection and element types without adding fields or behavior beyond one
' override. Every constructor delegates unchanged to the base overload with the same parameters.
' The collection's InitializeSchema runs the base setup, then marks the schema's database object
' type as RelationalView, so that assignment is the last word on the property.
Namespace MiscellaneousInfo
<Serializable()> _
Public Class HotelReservationSharings
    Inherits CALNENIX.API.Generated.MiscellaneousInfo.HotelReservationSharings

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)        
    End Sub

    ''' <summary>
    ''' The parent object and name go to the base as given; no null check happens here.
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
Public Class HotelReservationSharing
    Inherits CALNENIX.API.Generated.MiscellaneousInfo.HotelReservationSharing

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' No copy of the row is made here; the same DataRow reference goes to the base.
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

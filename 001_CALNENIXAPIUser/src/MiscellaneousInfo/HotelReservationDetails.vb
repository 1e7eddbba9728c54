' Extends generated collection and element types. Constructors on both sides only forward their
' arguments, so these classes add no state and impose no extra preconditions. The collection
' overrides InitializeSchema, running the generated schema setup first and then setting
' DatabaseObjectType to RelationalView. Reversing those two steps would let the base setup run
' last.
Namespace MiscellaneousInfo
<Serializable()> _
Public Class HotelReservationDetails
    Inherits CALNENIX.API.Generated.MiscellaneousInfo.HotelReservationDetails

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
''' SerializableAttribute is not inherited, so the element class is marked on its own even though
''' its base is serializable-shaped too.
''' </summary>
<Serializable()> _
Public Class HotelReservationDetail
    Inherits CALNENIX.API.Generated.MiscellaneousInfo.HotelReservationDetail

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

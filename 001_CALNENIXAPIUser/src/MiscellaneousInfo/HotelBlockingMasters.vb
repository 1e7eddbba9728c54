' Defines a collection subclass over a generated base and an element subclass over a base type.
' Neither class keeps fields, and every constructor delegates with the same arguments. The
' collection adds one step after the base schema initialization: it sets the database object type
' to RelationalView, which overrides any earlier value.
Namespace MiscellaneousInfo
<Serializable()> _
Public Class HotelBlockingMasters
    Inherits CALNENIX.API.Generated.MiscellaneousInfo.HotelBlockingMasters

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
''' Serializable is applied per class because the attribute does not carry over from the base type.
''' </summary>
<Serializable()> _
Public Class HotelBlockingMaster
    Inherits CALNENIX.API.Base.MiscellaneousInfo.HotelBlockingMaster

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

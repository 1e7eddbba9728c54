' Supplies a collection class and its element class as thin extensions of their bases. The
' collection forwards its constructors and overrides InitializeSchema to apply base setup first
' and then set the schema's DatabaseObjectType to RelationalView. The element forwards all five of
' its constructors and declares nothing else.
Namespace MiscellaneousInfo
<Serializable()> _
Public Class HotelBlockingBlocks
    Inherits CALNENIX.API.Generated.MiscellaneousInfo.HotelBlockingBlocks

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
Public Class HotelBlockingBlock
    Inherits CALNENIX.API.Base.MiscellaneousInfo.HotelBlockingBlock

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
    ''' Declared again because constructors are not inherited; the subclass needs its own copy of
    ''' this signature, which simply relays info and context to the base.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class
End Namespace

' Gives callers an AdvertisementContact type that adds no members or overrides to its generated
' base. Each constructor hands its arguments unchanged to the matching base constructor.
Namespace AdvertisingInfo
<Serializable()> _
Public Class AdvertisementContact
    Inherits CALNENIX.API.Generated.AdvertisingInfo.AdvertisementContact

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' VB does not inherit constructors, so the serialization overload is declared again here to
    ''' keep it on this subclass.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

End Class
End Namespace

' Subclasses a generated element type with no added state. Each constructor relays its arguments
' to the base constructor of the same shape.
Namespace FundRaisingInfo
<Serializable()> _
Public Class FundRaisingTempCustomer
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingTempCustomer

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
    ''' Needed on the subclass because constructors are not inherited; it simply relays info and
    ''' context to the base.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class
End Namespace

' Wraps a base element type without changes: every constructor hands its arguments to the base
' constructor of the same shape, and no fields or overrides are added.
Namespace FundRaisingInfo
<Serializable()> _
Public Class FundRaisingTeam
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingTeam

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' The DataRow is neither checked nor copied here; it reaches the base as given.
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

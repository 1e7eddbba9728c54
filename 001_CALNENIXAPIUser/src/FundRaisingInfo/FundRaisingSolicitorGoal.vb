' Subclasses a base business-object type without adding state or behavior. Each constructor hands
' its arguments unchanged to the base constructor with the same parameters.
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base

Namespace FundRaisingInfo
''' <summary>
''' SerializableAttribute is not inherited by subclasses, so it has to be applied here for instances
''' of this type to be serializable.
''' </summary>
<Serializable()> _
Public Class FundRaisingSolicitorGoal
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingSolicitorGoal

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

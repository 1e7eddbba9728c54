' Serializable business object whose only members are constructors. All of them forward to
' CALNENIX.API.Core.BusinessObject, which provides the data and behaviour for
' IUserDefinedSirRenewalsRunDate.
Namespace UserDefinedInfo
<Serializable()> Public Class UserDefinedSirRenewalsRunDate
  Inherits CALNENIX.API.Core.BusinessObject
    Implements IUserDefinedSirRenewalsRunDate


#Region " UserDefinedSirRenewalsRunDate Constructors "
  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
    ' Nothing is supplied as the row, so the base receives just the container and no DataRow.
    MyBase.New(Container, Nothing)
  End Sub

  Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
    MyBase.New(Container, Row)
  End Sub

  Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
    MyBase.New(Schema)
  End Sub

  ' This constructor is used during deserialization of an object
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub
#End Region

#Region " UserDefinedSirRenewalsRunDate Interface Class "

#End Region

End Class
End Namespace

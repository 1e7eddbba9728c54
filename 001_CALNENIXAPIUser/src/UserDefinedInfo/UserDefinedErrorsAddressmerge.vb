' Defines an item type adding no members; each constructor only hands its arguments to
' BusinessObject, which supplies all behavior.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> Public Class UserDefinedErrorsAddressmerge
   Inherits BusinessObject
   Implements IUserDefinedErrorsAddressmerge

#Region "Class Implementation"
   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   ''' Passes Nothing for the row, so the item is bound to its container but starts without a data
   ''' row.
   ''' </summary>
   Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container, Nothing)
   End Sub

   Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
      MyBase.New(Container, Row)
   End Sub

   Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
   End Sub

   Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
         ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
   End Sub
#End Region

End Class
End Namespace

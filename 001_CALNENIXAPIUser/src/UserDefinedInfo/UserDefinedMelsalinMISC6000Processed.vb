' Single record of the collection mapped to USR_MELSALIN_MISC6000_PROCESSED. It adds no fields or
' logic of its own, and each constructor passes its arguments to a BusinessObject constructor,
' which holds the data.
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedMelsalinMISC6000Processed
    Inherits BusinessObject
    Implements IUserDefinedMelsalinMISC6000Processed

    '---------------------------------------------------------------------
    ' IUserDefinedMelsalinMISC6000Processed
    '---------------------------------------------------------------------
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' Attaches to a container without a DataRow, passing Nothing for the row.
        MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)

    End Sub

End Class
End Namespace

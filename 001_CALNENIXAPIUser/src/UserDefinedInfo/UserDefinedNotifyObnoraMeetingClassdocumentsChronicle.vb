' Single record of the collection mapped to USR_NOTIFY_OBNORA_MTG_ClassDocuments_CHRONICLE. It
' defines nothing itself, and each constructor hands its arguments to a BusinessObject constructor
' that keeps the record's data.
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedNotifyObnoraMeetingClassdocumentsChronicle
    Inherits BusinessObject
    Implements IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle

    '---------------------------------------------------------------------
    ' IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle
    '---------------------------------------------------------------------
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' Container-only form: the base receives Nothing in place of a DataRow.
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

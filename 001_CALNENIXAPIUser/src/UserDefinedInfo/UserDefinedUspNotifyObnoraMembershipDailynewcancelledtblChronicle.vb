' Single record of the collection mapped to
' USR_USP_NOTIFY_OBNORA_MBR_DailyNewCancelledTbl_CHRONICLE. It defines no members beyond
' constructors, and each one forwards its arguments to a BusinessObject constructor that stores
' the data.
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle
    Inherits BusinessObject
    Implements IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle

    '---------------------------------------------------------------------
    ' IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle
    '---------------------------------------------------------------------
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Deserialization constructor, matching the signature that runtime serialization calls for a
    ''' Serializable type.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)

    End Sub

End Class
End Namespace

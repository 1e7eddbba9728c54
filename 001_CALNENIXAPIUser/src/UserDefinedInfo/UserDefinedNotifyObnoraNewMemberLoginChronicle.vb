' Single record of the collection mapped to USR_NOTIFY_OBNORA_NEW_MEMBER_LOGIN_CHRONICLE. It has
' no members beyond constructors, and each of them forwards to a BusinessObject constructor, which
' stores the data.
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedNotifyObnoraNewMemberLoginChronicle
    Inherits BusinessObject
    Implements IUserDefinedNotifyObnoraNewMemberLoginChronicle

    '---------------------------------------------------------------------
    ' IUserDefinedNotifyObnoraNewMemberLoginChronicle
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
    ''' Deserialization constructor, in the shape that runtime serialization expects for a
    ''' Serializable type.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)

    End Sub

End Class
End Namespace

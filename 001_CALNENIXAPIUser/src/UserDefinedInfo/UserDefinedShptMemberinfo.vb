' Single record of the collection mapped to USR_SHPT_MemberInfo. It holds no logic of its own, and
' each constructor passes its arguments straight to a BusinessObject constructor, which keeps the
' data.
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedShptMemberinfo
    Inherits BusinessObject
    Implements IUserDefinedShptMemberinfo

    '---------------------------------------------------------------------
    ' IUserDefinedShptMemberinfo
    '---------------------------------------------------------------------
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' Container-only form; the base gets Nothing for the DataRow.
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

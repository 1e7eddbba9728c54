' Supplies serializable subclasses for lookup-detail records: a collection built on the Generated
' layer and an item built on the Base layer. Neither adds fields; each constructor passes its
' arguments straight to the matching base overload. The collection's InitializeSchema overrides
' the base result by setting DatabaseObjectType to None after the base has run.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace ApplicationInfo
    <Serializable()> _
    Public Class ApplicationSfLookupDetails
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationSfLookupDetails

        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' No validation of the identifiers happens here; the base receives them exactly as passed.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With
        End Sub
    End Class

    <Serializable()> _
      Public Class ApplicationSfLookupDetail
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationSfLookupDetail
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        ''' <summary>
        ''' The caller's ISchema goes straight to the base, and the item declares no schema override
        ''' that could change it later.
        ''' </summary>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class
End Namespace

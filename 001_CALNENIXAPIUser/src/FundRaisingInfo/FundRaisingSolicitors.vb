' Declares a collection subclass and its element subclass, both thin layers that pass every
' constructor argument straight to the base. The collection changes only schema setup: after the
' base initializes the schema, its database object type is set to RelationalView. The element
' class adds nothing beyond constructors, so rows and container links are kept entirely by the
' base.
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base

Namespace FundRaisingInfo
<Serializable()> _
Public Class FundRaisingSolicitors
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingSolicitors


    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)        
    End Sub

    Public Sub New(ByVal Name As String, _
             ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Constructors are not inherited, so this serialization-shaped constructor is declared again
    ''' for the subclass to have it at all; info and context reach the base unchanged.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = Core.DatabaseObjectTypeEnum.RelationalView
        End With
    End Sub

End Class

<Serializable()> _
Public Class FundRaisingSolicitor
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingSolicitor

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

' Extends the base Customers class; each constructor here passes its arguments unchanged to the
' matching base constructor, so construction logic stays in the base class.
Imports Microsoft.VisualBasic
Imports System
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base
Imports CALNENIX.Shared
Imports System.Runtime.Serialization

Namespace CustomerInfo

  <Serializable()> _
  Partial Public Class Customers
    Inherits CALNENIX.API.Base.CustomerInfo.Customers

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Deserialization constructor: hands the SerializationInfo and StreamingContext straight to
    ''' the base so it can rebuild its own state.
    ''' </summary>
    Public Sub New( _
            ByVal info As SerializationInfo, _
            ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

  End Class


End Namespace

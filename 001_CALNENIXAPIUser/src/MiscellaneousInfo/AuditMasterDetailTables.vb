' Declares a serializable audit master-detail table collection over the Generated class whose
' constructors only forward their arguments to the base. Its InitializeSchema runs the base setup
' and then sets DatabaseObjectType to None, so that value is final.
Imports Microsoft.VisualBasic
Imports System
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace MiscellaneousInfo
  <Serializable()> _
      Public Class AuditMasterDetailTables
      Inherits CALNENIX.API.Generated.MiscellaneousInfo.AuditMasterDetailTables

      Public Sub New()
          MyBase.New()
      End Sub
      Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
          MyBase.New(OrgId, OrgUnitId)
      End Sub
      Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
          MyBase.New(Name, ParentObject)
      End Sub
      Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
          MyBase.New(info, context)
      End Sub
      ''' <summary>
      ''' Keep the base call first, or a base-assigned DatabaseObjectType would override None.
      ''' </summary>
      Protected Overrides Sub InitializeSchema()
          MyBase.InitializeSchema()
          With Me.Schema
              .DatabaseObjectType = DatabaseObjectTypeEnum.None
          End With
      End Sub

  End Class
End Namespace

' Derives serializable call-center business types from the core API's Base namespace: two
' collections and one item class, each forwarding every constructor unchanged to its base. The
' only added behavior is in the two collections' InitializeSchema overrides, which let the base
' build the schema first and then set its DatabaseObjectType to Base. Collections are built from
' an organization and org-unit pair, a name plus parent object, or serialized data. The item is
' built from a container collection, optionally with a DataRow, or from a schema.
Imports System
Imports System.Data

Imports CALNENIX.API.Core
Imports CALNENIX.API.Base 

Namespace CallCenterInfo 
'************************************************************
'Collection Object    - CallCenterParameters
'************************************************************
  <System.Serializable()> Public Class CallCenterParameters
    Inherits CALNENIX.API.Base.CallCenterInfo.CallCenterParameters

    ''' <summary>
    ''' No base call is written here, but Visual Basic inserts MyBase.New() itself, so the base
    ''' parameterless constructor still runs.
    ''' </summary>
    Public Sub New() 
    End Sub
    
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    ''' <summary>
    ''' Constructors are not inherited in Visual Basic, so this exact signature must exist on the
    ''' derived type for a formatter to restore it when the base implements ISerializable.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    ''' <summary>
    ''' The base setup runs first, so the assignment below is the last word on DatabaseObjectType
    ''' for this collection.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - CallCenterParameter
'************************************************************ 
  <System.Serializable()> Public Class CallCenterParameter
    Inherits CALNENIX.API.Base.CallCenterInfo.CallCenterParameter

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' This is the only item overload that hands the base an existing DataRow together with its
    ''' container.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
  End Class 
'************************************************************
'Collection Object    - CallCenterStaffAssignments
'************************************************************
  <System.Serializable()> Public Class CallCenterStaffAssignments
    Inherits CALNENIX.API.Base.CallCenterInfo.CallCenterStaffAssignments

    Public Sub New() 
    End Sub
    
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub 

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
 
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
 
End Namespace 

' Derives a serializable collection and its item type from the Generated metadata classes of the
' core API, with every constructor forwarding unchanged to the base. The collection's
' InitializeSchema override runs the base setup first and then sets the schema's
' DatabaseObjectType to Base.
Imports System
Imports System.Data

Imports CALNENIX.API.Core
Imports CALNENIX.API.Base 

Namespace MetaDataInfo 
'************************************************************
'Collection Object    - MetaDataRequiredFields
'************************************************************
  <System.Serializable()> Public Class MetaDataRequiredFields
    Inherits CALNENIX.API.Generated.MetaDataInfo.MetaDataRequiredFields

    ''' <summary>
    ''' The empty body still runs the Generated base's parameterless constructor through the
    ''' implicit MyBase.New() call.
    ''' </summary>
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
 
    ''' <summary>
    ''' The base setup runs first, so the next line's value replaces any DatabaseObjectType the
    ''' Generated base chose, and Me.Schema must already exist.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Base
    End Sub
 
 
  End Class 
'************************************************************
'Collection Object    - MetaDataRequiredField
'************************************************************ 
  <System.Serializable()> Public Class MetaDataRequiredField
    Inherits CALNENIX.API.Generated.MetaDataInfo.MetaDataRequiredField

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' This is the only overload that passes an existing DataRow to the base with its container.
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
 
End Namespace 

Imports System
Imports Core = CALNENIX.API.Core
Imports Base = CALNENIX.API.Base
Imports Generated = CALNENIX.API.Generated
Imports System.Data
Imports System.Runtime.Serialization
Imports Microsoft.VisualBasic

Namespace DigitalContentDeliveryInfo
  
	''' <summary>
	''' Business Class DigitalContentDeliverySendLogs 
	''' </summary>
	''' <remarks>
	''' Grouping class for the delivery send logs.
	''' </remarks>
  <Serializable()> _
  Public Class DigitalContentDeliverySendLogs
    Inherits Generated.DigitalContentDeliveryInfo.DigitalContentDeliverySendLogs

		''' <summary>
		''' This is explicit because declaring the other constructors removes the implicit
		''' parameterless one.
		''' </summary>
		Public Sub New()
		 MyBase.New()
		End Sub
		
		
		''' <summary>
		''' Initializes a new instance of the DigitalContentDeliverySendLogs class.
		''' </summary>
		''' <remarks>
		''' The constructor is  public so that it can be called directly.
		''' </remarks>
    ''' <param name="OrgId">OrganizationId. Required.</param>
    ''' <param name="OrgUnitId">OrgUnitId. Required.</param>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		 ' OrgId and OrgUnitId are documented as required, but nothing here checks them. Nothing
		 ' or empty values reach the base as given.
		 MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		''' <summary>
		''' Initializes a new instance of the DigitalContentDeliverySendLogs class.
		''' </summary>
		''' <remarks>
		''' The constructor is  public so that it can be called directly.
		''' </remarks>
		''' <param name="Name">Name. Required.</param>
		''' <param name="ParentObject">ParentObject. Required.</param>
		Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
		 ' Name and ParentObject are forwarded unchanged. A Nothing parent is not rejected at this
		 ' layer.
		 MyBase.New(Name, ParentObject)
		End sub

    ''' <summary>
    ''' Initializes a new instance of the DigitalContentDeliverySendLogs 
    ''' class for the serialization constructor.
    ''' </summary>
    ''' <param name="info">SerializationInfo. Required.</param>
    ''' <param name="context">StreamingContext. Required.</param>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
     ' Declared again because constructors are not inherited. The formatter needs this signature
     ' on DigitalContentDeliverySendLogs itself.
     MyBase.New(info, context)
    End sub

    ''' <summary>Initializes the schema for the objects.</summary>
    ''' <exclude />
    ''' <remarks>Sets the DatabaseObjectType to GroupBy which will not try to save this 
    ''' object.</remarks>
    Protected Overrides Sub InitializeSchema()
			' Base initialization runs first, then the GroupBy override, so the override is the
			' value that stays.
			MyBase.InitializeSchema()
			
			Dim _Schema As Core.ISchema
			
			_Schema = Me.Schema
			
			' The send logs list is a grouping and is never saved as its own object.
			_Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
    End sub
	
	End Class
 
	''' <summary>
	''' Business Class DigitalContentDeliverySendLog 
	''' </summary>
	<Serializable()> _
	Public Class DigitalContentDeliverySendLog
    Inherits Generated.DigitalContentDeliveryInfo.DigitalContentDeliverySendLog

		Public Sub New()
		 MyBase.New()
		End Sub
		
    ''' <summary>Initializes a new instance of the DigitalContentDeliverySendLog class.</summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
		Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
		 MyBase.New(Container)
		End Sub


    ''' <summary>
    ''' Initializes a new instance of the DigitalContentDeliverySendLog class.
    ''' </summary>
    ''' <param name="Container">Container. Required.</param>
    ''' <param name="Row">Row of data. Required.</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
			' Row provides the log entry's values. It is passed on unchanged, without checks
			' against the schema.
			MyBase.New(Container , Row)
		End Sub

    ''' <summary>
    ''' Initializes a new instance of the DigitalContentDeliverySendLog class.
    ''' </summary>
    ''' <param name="Schema">Schema. Required.</param>
    Public Sub New(ByVal Schema As Core.ISchema)
			MyBase.New(Schema) 
    End Sub
	
    ''' <exclude />
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		 ' Required for deserialization of a single send log, since the base constructor is not
		 ' inherited.
		 MyBase.New(info, context)
		End Sub
	End Class

  ''' <summary>
  ''' Business Class DigitalContentDeliverySetupList 
  ''' </summary>
  ''' <remarks>
  ''' Grouping class for the digital content delivery system setup.
  ''' </remarks>
  <Serializable()> _
  Public Class DigitalContentDeliverySetupList
    Inherits Base.DigitalContentDeliveryInfo.DigitalContentDeliverySetupList

    Public Sub New()
     MyBase.New()
    End Sub


    ''' <summary>
    ''' Initializes a new instance of the DigitalContentDeliverySetupList class.
    ''' </summary>
    ''' <remarks>
    ''' The constructor is  public so that it can be called directly.
    ''' </remarks>
    ''' <param name="OrgId">OrganizationId. Required.</param>
    ''' <param name="OrgUnitId">OrgUnitId. Required.</param>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
     ' The ids are documented as required but are forwarded without any check here.
     MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the DigitalContentDeliverySetupList class.
    ''' </summary>
    ''' <remarks>
    ''' The constructor is  public so that it can be called directly. 
    ''' </remarks>
    ''' <param name="Name">Name. Required.</param>
    ''' <param name="ParentObject">ParentObject. Required.</param>
    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
     MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the DigitalContentDeliverySetupList 
    ''' class for the serialization constructor.
    ''' </summary>
    ''' <param name="info">SerializationInfo. Required.</param>
    ''' <param name="context">StreamingContext. Required.</param>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
     ' Keep this constructor in step with the base signature so that deserialization of the setup
     ' list still works.
     MyBase.New(info, context)
    End Sub

    ''' <exclude />
    ''' <summary>
    ''' Overridable. Initializes the schema for the objects, overriding the 
    ''' function of the same name found in the base class object
    ''' that this object is inheritting from.
    ''' </summary>
    ''' <remarks>
    ''' Sets the DatabaseObjectType for the schema to a value of GroupBy for this 
    ''' grouping object (DigitalContentDeliverySetupList).
    ''' </remarks>
    Protected Overrides Sub InitializeSchema()
      ' Same order as the send logs list: base schema setup first, and GroupBy last so it is not
      ' overwritten.
      MyBase.InitializeSchema()

      Dim _Schema As Core.ISchema

      _Schema = Me.Schema

      ' The setup list groups setup records and is not saved itself.
      _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
    End Sub

  End Class

  ''' <summary>
  ''' Business Class DigitalContentDeliverySetup 
  ''' </summary>
  <Serializable()> _
  Public Class DigitalContentDeliverySetup
    Inherits Base.DigitalContentDeliveryInfo.DigitalContentDeliverySetup

    Public Sub New()
     MyBase.New()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the DigitalContentDeliverySetup class.
    ''' </summary>
    ''' <param name="Container">Container for this object instance. (Passed to parent.).</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
     MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the DigitalContentDeliverySetup class.
    ''' </summary>
    ''' <param name="Container">Container. Required.</param>
    ''' <param name="Row">Row of data. Required.</param>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
     MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the DigitalContentDeliverySetup class.
    ''' </summary>
    ''' <param name="Schema">Schema. Required.</param>
    Public Sub New(ByVal Schema As Core.ISchema)
     MyBase.New(Schema)
    End Sub

    ''' <exclude />
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      ' This constructor is needed to rebuild a DigitalContentDeliverySetup from serialized data.
      MyBase.New(info, context)
    End Sub

  End Class

End Namespace

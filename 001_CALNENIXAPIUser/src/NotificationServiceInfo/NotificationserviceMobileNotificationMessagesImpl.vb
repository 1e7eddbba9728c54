' Customizes notification-service business objects: mobile notification messages, notifications,
' alternate templates, details and footers. Each class forwards all its constructors unchanged to
' its same-named base type. Each plural type overrides InitializeSchema to run the base version
' and then set the schema's DatabaseObjectType to Undefined. Item types take the owning
' IBusinessObjectCollection and, optionally, a DataRow, and hand both on untouched. The base
' namespace varies from class to class, even within a pair.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base 
Imports CALNENIX.API.Generated
Imports CALNENIX.Shared.SharedGlobalDeclarations

Namespace NotificationServiceInfo
		
	''' <summary>
	''' Collection of mobile notification messages, derived from the Generated namespace. It carries
	''' its own Serializable attribute because the attribute is not inherited from the base.
	''' </summary>
	<Serializable()> _
	Public Class NotificationserviceMobileNotificationMessages
		Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceMobileNotificationMessages
		
		#Region " Methods to Customize NotificationserviceMobileNotificationMessagesImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' The organization identifiers are forwarded without any check, so validation, if any,
		''' happens only in the base.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' The base schema is built first and then DatabaseObjectType is set to Undefined.
			' Reversing the two would let any base value win.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for NotificationserviceMobileNotificationMessages. It also derives from the
	''' Generated namespace.
	''' </summary>
	<Serializable()> _
	Public Class NotificationserviceMobileNotificationMessage
		Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceMobileNotificationMessage
		
		#Region " Methods to Customize NotificationserviceMobileNotificationMessageImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		''' <summary>
		''' Container and Row go to the base in that order; this class reads no column itself.
		''' </summary>
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection of notifications, derived from CALNENIX.API.Base rather than Generated, with the
	''' same Undefined schema override.
	''' </summary>
	<Serializable()> _
	Public Class NotificationserviceNotifications
		Inherits CALNENIX.API.Base.NotificationServiceInfo.NotificationserviceNotifications
		
		#Region " Methods to Customize NotificationserviceNotificationsImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' Same order rule as every collection here: base setup first, then the single
			' override.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for NotificationserviceNotifications, on a CALNENIX.API.Base ancestor.
	''' </summary>
	<Serializable()> _
	Public Class NotificationserviceNotification
		Inherits CALNENIX.API.Base.NotificationServiceInfo.NotificationserviceNotification
		
		#Region " Methods to Customize NotificationserviceNotificationImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection of alternate templates, derived from CALNENIX.API.Base.
	''' </summary>
	<Serializable()> _
	Public Class NotificationserviceNotificationAlternateTemplates
		Inherits CALNENIX.API.Base.NotificationServiceInfo.NotificationserviceNotificationAlternateTemplates
		
		#Region " Methods to Customize NotificationserviceNotificationAlternateTemplatesImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' Only DatabaseObjectType changes after the base call; the rest of the schema is left
			' as the base built it.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for NotificationserviceNotificationAlternateTemplates. It derives from the
	''' Generated namespace although its collection derives from Base, so changes to the pair touch
	''' two base namespaces.
	''' </summary>
	<Serializable()> _
	Public Class NotificationserviceNotificationAlternateTemplate
		Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationAlternateTemplate
		
		#Region " Methods to Customize NotificationserviceNotificationAlternateTemplateImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection of notification details, derived from the Generated namespace.
	''' </summary>
	<Serializable()> _
	Public Class NotificationserviceNotificationDetails
		Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationDetails
		
		#Region " Methods to Customize NotificationserviceNotificationDetailsImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' Keeps the base-then-override order so Undefined is the value left in place.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for NotificationserviceNotificationDetails. It derives from CALNENIX.API.Base, not
	''' from Generated like its collection.
	''' </summary>
	<Serializable()> _
	Public Class NotificationserviceNotificationDetail
		Inherits CALNENIX.API.Base.NotificationServiceInfo.NotificationserviceNotificationDetail
		
		#Region " Methods to Customize NotificationserviceNotificationDetailImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection of notification footers, derived from CALNENIX.API.Base, with the same forwarding
	''' constructors and Undefined schema override as the other collection types.
	''' </summary>
	<Serializable()> _
	Public Class NotificationserviceNotificationFooters
		Inherits CALNENIX.API.Base.NotificationServiceInfo.NotificationserviceNotificationFooters
		
		#Region " Methods to Customize NotificationserviceNotificationFootersImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' The base call comes first, so the Undefined assignment below is final.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
End Namespace

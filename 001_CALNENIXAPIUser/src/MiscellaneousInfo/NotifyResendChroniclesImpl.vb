' Customizes the notify-resend chronicle collection and its item type, both derived from the
' Generated namespace. Every constructor forwards unchanged to the same-named base constructor.
' The collection overrides InitializeSchema to run the base version and then set the schema's
' DatabaseObjectType to Undefined.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base 
Imports CALNENIX.API.Generated
Imports CALNENIX.Shared.SharedGlobalDeclarations

Namespace MiscellaneousInfo
		
	<Serializable()> _
	Public Class NotifyResendChronicles
		Inherits CALNENIX.API.Generated.MiscellaneousInfo.NotifyResendChronicles
		
		#Region " Methods to Customize NotifyResendChroniclesImpl "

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
			' The base must run first; otherwise any DatabaseObjectType it sets would replace
			' Undefined.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for NotifyResendChronicles. It adds nothing beyond forwarding constructors, so row
	''' binding and deserialization stay in the Generated base.
	''' </summary>
	<Serializable()> _
	Public Class NotifyResendChronicle
		Inherits CALNENIX.API.Generated.MiscellaneousInfo.NotifyResendChronicle
		
		#Region " Methods to Customize NotifyResendChronicleImpl "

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
		
End Namespace

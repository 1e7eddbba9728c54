' Represents a list of opportunity objective items backed by the USR_OPP_OBJECTIVES table.
' InitializeClass fixes the collection name and resolves the concrete list and item types from
' their interfaces through App; InitializeSchema then describes each item property with its column
' and limits, and needs _ListInterface from that first step. Fill loads items by the four key
' values, while AddNew chains CreateNew, Add and the indexer to append one fresh item and hand it
' back. The shared PropertyDescriptors gives callers an item's property descriptors without
' needing an instance.
Option Strict Off
Option Explicit On
Imports System
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Collections.Generic

Namespace UserDefinedInfo
	<Serializable()> _
	Public Class UserDefinedOppObjectivees
		Inherits CALNENIX.API.Core.BusinessObjectCollection
		Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectivees

		'**** BEGIN CUSTOM CODE HERE ****
		Public Sub New()
			MyBase.New()
		End Sub
		#Region " OrgId, OrgUnitId Constructor "
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		#End Region
		#Region " Name, Parent Constructor "
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
		#End Region
		'**** END CUSTOM CODE HERE ****

		#Region " Constructor Taking Serialization Info and Context "
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
		#End Region

		#Region " Object Initialization "
		Protected Overrides Sub InitializeClass()
			' Only an empty Name is replaced, so a name that is already set when this runs, such
			' as one passed to the Name, Parent constructor, is kept.
			If Name.Length = 0 Then Name = "UserDefinedOppObjectivees"
			CALNENIXNamespace = CType(33, CALNENIX.Enumerations.NamespaceEnum)
			_ListInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectivees)
			' The concrete list and item types are looked up at run time from whatever App maps
			' each interface to, rather than being named in this class.
			_ListType = App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectives)
			_ItemType = App.GetAPITypeForInterface(_ItemInterface)
		End Sub
		#End Region

		#Region " IBusinessObjectCollection "

		#Region " Strongly Typed Access to Items Collection "
		Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectives Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectivees.Item
			Get
				' Out-of-range indexes return Nothing instead of throwing: with three items,
				' indexes -1 and 3 both give Nothing, while 0 to 2 each give an item.
				If nIndex >= 0 And nIndex < Me.Items.Count Then
					Return CType(MyBase.Item(nIndex), CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectives)
				Else
					Return Nothing
				End If
			End Get
		End Property
		#End Region

		#Region " Fill Method "
		Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Int32, ByVal OpportunityId As Int64, ByVal ObjectiveId As Int64) Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectivees.Fill
			' Resetting first stops conditions from an earlier Fill being combined with these; the
			' four values are the full key declared in InitializeSchema (KeyPosition 1 to 4), and
			' the parameterless base Fill then runs the load.
			Filter.Reset()
			Filter.Add("MasterCustomerId", MasterCustomerId)
			Filter.Add("SubcustomerId", SubcustomerId)
			Filter.Add("OpportunityId", OpportunityId)
			Filter.Add("ObjectiveId", ObjectiveId)

			Fill()
		End Sub
		#End Region

		#Region " Add Method "
		Public Overridable Overloads Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectives) As Integer Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectivees.Add
			MyBase.Add(Item)
			' Returns Count - 1 as the new item's position, which holds while the base appends at
			' the end: a list of 2 items grows to 3 and the call returns 2.
			Return Count - 1
		End Function
		#End Region

		#Region " AddNew Method "
		Public Overridable Overloads Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectives Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectivees.AddNew
			' CreateNew builds a detached item, Add appends it and returns its index, and Me(...)
			' reads it back through the Item property, so the caller gets the object now held by
			' the collection.
			Return Me(Add(CreateNew()))
		End Function
		#End Region

		#Region " CreateNew Method "
		Public Overloads Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectives Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectivees.CreateNew
			' BaseCreateNew does not put the item into this collection; the cast throws
			' InvalidCastException if the created object does not implement the item interface.
			Dim objItem As CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectives = CType(MyBase.BaseCreateNew, CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectives)
			' Stamps the current time on each new item, replacing the AddedOn default given in the
			' schema.
			objItem.AddedOn = Date.Now
			Return objItem
		End Function
		#End Region

		#Region " Remove Method "
		Public Overridable Overloads Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectives) Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectivees.Remove
			MyBase.Remove(Item)
		End Sub
		#End Region

		#End Region

		#Region " Schema "
		''' <summary>
		''' Builds the single schema for this collection; its Name comes from _ListInterface, so
		''' InitializeClass must already have run. Each property info ties an API property name to
		''' its column, and only the four key columns carry a nonzero KeyPosition, which gives their
		''' order in the key.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Dim objSchema As CALNENIX.API.Core.ISchema

			objSchema = New CALNENIX.API.Core.Schema
			objSchema.Name = _ListInterface.FullName
			objSchema.ItemCaption = "Opp Objectives"

			objSchema.TableName = "USR_OPP_OBJECTIVES"
			objSchema.DatabaseObjectType = CType(0, CALNENIX.API.Core.DatabaseObjectTypeEnum)
			Dim prop6 As CALNENIX.API.Core.StringValuePropertyInfo
			prop6 = New CALNENIX.API.Core.StringValuePropertyInfo
			With prop6
				.Name = "MasterCustomerId"
				.ColumnName = "MASTER_CUSTOMER_ID"
				.Type = GetType(String)
				.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
				.Caption = "Master Customer Id"
				.Description = "Master Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 1
				.AccessModifier = CType(1, CALNENIX.Enumerations.AccessModifiers)
				.MaxLength = 12
			End With
			objSchema.Add(prop6)
			Dim prop7 As CALNENIX.API.Core.IntegerValuePropertyInfo
			prop7 = New CALNENIX.API.Core.IntegerValuePropertyInfo
			With prop7
				.Name = "SubcustomerId"
				.ColumnName = "SUB_CUSTOMER_ID"
				.Type = GetType(Integer)
				.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
				.Caption = "Sub Customer Id"
				.Description = "Sub Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = CType(1, CALNENIX.Enumerations.AccessModifiers)
				' Sub customer ids are limited to 0 through 999 and start at 0; the Long ids below
				' allow up to 999999999999, twelve nines.
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999
			End With
			objSchema.Add(prop7)
			Dim prop8 As CALNENIX.API.Core.LongValuePropertyInfo
			prop8 = New CALNENIX.API.Core.LongValuePropertyInfo
			With prop8
				.Name = "OpportunityId"
				.ColumnName = "OPPORTUNITY_ID"
				.Type = GetType(Long)
				.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
				.Caption = "Opportunity Id"
				.Description = "Opportunity Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 3
				.AccessModifier = CType(1, CALNENIX.Enumerations.AccessModifiers)
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			objSchema.Add(prop8)
			Dim prop9 As CALNENIX.API.Core.LongValuePropertyInfo
			prop9 = New CALNENIX.API.Core.LongValuePropertyInfo
			With prop9
				.Name = "ObjectiveId"
				.ColumnName = "OBJECTIVE_ID"
				.Type = GetType(Long)
				.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
				.Caption = "Objective Id"
				.Description = "Objective Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 4
				.AccessModifier = CType(1, CALNENIX.Enumerations.AccessModifiers)
				' ObjectiveId is marked auto-numbered even though it is the fourth key part, and
				' Fill still takes it as a filter value.
				.IsAutoNumbered = True
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			objSchema.Add(prop9)
			Dim prop10 As CALNENIX.API.Core.DateValuePropertyInfo
			prop10 = New CALNENIX.API.Core.DateValuePropertyInfo
			With prop10
				.Name = "ObjectiveDate"
				.ColumnName = "OBJECTIVE_DATE"
				.Type = GetType(Date)
				.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
				.Caption = "Date"
				.Description = "Date"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CType(1, CALNENIX.Enumerations.AccessModifiers)
			End With
			objSchema.Add(prop10)
			Dim prop11 As CALNENIX.API.Core.CodePropertyInfo
			prop11 = New CALNENIX.API.Core.CodePropertyInfo
			With prop11
				.Name = "ObjectiveStatus"
				.ColumnName = "OBJECTIVE_STATUS"
				.Type = GetType(CALNENIX.API.Core.AppCode)
				.PropertyType = CType(1, CALNENIX.Enumerations.PropertyTypeEnum)
				.Caption = "Status"
				.Description = "Status"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CType(1, CALNENIX.Enumerations.AccessModifiers)
				' These two parameters pick the code list that ObjectiveStatus values come from:
				' subsystem USR, type OBJECTIVE_STATUS.
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "OBJECTIVE_STATUS", False))
			End With
			objSchema.Add(prop11)
			Dim prop12 As CALNENIX.API.Core.StringValuePropertyInfo
			prop12 = New CALNENIX.API.Core.StringValuePropertyInfo
			With prop12
				.Name = "Objective"
				.ColumnName = "OBJECTIVE"
				.Type = GetType(String)
				.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
				.Caption = "Objective"
				.Description = "Objective"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CType(1, CALNENIX.Enumerations.AccessModifiers)
				.MaxLength = 8000
			End With
			objSchema.Add(prop12)
			Dim prop13 As CALNENIX.API.Core.StringValuePropertyInfo
			prop13 = New CALNENIX.API.Core.StringValuePropertyInfo
			With prop13
				.Name = "AddedBy"
				' Property and column names differ for the audit fields (AddedBy to ADDOPER,
				' ChangedOn to MODDATE and so on), so the ColumnName entries, not the property
				' names, tie them to the table.
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CType(1, CALNENIX.Enumerations.AccessModifiers)
				.MaxLength = 20
			End With
			objSchema.Add(prop13)
			Dim prop14 As CALNENIX.API.Core.DateValuePropertyInfo
			prop14 = New CALNENIX.API.Core.DateValuePropertyInfo
			With prop14
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(Date)
				.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CType(1, CALNENIX.Enumerations.AccessModifiers)
				' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to
				' each row's own creation time.
				.DefaultValue = Date.Now
			End With
			objSchema.Add(prop14)
			Dim prop15 As CALNENIX.API.Core.StringValuePropertyInfo
			prop15 = New CALNENIX.API.Core.StringValuePropertyInfo
			With prop15
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				' Unlike AddedBy and AddedOn, ChangedBy and ChangedOn are not required, so an item
				' that has never been changed can leave them empty.
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CType(1, CALNENIX.Enumerations.AccessModifiers)
				.MaxLength = 20
			End With
			objSchema.Add(prop15)
			Dim prop16 As CALNENIX.API.Core.DateValuePropertyInfo
			prop16 = New CALNENIX.API.Core.DateValuePropertyInfo
			With prop16
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(Date)
				.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CType(1, CALNENIX.Enumerations.AccessModifiers)
			End With
			objSchema.Add(prop16)
			Dim prop17 As CALNENIX.API.Core.LongValuePropertyInfo
			prop17 = New CALNENIX.API.Core.LongValuePropertyInfo
			With prop17
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = CType(0, CALNENIX.Enumerations.PropertyTypeEnum)
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CType(1, CALNENIX.Enumerations.AccessModifiers)
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			objSchema.Add(prop17)
			Schemas.Add(objSchema)

		End Sub
		#End Region

		#Region " Shared Methods "
		''' <summary>
		''' Shadows hides the base shared method of the same name. The item type is resolved through
		''' App the same way InitializeClass does; if that type exposes a public shared
		''' PropertyDescriptors, including one inherited through FlattenHierarchy, its result is
		''' returned, otherwise TypeDescriptor reads the properties of the type itself.
		''' </summary>
		Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
			'**** BEGIN CUSTOM CODE HERE ****
			Dim objList As Type
			objList = App.GetAPITypeForInterface(GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppObjectives))
			Dim objMethod As MethodInfo = objList.GetMethod("PropertyDescriptors", BindingFlags.FlattenHierarchy Or BindingFlags.Static Or BindingFlags.Public)
			If objMethod Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(objList)
			Else
				' Invoke passes Nothing as the target because the method is shared, and passes no
				' arguments, so the method it finds must take no parameters.
				Return CType(objMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			End If
			'**** END CUSTOM CODE HERE ****
		End Function
		#End Region

	End Class
End Namespace

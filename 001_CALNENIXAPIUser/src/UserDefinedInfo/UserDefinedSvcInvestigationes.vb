' Provides a typed collection of service-investigation records that is bound to the
' USR_SVC_INVESTIGATIONS table through a schema built in code. InitializeClass records the list
' and item interfaces and resolves their concrete types through the application, and
' InitializeSchema describes each column's property name, type, limits and key position. Callers
' load records for one project with Fill(ProjectId), which replaces the filter before running the
' inherited fill. New records come from CreateNew, which stamps AddedOn. AddNew chains CreateNew,
' Add and Item to create a record, append it and return it in one call.
Namespace UserDefinedInfo
	''' <summary>
	''' The serializable attribute and the four-argument-free serialization constructor below let
	''' the whole collection round-trip through .NET serialization, with the base class handling the
	''' stored state.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSvcInvestigationes
		Inherits CALNENIX.API.Core.BusinessObjectCollection
		Implements IUserDefinedSvcInvestigationes


#Region "Construction"
		''' <summary>
		''' Each constructor only forwards to the matching base constructor; any setup specific to
		''' this list happens in the InitializeClass and InitializeSchema overrides.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		''' <summary>
		''' The parent-object form lets this list hang off another business object under the given
		''' name, which InitializeClass keeps if it is not empty.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
		''' <summary>
		''' Runtime deserialization constructor; its signature has to match what the serializer
		''' looks for, so it must stay even though nothing here calls it directly.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
#End Region

#Region "Expert CALNENIX: List Management"
		''' <summary>
		''' Sets up the list's identity and type bindings; CreateNew and Item cast to the same item
		''' interface recorded here, so the two must stay in step.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			' A name passed in through a constructor wins; the default applies only when the name
			' is still empty.
			If Name.Length = 0 Then Name = "UserDefinedSvcInvestigationes"
			CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
			_ListInterface = GetType(IUserDefinedSvcInvestigationes)
			' The concrete list and item types are resolved at run time from the interfaces, so
			' the class that actually backs each interface is decided by the application's
			' registration.
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedSvcInvestigations)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub
		''' <summary>
		''' Typed indexer that returns Nothing for an index outside the list rather than throwing,
		''' so with three items both Item(3) and Item(-1) give Nothing and callers must check the
		''' result.
		''' </summary>
		Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSvcInvestigations Implements IUserDefinedSvcInvestigationes.Item
			Get
				' And evaluates both comparisons, which costs nothing here because neither side
				' has side effects or can fail.
				If nIndex >= 0 And nIndex < Items.Count Then
					Return DirectCast(MyBase.Item(nIndex), IUserDefinedSvcInvestigations)
				Else
					Return Nothing
				End If
			End Get
		End Property
		''' <summary>
		''' Loads the records for one project by replacing the current filter with a single
		''' ProjectId criterion and then running the parameterless Fill.
		''' </summary>
		Public Overridable Overloads Sub Fill(ByVal ProjectId As Long) Implements IUserDefinedSvcInvestigationes.Fill
			' Without the reset, criteria left from an earlier fill would still be combined with
			' the new project id.
			Me.Filter.Reset()
			' The filter takes string values, so a project id of 42 is stored as the criterion
			' ProjectId = "42".
			Me.Filter.Add("ProjectId", CStr(ProjectId))
			Fill()
		End Sub
		''' <summary>
		''' Appends the item and reports its position as Count - 1; with two items already present
		''' the new one is reported at index 2.
		''' </summary>
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSvcInvestigations) As Integer Implements IUserDefinedSvcInvestigationes.Add
			MyBase.Add(Item)
			Return Count - 1
		End Function
		''' <summary>
		''' Builds a record with CreateNew, appends it, and reads it back through the bounds-checked
		''' indexer at the index Add returned.
		''' </summary>
		Public Overridable Overloads Function AddNew() As IUserDefinedSvcInvestigations Implements IUserDefinedSvcInvestigationes.AddNew
			Return Item(Add(CreateNew))
		End Function
		''' <summary>
		''' Creates a record through the base factory without adding it to the list, so the caller
		''' decides whether to Add it.
		''' </summary>
		Public Overloads Function CreateNew() As IUserDefinedSvcInvestigations Implements IUserDefinedSvcInvestigationes.CreateNew
			' DirectCast raises an InvalidCastException if the base factory returns an object that
			' does not implement the item interface.
			Dim newItem As IUserDefinedSvcInvestigations = DirectCast(MyBase.BaseCreateNew(), IUserDefinedSvcInvestigations)
			' AddedOn is a required column, and stamping it here gives each new record its own
			' creation time.
			newItem.AddedOn = Now
			Return newItem
		End Function
		''' <summary>
		''' Typed wrapper so callers work with the item interface; removal itself is done entirely
		''' by the base collection.
		''' </summary>
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSvcInvestigations) Implements IUserDefinedSvcInvestigationes.Remove
			MyBase.Remove(Item)
		End Sub
#End Region

#Region "Schema"
		''' <summary>
		''' Describes every mapped column of USR_SVC_INVESTIGATIONS and registers the finished
		''' description as this list's schema.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Dim ListSchema As Core.ISchema
			ListSchema = New Core.Schema
			' The schema is named after the full name of the list interface recorded in
			' InitializeClass, so InitializeClass has to have run first.
			ListSchema.Name = Me._ListInterface.FullName
			ListSchema.ItemCaption = "Service Investigations"
			ListSchema.TableName = "USR_SVC_INVESTIGATIONS"
			ListSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

			' Several of these variables are reassigned later for other columns; because each
			' column starts with a fresh New, the objects already added to the schema are not
			' touched by the reassignment.
			Dim l0 As CALNENIX.API.Core.LongValuePropertyInfo
			Dim s1 As CALNENIX.API.Core.StringValuePropertyInfo
			Dim s2 As CALNENIX.API.Core.StringValuePropertyInfo
			Dim l3 As CALNENIX.API.Core.LongValuePropertyInfo
			Dim s4 As CALNENIX.API.Core.StringValuePropertyInfo
			Dim i5 As CALNENIX.API.Core.IntegerValuePropertyInfo
			Dim d6 As CALNENIX.API.Core.DateValuePropertyInfo
			Dim s7 As CALNENIX.API.Core.StringValuePropertyInfo
			Dim s8 As CALNENIX.API.Core.StringValuePropertyInfo
			Dim d9 As CALNENIX.API.Core.DateValuePropertyInfo
			Dim l10 As CALNENIX.API.Core.LongValuePropertyInfo
			Dim b11 As CALNENIX.API.Core.BooleanValuePropertyInfo
			Dim b12 As CALNENIX.API.Core.BooleanValuePropertyInfo
			Dim s13 As CALNENIX.API.Core.StringValuePropertyInfo
			Dim s14 As CALNENIX.API.Core.StringValuePropertyInfo


			' ProjectId
			l0 = New CALNENIX.API.Core.LongValuePropertyInfo
			With l0
				.Name = "ProjectId"
				.ColumnName = "PROJECT_ID"
				.Type = GetType(Long)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Project Id"
				.Description = "Project Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				' ProjectId is the only column given a non-zero key position; every other column
				' uses 0.
				.KeyPosition = 1
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.DefaultValue = 0
				.MinValue = CType(0, Long)
				' Long ids here are limited to 0 through 999,999,999,999, a range beyond what an
				' Integer can hold, hence the explicit conversion to Long.
				.MaxValue = CType(999999999999, Long)
			End With
			ListSchema.Add(l0)

			' Department
			s1 = New CALNENIX.API.Core.StringValuePropertyInfo
			With s1
				.Name = "Department"
				.ColumnName = "DEPARTMENT"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Department"
				.Description = "Department"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				' Free-text columns in this table allow up to 8000 characters, while the
				' identifier and user-name columns below are kept to 12 or 20.
				.MaxLength = 8000
			End With
			ListSchema.Add(s1)

			' ReportMasterCustomerId
			s4 = New CALNENIX.API.Core.StringValuePropertyInfo
			With s4
				.Name = "ReportMasterCustomerId"
				.ColumnName = "REPORT_MASTER_CUSTOMER_ID"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Report Master Customer Id"
				.Description = "Report Master Customer Id"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.MaxLength = 12
			End With
			ListSchema.Add(s4)

			' ReportSubcustomerId
			i5 = New CALNENIX.API.Core.IntegerValuePropertyInfo
			With i5
				.Name = "ReportSubcustomerId"
				.ColumnName = "REPORT_SUB_CUSTOMER_ID"
				.Type = GetType(Integer)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Report Sub Customer Id"
				.Description = "Report Sub Customer Id"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.DefaultValue = 0
				' This sub-customer id is an Integer limited to 0 through 999, unlike the Long id
				' columns.
				.MinValue = 0
				.MaxValue = 999
			End With
			ListSchema.Add(i5)

			' Complaintant
			s7 = New CALNENIX.API.Core.StringValuePropertyInfo
			With s7
				.Name = "Complaintant"
				.ColumnName = "COMPLAINTANT"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Complaintant"
				.Description = "Complaintant"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.MaxLength = 8000
			End With
			ListSchema.Add(s7)

			' Accused
			s1 = New CALNENIX.API.Core.StringValuePropertyInfo
			With s1
				.Name = "Accused"
				.ColumnName = "ACCUSED"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Accused"
				.Description = "Accused"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.MaxLength = 8000
			End With
			ListSchema.Add(s1)

			' Investigator
			s14 = New CALNENIX.API.Core.StringValuePropertyInfo
			With s14
				.Name = "Investigator"
				.ColumnName = "INVESTIGATOR"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Investigator"
				.Description = "Investigator"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.MaxLength = 20
			End With
			ListSchema.Add(s14)

			' ReportDate
			d9 = New CALNENIX.API.Core.DateValuePropertyInfo
			' None of the date columns sets a default except AddedOn further down.
			With d9
				.Name = "ReportDate"
				.ColumnName = "REPORT_DATE"
				.Type = GetType(DateTime)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Report Date"
				.Description = "Report Date"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			End With
			ListSchema.Add(d9)

			' FollowUpDate
			d6 = New CALNENIX.API.Core.DateValuePropertyInfo
			With d6
				.Name = "FollowUpDate"
				.ColumnName = "FOLLOW_UP_DATE"
				.Type = GetType(DateTime)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Follow Up Date"
				.Description = "Follow Up Date"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			End With
			ListSchema.Add(d6)

			' VaultDate
			d9 = New CALNENIX.API.Core.DateValuePropertyInfo
			With d9
				.Name = "VaultDate"
				.ColumnName = "VAULT_DATE"
				.Type = GetType(DateTime)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Vault Date"
				.Description = "Vault Date"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			End With
			ListSchema.Add(d9)

			' SurveyDate
			d9 = New CALNENIX.API.Core.DateValuePropertyInfo
			With d9
				.Name = "SurveyDate"
				.ColumnName = "SURVEY_DATE"
				.Type = GetType(DateTime)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Survey Date"
				.Description = "Survey Date"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			End With
			ListSchema.Add(d9)

			' ReferralSource
			s2 = New CALNENIX.API.Core.StringValuePropertyInfo
			With s2
				.Name = "ReferralSource"
				.ColumnName = "REFERRAL_SOURCE"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Referral Source"
				.Description = "Referral Source"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.MaxLength = 8000
			End With
			ListSchema.Add(s2)

			' Notes
			s8 = New CALNENIX.API.Core.StringValuePropertyInfo
			' Notes sets no MaxLength, unlike every other string column in this schema.
			With s8
				.Name = "Notes"
				.ColumnName = "NOTES"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Notes"
				.Description = "Notes"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			End With
			ListSchema.Add(s8)

			' AddedBy
			s2 = New CALNENIX.API.Core.StringValuePropertyInfo
			With s2
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				' AddedBy, AddedOn, ConcurrencyId and ProjectId are the only columns marked as
				' required.
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.MaxLength = 20
			End With
			ListSchema.Add(s2)

			' AddedOn
			d9 = New CALNENIX.API.Core.DateValuePropertyInfo
			With d9
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(DateTime)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				' Now is read once when this schema is built, so CreateNew sets AddedOn to each
				' record's own creation time.
				.DefaultValue = Now
			End With
			ListSchema.Add(d9)

			' ChangedBy
			s7 = New CALNENIX.API.Core.StringValuePropertyInfo
			With s7
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.MaxLength = 20
			End With
			ListSchema.Add(s7)

			' ChangedOn
			d9 = New CALNENIX.API.Core.DateValuePropertyInfo
			With d9
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(DateTime)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			End With
			ListSchema.Add(d9)

			' ConcurrencyId
			l10 = New CALNENIX.API.Core.LongValuePropertyInfo
			' The concurrency id defaults to 0 and shares the same 0 to 999,999,999,999 range as
			' the other Long columns.
			With l10
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.DefaultValue = 0
				.MinValue = CType(0, Long)
				.MaxValue = CType(999999999999, Long)
			End With
			ListSchema.Add(l10)

			' ReportAddressId
			l3 = New CALNENIX.API.Core.LongValuePropertyInfo
			With l3
				.Name = "ReportAddressId"
				.ColumnName = "REPORT_ADDRESS_ID"
				.Type = GetType(Long)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Report Address Id"
				.Description = "Report Address Id"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.DefaultValue = 0
				.MinValue = CType(0, Long)
				.MaxValue = CType(999999999999, Long)
			End With
			ListSchema.Add(l3)

			' InvestigationYn
			b11 = New CALNENIX.API.Core.BooleanValuePropertyInfo
			With b11
				.Name = "InvestigationYn"
				.ColumnName = "INVESTIGATION_YN"
				.Type = GetType(Boolean)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Investigation"
				.Description = "Investigation"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.DefaultValue = False
			End With
			ListSchema.Add(b11)

			' AuditYn
			b12 = New CALNENIX.API.Core.BooleanValuePropertyInfo
			' The property name and column say AuditYn, but the caption and description shown to
			' users read "Assessment".
			With b12
				.Name = "AuditYn"
				.ColumnName = "AUDIT_YN"
				.Type = GetType(Boolean)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Assessment"
				.Description = "Assessment"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.DefaultValue = False
			End With
			ListSchema.Add(b12)

			' Title
			s14 = New CALNENIX.API.Core.StringValuePropertyInfo
			With s14
				.Name = "Title"
				.ColumnName = "TITLE"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Title"
				.Description = "Title"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.MaxLength = 255
			End With
			ListSchema.Add(s14)

			' SurveyKey
			s13 = New CALNENIX.API.Core.StringValuePropertyInfo
			With s13
				.Name = "SurveyKey"
				.ColumnName = "SURVEY_KEY"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Native
				.Caption = "Survey Key"
				.Description = "Survey Key"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
				.MaxLength = 8000
			End With
			ListSchema.Add(s13)


			' The schema is added only after every column has been put into it, so the base class
			' never sees a partly built schema.
			Schemas.Add(ListSchema)

		End Sub
		''' <summary>
		''' Returns the property descriptors of the concrete item type, so bound grids or editors
		''' can list the record's columns without needing an instance.
		''' </summary>
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim m As System.Reflection.MethodInfo
			Dim t As Type

			t = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSvcInvestigations))
			' FlattenHierarchy lets a public shared PropertyDescriptors method declared on a base
			' class of the item type be found as well.
			m = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
			If m Is Nothing Then
				' When the item type offers no such method, the descriptors come from standard
				' reflection over the type's public properties.
				Return System.ComponentModel.TypeDescriptor.GetProperties(t)
			Else
				' A shared method is invoked with Nothing as the target and with no arguments, and
				' its result is expected to be a PropertyDescriptorCollection.
				Return DirectCast(m.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function
#End Region

	End Class

End Namespace

' Exposes the rows of the USR_OPPORTUNITY_VW database view as a typed collection of
' IUserDefinedOpportunityView items on top of BusinessObjectCollection. InitializeClass records
' the list and item interfaces and looks up the concrete types for them through
' [Global].App.GetAPITypeForInterface. InitializeSchema maps thirty properties to view columns,
' with their types, limits and key positions. Fill loads rows by putting four key values into the
' shared Filter and then running the base Fill. The shared PropertyDescriptors resolves the item
' type in the same way, so callers can get the item's bindable properties without an instance.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

	''' <summary>
	''' The Serializable attribute and the SerializationInfo constructor below let an instance of
	''' this list be serialized and rebuilt by the .NET serializer.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedOpportunityViewList
		Inherits BusinessObjectCollection
		Implements IUserDefinedOpportunityViewList

#Region " Construction "

		''' <summary>
		''' Each constructor passes its arguments straight to BusinessObjectCollection and adds no
		''' setup of its own.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.new(OrgId, OrgUnitId)
		End Sub

		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		''' <summary>
		''' This signature is the one the .NET serializer calls when it rebuilds a serialized
		''' instance, so it must stay public and keep these parameter types.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' Sets defaults that the base collection reads. A name that is already set is kept, and
		''' the class name is used only when Name is empty.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			If Name.Length = 0 Then Name = "UserDefinedOpportunityViewList"

			CALNENIXNamespace = Enumerations.NamespaceEnum.Projects
			' The list and item interfaces are stored first because the type lookups below and
			' InitializeSchema both read them.
			_ListInterface = GetType(IUserDefinedOpportunityViewList)
			' The concrete list and item types come from the application's interface-to-type
			' lookup, so the type created at run time may differ from this class.
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedOpportunityView)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

#End Region

#Region " Item "

		''' <summary>
		''' Shadows hides the base Item so callers get a typed item. Any index outside 0 to Count-1
		''' gives Nothing instead of an exception. For example, with 3 items, indexes -1 and 3 both
		''' return Nothing.
		''' </summary>
		Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOpportunityView _
		 Implements IUserDefinedOpportunityViewList.Item
			Get
				If nIndex >= 0 And nIndex < Me.Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedOpportunityView)
				Else
					Return Nothing
				End If
			End Get
		End Property

		''' <summary>
		''' Loads the rows that match all four key values: MasterCustomerId, SubcustomerId,
		''' OpportunityId and OpportunityCode. These are the four properties in the schema with a
		''' nonzero KeyPosition.
		''' </summary>
		Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, _
					ByVal SubcustomerId As Integer, _
					ByVal OpportunityId As Long, _
					ByVal OpportunityCode As String) _
		 Implements IUserDefinedOpportunityViewList.Fill

			' Reset clears criteria from any earlier Fill, so repeated calls on the same list do
			' not pile up filters.
			Filter.Reset()

			' The filter keys use schema property names (Name), not the view's column names such
			' as MASTER_CUSTOMER_ID.
			Filter.Add("MasterCustomerId", MasterCustomerId)
			Filter.Add("SubcustomerId", SubcustomerId)
			Filter.Add("OpportunityId", OpportunityId)
			Filter.Add("OpportunityCode", OpportunityCode)

			' Runs the base parameterless Fill, which uses the Filter built above.
			Fill()

		End Sub

		''' <summary>
		''' Returns Count - 1 after adding, which assumes the base Add appends at the end. For
		''' example, adding to a list of 2 items returns index 2.
		''' </summary>
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedOpportunityView) As Integer _
		 Implements IUserDefinedOpportunityViewList.Add
			MyBase.Add(Item)
			Return Me.Count - 1
		End Function

		''' <summary>
		''' Creates an item, adds it to the list, and returns it by reading it back at the index
		''' that Add reported.
		''' </summary>
		Public Overridable Overloads Function AddNew() As IUserDefinedOpportunityView _
		 Implements IUserDefinedOpportunityViewList.AddNew
			Return Me(Add(CreateNew))
		End Function

		''' <summary>
		''' Only builds a new item through the base class. Unlike AddNew, it does not put the item
		''' into the list.
		''' </summary>
		Public Overloads Function CreateNew() As IUserDefinedOpportunityView _
		 Implements IUserDefinedOpportunityViewList.CreateNew
			Return MyBase.BaseCreateNew
		End Function

		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedOpportunityView) _
		 Implements IUserDefinedOpportunityViewList.Remove
			MyBase.Remove(Item)
		End Sub

#End Region

#Region " Schema "

		''' <summary>
		''' Builds the one Schema for this list and registers it in Schemas. The schema is named
		''' after the list interface's full name and is bound to a database view rather than a
		''' table.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Dim mclsSchema As ISchema
			Dim mcolMappings As IPropertyInfoList

			mclsSchema = New Schema
			mclsSchema.Name = _ListInterface.FullName
			mclsSchema.ItemCaption = "USR_OPPORTUNITY_VW"
			mclsSchema.TableName = "USR_OPPORTUNITY_VW"
			mclsSchema.DatabaseObjectType = DatabaseObjectTypeEnum.View

			' The Schema object also serves as the property mapping list, so each property info
			' added below is added to the schema itself.
			mcolMappings = CType(mclsSchema, IPropertyInfoList)
			With mcolMappings
				' MasterCustomerId is key part 1. It is required and limited to 12 non-Unicode
				' characters.
				Dim property1 As New StringValuePropertyInfo
				With property1
					.Name = "MasterCustomerId"
					.ColumnName = "MASTER_CUSTOMER_ID"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Master Customer Id"
					.Description = "Master Customer Id"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 1
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 12
				End With
				.Add(property1)

				' SubcustomerId is key part 2. Its allowed range is 0 to 999, and it defaults to
				' 0.
				Dim property2 As New IntegerValuePropertyInfo
				With property2
					.Name = "SubcustomerId"
					.ColumnName = "SUB_CUSTOMER_ID"
					.Type = GetType(Integer)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Sub Customer Id"
					.Description = "Sub Customer Id"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 2
					.AccessModifier = Enumerations.AccessModifiers.Private
					.DefaultValue = 0
					.MinValue = 0
					.MaxValue = 999
				End With
				.Add(property2)

				' A KeyPosition of 0 marks a column that is not part of the key, as it is for
				' every property here except the four used by Fill.
				Dim property3 As New StringValuePropertyInfo
				With property3
					.Name = "ContactMid"
					.ColumnName = "CONTACT_MID"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Contact Mid"
					.Description = "Contact Mid"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 12
				End With
				.Add(property3)

				' ContactSid uses the same 0 to 999 range and default of 0 as the other integer
				' Sid properties.
				Dim property4 As New IntegerValuePropertyInfo
				With property4
					.Name = "ContactSid"
					.ColumnName = "CONTACT_SID"
					.Type = GetType(Integer)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Contact Sid"
					.Description = "Contact Sid"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.DefaultValue = 0
					.MinValue = 0
					.MaxValue = 999
				End With
				.Add(property4)

				' OpportunityId is a Long key part at position 5. Its maximum is 999999999999,
				' twelve nines, which is more than an Integer can hold.
				Dim property5 As New LongValuePropertyInfo
				With property5
					.Name = "OpportunityId"
					.ColumnName = "OPPORTUNITY_ID"
					.Type = GetType(Long)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Opportunity Id"
					.Description = "Opportunity Id"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 5
					.AccessModifier = Enumerations.AccessModifiers.Private
					.DefaultValue = 0
					.MinValue = 0
					.MaxValue = 999999999999
				End With
				.Add(property5)

				' OpportunityType is optional text of at most 24 characters.
				Dim property6 As New StringValuePropertyInfo
				With property6
					.Name = "OpportunityType"
					.ColumnName = "OPPORTUNITY_TYPE"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Opportunity Type"
					.Description = "Opportunity Type"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 24
				End With
				.Add(property6)

				' OpportunityCode is key part 7 and required. It allows up to 8000 characters, the
				' same limit used for Description and ReferredByName.
				Dim property7 As New StringValuePropertyInfo
				With property7
					.Name = "OpportunityCode"
					.ColumnName = "OPPORTUNITY_CODE"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Opportunity Code"
					.Description = "Opportunity Code"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 7
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 8000
				End With
				.Add(property7)

				Dim property8 As New StringValuePropertyInfo
				With property8
					.Name = "OpportunityStatus"
					.ColumnName = "OPPORTUNITY_STATUS"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Opportunity Status"
					.Description = "Opportunity Status"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 24
				End With
				.Add(property8)

				Dim property9 As New StringValuePropertyInfo
				With property9
					.Name = "Description"
					.ColumnName = "DESCRIPTION"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Description"
					.Description = "Description"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 8000
				End With
				.Add(property9)

				' Date properties set no length, range or default; only their type and whether
				' they are required.
				Dim property10 As New DateValuePropertyInfo
				With property10
					.Name = "DateAdded"
					.ColumnName = "DATE_ADDED"
					.Type = GetType(DateTime)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Date Added"
					.Description = "Date Added"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
				End With
				.Add(property10)

				Dim property11 As New StringValuePropertyInfo
				With property11
					.Name = "LeadSource"
					.ColumnName = "LEAD_SOURCE"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Lead Source"
					.Description = "Lead Source"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 24
				End With
				.Add(property11)

				Dim property12 As New DateValuePropertyInfo
				With property12
					.Name = "OpportunityDate"
					.ColumnName = "OPPORTUNITY_DATE"
					.Type = GetType(DateTime)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Opportunity Date"
					.Description = "Opportunity Date"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
				End With
				.Add(property12)

				Dim property13 As New DateValuePropertyInfo
				With property13
					.Name = "CloseDate"
					.ColumnName = "CLOSE_DATE"
					.Type = GetType(DateTime)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Close Date"
					.Description = "Close Date"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
				End With
				.Add(property13)

				' Probability and ProjectBudget are mapped as strings, not numbers, so any numeric
				' handling has to convert them. ProjectBudget allows at most 6 characters.
				Dim property14 As New StringValuePropertyInfo
				With property14
					.Name = "Probability"
					.ColumnName = "PROBABILITY"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Probability"
					.Description = "Probability"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 24
				End With
				.Add(property14)

				Dim property15 As New StringValuePropertyInfo
				With property15
					.Name = "ProjectBudget"
					.ColumnName = "PROJECT_BUDGET"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Project Budget"
					.Description = "Project Budget"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 6
				End With
				.Add(property15)

				Dim property16 As New StringValuePropertyInfo
				With property16
					.Name = "ReferredByName"
					.ColumnName = "REFERRED_BY_NAME"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Referred By Name"
					.Description = "Referred By Name"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 8000
				End With
				.Add(property16)

				' ReferredByMid and ReferredBySid follow the same pattern as ContactMid and
				' ContactSid: a string of up to 12 characters and an integer from 0 to 999.
				Dim property17 As New StringValuePropertyInfo
				With property17
					.Name = "ReferredByMid"
					.ColumnName = "REFERRED_BY_MID"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Referred By Mid"
					.Description = "Referred By Mid"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 12
				End With
				.Add(property17)

				Dim property18 As New IntegerValuePropertyInfo
				With property18
					.Name = "ReferredBySid"
					.ColumnName = "REFERRED_BY_SID"
					.Type = GetType(Integer)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Referred By Sid"
					.Description = "Referred By Sid"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.DefaultValue = 0
					.MinValue = 0
					.MaxValue = 999
				End With
				.Add(property18)

				Dim property19 As New StringValuePropertyInfo
				With property19
					.Name = "NextStep"
					.ColumnName = "NEXT_STEP"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Next Step"
					.Description = "Next Step"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 24
				End With
				.Add(property19)

				' NextStepUpdateDate is optional, as are every other date column here except
				' ActivityDate.
				Dim property20 As New DateValuePropertyInfo
				With property20
					.Name = "NextStepUpdateDate"
					.ColumnName = "NEXT_STEP_UPDATE_DATE"
					.Type = GetType(DateTime)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Next Step Update Date"
					.Description = "Next Step Update Date"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
				End With
				.Add(property20)

				' StaffUserId and PersonContacted allow 80 characters, longer than most code
				' columns.
				Dim property21 As New StringValuePropertyInfo
				With property21
					.Name = "StaffUserId"
					.ColumnName = "STAFF_USER_ID"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Staff User Id"
					.Description = "Staff User Id"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 80
				End With
				.Add(property21)

				' The property name CustomerActivityId differs from its column CUS_ACTIVITY_ID, so
				' queries must use ColumnName and not Name. It is required, uses the same Long
				' range as OpportunityId, and is not a key part.
				Dim property22 As New LongValuePropertyInfo
				With property22
					.Name = "CustomerActivityId"
					.ColumnName = "CUS_ACTIVITY_ID"
					.Type = GetType(Long)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Cus Activity Id"
					.Description = "Cus Activity Id"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.DefaultValue = 0
					.MinValue = 0
					.MaxValue = 999999999999
				End With
				.Add(property22)

				Dim property23 As New StringValuePropertyInfo
				With property23
					.Name = "PersonContacted"
					.ColumnName = "PERSON_CONTACTED"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Person Contacted"
					.Description = "Person Contacted"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 80
				End With
				.Add(property23)

				' CallTypeCode and CallTopicSubcode allow 50 characters, while CallTopicCode
				' allows 24.
				Dim property24 As New StringValuePropertyInfo
				With property24
					.Name = "CallTypeCode"
					.ColumnName = "CALL_TYPE_CODE"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Call Type Code"
					.Description = "Call Type Code"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 50
				End With
				.Add(property24)

				Dim property25 As New DateValuePropertyInfo
				With property25
					.Name = "FollowupDate"
					.ColumnName = "FOLLOWUP_DATE"
					.Type = GetType(DateTime)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Followup Date"
					.Description = "Followup Date"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
				End With
				.Add(property25)

				Dim property26 As New StringValuePropertyInfo
				With property26
					.Name = "CallTopicCode"
					.ColumnName = "CALL_TOPIC_CODE"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Call Topic Code"
					.Description = "Call Topic Code"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 24
				End With
				.Add(property26)

				Dim property27 As New StringValuePropertyInfo
				With property27
					.Name = "CallTopicSubcode"
					.ColumnName = "CALL_TOPIC_SUBCODE"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Call Topic Subcode"
					.Description = "Call Topic Subcode"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 50
				End With
				.Add(property27)

				' ActivityDate is the only required date column in this schema.
				Dim property28 As New DateValuePropertyInfo
				With property28
					.Name = "ActivityDate"
					.ColumnName = "ACTIVITY_DATE"
					.Type = GetType(DateTime)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Activity Date"
					.Description = "Activity Date"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
				End With
				.Add(property28)

				' ActivityText sets no MaxLength, unlike every other string property here.
				Dim property29 As New StringValuePropertyInfo
				With property29
					.Name = "ActivityText"
					.ColumnName = "ACTIVITY_TEXT"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Activity Text"
					.Description = "Activity Text"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
				End With
				.Add(property29)

				' ResolvedFlag is the only Boolean column, and it defaults to False.
				Dim property30 As New BooleanValuePropertyInfo
				With property30
					.Name = "ResolvedFlag"
					.ColumnName = "RESOLVED_FLAG"
					.Type = GetType(Boolean)
					.PropertyType = Enumerations.PropertyTypeEnum.Persisted
					.Caption = "Resolved Flag"
					.Description = "Resolved Flag"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.DefaultValue = False
				End With
				.Add(property30)

			End With
			' The schema is added only after all thirty mappings are attached, so it is complete
			' when it is registered.
			Schemas.Add(mclsSchema)
		End Sub

#End Region

#Region " Shared Methods "

		''' <summary>
		''' Shared, so it works without a list instance. It returns the property descriptors of
		''' whichever concrete item type the application maps to IUserDefinedOpportunityView.
		''' </summary>
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim mcolPropertyDescriptorCollection As System.ComponentModel.PropertyDescriptorCollection

			Dim mcsGeneratedItemType As System.Type
			Dim mrmcStaticMethod As System.Reflection.MethodInfo

			mcsGeneratedItemType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedOpportunityView))

			' FlattenHierarchy together with Static and Public also finds a public static
			' PropertyDescriptors method that the item type inherits from a base class.
			mrmcStaticMethod = mcsGeneratedItemType.GetMethod("PropertyDescriptors", _
						Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)

			' If the item type has no such method, the descriptors come from standard
			' TypeDescriptor reflection over the type.
			If mrmcStaticMethod Is Nothing Then
				mcolPropertyDescriptorCollection = System.ComponentModel.TypeDescriptor.GetProperties(mcsGeneratedItemType)
			Else
				' The method is static, so the target is Nothing, and it is called with no
				' arguments. Its result must be a PropertyDescriptorCollection, or the CType cast
				' throws.
				mcolPropertyDescriptorCollection = CType(mrmcStaticMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If

			Return mcolPropertyDescriptorCollection

		End Function

#End Region

	End Class

End Namespace

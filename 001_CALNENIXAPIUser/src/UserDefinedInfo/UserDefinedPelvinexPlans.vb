' Describes the plan records of table USR_PELVINEX_PLAN as a typed collection built on
' BusinessObjectCollection. InitializeClass names the collection and looks up the concrete list
' and item types from their interfaces. InitializeSchema then lists every column, the three-part
' key, the code lists and nine child collections tied to a plan by key values. Fill with key
' values loads through the inherited Fill. AddNew chains CreateNew, which stamps AddedOn, then
' Add, which appends and returns an index, then Item, which returns the entry as
' IUserDefinedPelvinexPlan. PropertyDescriptors asks the item type for its descriptors through
' reflection and falls back to TypeDescriptor.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    ''' <summary>
    ''' The runtime serializer calls the SerializationInfo constructor further down when the type
    ''' takes part in ISerializable through its base.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedPelvinexPlans
        Inherits BusinessObjectCollection
        Implements IUserDefinedPelvinexPlans

#Region " Class Initializer "

		''' <summary>
		''' Each constructor only passes its arguments to the matching base constructor. None of
		''' them sets any state of this class; that setup is in the InitializeClass and
		''' InitializeSchema overrides.
		''' </summary>
		Public Sub New()
			MyBase.New()    
		End Sub
		
        ''' <summary>
        ''' The organisation identifiers go to the base unchanged; nothing here checks them for
        ''' empty or Nothing.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Builds the collection as a named child of another business object. InitializeClass fills
        ''' Name only when it is empty, so a Name that is already set when it runs is kept.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' This has the signature the .NET serializer calls to rebuild an ISerializable object. All
        ''' restoring is left to the base constructor, so nothing needs adding here unless this
        ''' class gains fields of its own.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
            ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' Sets the four type fields that the rest of the class reads. InitializeSchema uses
        ''' _ListInterface for the schema name, so _ListInterface has to be set first or FullName is
        ''' read on Nothing.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' A Name of "" becomes "UserDefinedPelvinexPlans", while a Name such as "Plans" given
            ' to the constructor stays as it is.
            If Name.Length = 0 Then Name = "UserDefinedPelvinexPlans"

            CALNENIXNamespace = CType(33, Enumerations.NamespaceEnum)

            _ListInterface = GetType(IUserDefinedPelvinexPlans)
            ' The concrete type is found through the application's interface lookup rather than
            ' named here, so whichever type the application maps to IUserDefinedPelvinexPlans is
            ' the one used.
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)

            ' The item interface set here is the type that Item, Add, CreateNew and Remove all
            ' accept or return, and it is also the key for the item type lookup that follows.
            _ItemInterface = GetType(IUserDefinedPelvinexPlan)
            ' The type returned here has to implement IUserDefinedPelvinexPlan. If the object that
            ' BaseCreateNew produces does not, the CType in CreateNew throws InvalidCastException.
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

        End Sub

#End Region

#Region " Overridables "

		''' <summary>
		''' Shadows the base indexer with a typed one that gives Nothing instead of throwing when
		''' the index is out of range. For example, with three items, indexes 0, 1 and 2 return
		''' plans, while 3 or -1 return Nothing.
		''' </summary>
		Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexPlan Implements IUserDefinedPelvinexPlans.Item
            Get
				' Both operands are plain integer comparisons, so evaluating both sides with And
				' has no side effect; the valid range is 0 through Items.Count - 1.
				If nIndex >= 0 And nIndex < Items.Count Then
					' The base indexer returns the entry under its base type, and the cast narrows
					' it to the plan interface. An entry that does not implement
					' IUserDefinedPelvinexPlan makes the cast throw instead of returning Nothing.
					Return CType(MyBase.Item(nIndex), IUserDefinedPelvinexPlan)
				Else
                        ' Callers must test for Nothing; AddNew avoids this case only because it
                        ' passes the index that Add has just returned.
                        Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Loads the plans that match one full key. For example, Fill("C1", 5, 42) leaves the
        ''' filter holding MasterCustomerId "C1", SubcustomerId "5" and PlanId "42", and then runs
        ''' the inherited Fill.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal PlanId As Long) Implements IUserDefinedPelvinexPlans.Fill
			' Resetting first means criteria left by an earlier Fill, or set by the caller, do not
			' combine with these three.
			Filter.Reset()
			Filter.Add("MasterCustomerId", MasterCustomerId)
			Filter.Add("SubcustomerId", CStr(SubcustomerId))
			Filter.Add("PlanId", CStr(PlanId))
			' This is the inherited parameterless Fill, which runs with the filter built above;
			' all three key positions are filled, so the criteria name a single plan key.
			Fill()
        End Sub
        
        ''' <summary>
        ''' Shadows the base Add so that only IUserDefinedPelvinexPlan items are accepted.
        ''' </summary>
        Public Overridable Shadows Function Add(ByVal Item As IUserDefinedPelvinexPlan) As Integer Implements IUserDefinedPelvinexPlans.Add
			' MyBase already sends the call to the base class, and the cast picks its
			' IBusinessObject overload; Item is passed on without any check for Nothing.
			MyBase.Add(CType(Item, IBusinessObject))
			' Count - 1 is the new item's index when the base Add appends at the end. For example,
			' with two items already present, Count becomes 3 after the add, so the method returns
			' 2.
			Return Count - 1
        End Function
        
        ''' <summary>
        ''' The plan returned is already in the collection and already carries an AddedOn stamp from
        ''' CreateNew, so callers only fill in the remaining fields.
        ''' </summary>
        Public Overridable Shadows Function AddNew() As IUserDefinedPelvinexPlan Implements IUserDefinedPelvinexPlans.AddNew
			' Relies on Add returning the new item's index. Item then hands back that same item
			' typed as IUserDefinedPelvinexPlan.
			Return Item(Add(CreateNew()))
        End Function
        
		''' <summary>
		''' Builds a plan without adding it, so the collection's Count does not change here; the
		''' item joins the collection only through Add or AddNew.
		''' </summary>
		Public Overloads Function CreateNew() As IUserDefinedPelvinexPlan Implements IUserDefinedPelvinexPlans.CreateNew
			' Creation is left to the base, and the cast only retypes the result. An object that
			' does not implement IUserDefinedPelvinexPlan throws InvalidCastException here.
			Dim objItem As IUserDefinedPelvinexPlan = CType(MyBase.BaseCreateNew, IUserDefinedPelvinexPlan)
			objItem.AddedOn = Date.Now
			Return objItem
        End Function
        
        ''' <summary>
        ''' Like Add, this hands the item to the base widened to IBusinessObject, and no
        ''' plan-specific cleanup runs here.
        ''' </summary>
        Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedPelvinexPlan) Implements IUserDefinedPelvinexPlans.Remove
			' Shadows the base Remove with an overload typed to IUserDefinedPelvinexPlan.
			MyBase.Remove(CType(Item, IBusinessObject))
		End Sub

#End Region

#Region " Property Metadata "

		''' <summary>
		''' Builds the one schema for USR_PELVINEX_PLAN. Properties enter it in the order written below.
		''' </summary>
		Protected Overrides Sub InitializeSchema()

			'PELVINEX Plan 
			Dim objSchema As ISchema = New Schema
			' Taken from the list interface that InitializeClass set, which is why that method
			' must run before this one.
			objSchema.Name = _ListInterface.FullName 
			objSchema.ItemCaption = "PELVINEX Plan" 
			' Every ColumnName below names a column of this table, except for the list properties
			' at the end.
			objSchema.TableName = "USR_PELVINEX_PLAN" 
			objSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			'MasterCustomerId 
			Dim objMasterCustomerIdPropertyInfo As New StringValuePropertyInfo
			' MasterCustomerId is the first of three key parts, along with SubcustomerId (2) and
			' PlanId (3). That order matches the filter order in Fill and the relationship pairs
			' of the child lists.
			With objMasterCustomerIdPropertyInfo
				.Name = "MasterCustomerId"
				.ColumnName = "MASTER_CUSTOMER_ID"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Master Customer Id"
				.Description = "Master Customer Id" 
				.IsValueType = True
				.IsRequired = True
				' All 51 value properties in this schema set Unicode to False, not only the string
				' ones.
				.Unicode = False
				.KeyPosition = 1
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MaxLength = 12
			End With
			objSchema.Add(objMasterCustomerIdPropertyInfo)

			'SubcustomerId 
			Dim objSubcustomerIdPropertyInfo As New IntegerValuePropertyInfo
			' SubcustomerId is required and kept between 0 and 999, with 0 as its default.
			With objSubcustomerIdPropertyInfo
				.Name = "SubcustomerId"
				.ColumnName = "SUB_CUSTOMER_ID"
				.Type = GetType(Integer)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Sub Customer Id"
				.Description = "Sub Customer Id" 
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999
			End With
			objSchema.Add(objSubcustomerIdPropertyInfo)

			'PlanId 
			Dim objPlanIdPropertyInfo As New LongValuePropertyInfo
			' PlanId is the last key part. As IsAutoNumbered it is marked as generated rather than
			' entered, and a new item carries the default 0 until it gets a number.
			With objPlanIdPropertyInfo
				.Name = "PlanId"
				.ColumnName = "PLAN_ID"
				.Type = GetType(Long)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Plan Id"
				.Description = "Plan Id" 
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 3
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.IsAutoNumbered = True
				.DefaultValue = 0
				.MinValue = 0
				' Twelve nines, well inside the range of Long; ContactAddressId and ConcurrencyId
				' use the same upper bound.
				.MaxValue = 999999999999
			End With
			objSchema.Add(objPlanIdPropertyInfo)

			'ContactMasterCustomerId 
			Dim objContactMasterCustomerIdPropertyInfo As New StringValuePropertyInfo
			' ContactMasterCustomerId and ContactSubcustomerId have the same widths as the first
			' two key parts, but KeyPosition 0 and IsRequired False make them optional plain
			' columns.
			With objContactMasterCustomerIdPropertyInfo
				.Name = "ContactMasterCustomerId"
				.ColumnName = "CONTACT_MASTER_CUSTOMER_ID"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Contact Master Customer Id"
				.Description = "Contact Master Customer Id" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MaxLength = 12
			End With
			objSchema.Add(objContactMasterCustomerIdPropertyInfo)

			'ContactSubcustomerId 
			Dim objContactSubcustomerIdPropertyInfo As New IntegerValuePropertyInfo
			With objContactSubcustomerIdPropertyInfo
				.Name = "ContactSubcustomerId"
				.ColumnName = "CONTACT_SUB_CUSTOMER_ID"
				.Type = GetType(Integer)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Contact Sub Customer Id"
				.Description = "Contact Sub Customer Id" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999
			End With
			objSchema.Add(objContactSubcustomerIdPropertyInfo)

			'ContactAddressId 
			Dim objContactAddressIdPropertyInfo As New LongValuePropertyInfo
			' ContactAddressId is an optional Long with the same 0 to 999999999999 range as
			' PlanId, but it is not auto-numbered.
			With objContactAddressIdPropertyInfo
				.Name = "ContactAddressId"
				.ColumnName = "CONTACT_ADDRESS_ID"
				.Type = GetType(Long)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Contact Address Id"
				.Description = "Contact Address Id" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			objSchema.Add(objContactAddressIdPropertyInfo)

			'ContactEmail 
			Dim objContactEmailPropertyInfo As New StringValuePropertyInfo
			' Unlike the key strings, ContactEmail, ContactPhone, Year and OtherAssnConcat each
			' allow up to 8000 characters.
			With objContactEmailPropertyInfo
				.Name = "ContactEmail"
				.ColumnName = "CONTACT_EMAIL"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Contact Email"
				.Description = "Contact Email" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MaxLength = 8000
			End With
			objSchema.Add(objContactEmailPropertyInfo)

			'ContactPhone 
			Dim objContactPhonePropertyInfo As New StringValuePropertyInfo
			With objContactPhonePropertyInfo
				.Name = "ContactPhone"
				.ColumnName = "CONTACT_PHONE"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Contact Phone"
				.Description = "Contact Phone" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MaxLength = 8000
			End With
			objSchema.Add(objContactPhonePropertyInfo)

			'Year 
			Dim objYearPropertyInfo As New StringValuePropertyInfo
			With objYearPropertyInfo
				.Name = "Year"
				.ColumnName = "YEAR"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Year" 
				.Description = "Year" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MaxLength = 8000
			End With
			objSchema.Add(objYearPropertyInfo)

			'EmployeeCount 
			Dim objEmployeeCountPropertyInfo As New IntegerValuePropertyInfo
			' EmployeeCount has no DefaultValue, unlike the integer key parts. Its bounds of
			' ±999999999 (nine digits) fit inside Integer's ±2147483647. BinderCount and
			' AccessPlanId use the same bounds.
			With objEmployeeCountPropertyInfo
				.Name = "EmployeeCount"
				.ColumnName = "EMPLOYEE_COUNT"
				.Type = GetType(Integer)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Employee Count"
				.Description = "Employee Count" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MinValue = -999999999
				.MaxValue = 999999999
			End With
			objSchema.Add(objEmployeeCountPropertyInfo)

			'Status 
			Dim objStatusPropertyInfo As New CodePropertyInfo
			With objStatusPropertyInfo
				.Name = "Status"
				.ColumnName = "STATUS"
				' The value is typed as AppCode rather than String, and PropertyType Code marks it
				' as one of the five code-list properties in this schema.
				.Type = GetType(Global.CALNENIX.API.Core.AppCode)
				.PropertyType = Enumerations.PropertyTypeEnum.Code
				.Caption = "Status" 
				.Description = "Status"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				' Status draws its values from the code list with Subsystem USR and Type
				' PELVINEX_ACTIVE_STATUS. Changing the Type string changes which list is used, and the
				' same applies to PriceLevel, Month, PlanType and PlanSpecificType.
				.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CodeParameter("Type", "PELVINEX_ACTIVE_STATUS", False))
			End With
			objSchema.Add(objStatusPropertyInfo)

			'PriceLevel 
			Dim objPriceLevelPropertyInfo As New CodePropertyInfo
			With objPriceLevelPropertyInfo
				.Name = "PriceLevel"
				.ColumnName = "PRICE_LEVEL"
				.Type = GetType(Global.CALNENIX.API.Core.AppCode)
				.PropertyType = Enumerations.PropertyTypeEnum.Code
				.Caption = "Price Level" 
				.Description = "Price Level"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CodeParameter("Type", "PELVINEX_PRICE_LEVELS", False))
			End With
			objSchema.Add(objPriceLevelPropertyInfo)

			'SourceOrderNumber 
			Dim objSourceOrderNumberPropertyInfo As New StringValuePropertyInfo
			' Ten characters at most, the same limit as ProformaOrderNumber.
			With objSourceOrderNumberPropertyInfo
				.Name = "SourceOrderNumber"
				.ColumnName = "SOURCE_ORDER_NUMBER"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Source Order Number" 
				.Description = "Source Order Number" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MaxLength = 10
			End With
			objSchema.Add(objSourceOrderNumberPropertyInfo)

			'DateDataReceived 
			Dim objDateDataReceivedPropertyInfo As New DateValuePropertyInfo
			' DateDataReceived is the first of five optional dates that have no default or range,
			' followed by DateDataAssigned, DateExpire, DateSent and DateBillingReady.
			With objDateDataReceivedPropertyInfo
				.Name = "DateDataReceived"
				.ColumnName = "DATE_DATA_RECEIVED"
				.Type = GetType(Date)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Date Data Received" 
				.Description = "Date Data Received" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objDateDataReceivedPropertyInfo)

			'DateDataAssigned 
			Dim objDateDataAssignedPropertyInfo As New DateValuePropertyInfo
			With objDateDataAssignedPropertyInfo
				.Name = "DateDataAssigned"
				.ColumnName = "DATE_DATA_ASSIGNED"
				.Type = GetType(Date)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Date Data Assigned" 
				.Description = "Date Data Assigned" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objDateDataAssignedPropertyInfo)

			'DateExpire 
			Dim objDateExpirePropertyInfo As New DateValuePropertyInfo
			With objDateExpirePropertyInfo
				.Name = "DateExpire"
				.ColumnName = "DATE_EXPIRE"
				.Type = GetType(Date)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Date Expire" 
				.Description = "Date Expire" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objDateExpirePropertyInfo)

			'DateSent 
			Dim objDateSentPropertyInfo As New DateValuePropertyInfo
			With objDateSentPropertyInfo
				.Name = "DateSent"
				.ColumnName = "DATE_SENT"
				.Type = GetType(Date)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Date Sent" 
				.Description = "Date Sent" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objDateSentPropertyInfo)

			'DateBillingReady 
			Dim objDateBillingReadyPropertyInfo As New DateValuePropertyInfo
			With objDateBillingReadyPropertyInfo
				.Name = "DateBillingReady"
				.ColumnName = "DATE_BILLING_READY"
				.Type = GetType(Date)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Date Billing Ready" 
				.Description = "Date Billing Ready" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objDateBillingReadyPropertyInfo)

			'AddedBy 
			Dim objAddedByPropertyInfo As New StringValuePropertyInfo
			' AddedBy is stored in column ADDOPER and is required, with up to 20 characters.
			' CreateNew sets AddedOn but not AddedBy, so some other code has to supply it for a
			' new plan.
			With objAddedByPropertyInfo
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Added By" 
				.Description = "Added By" 
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MaxLength = 20
			End With
			objSchema.Add(objAddedByPropertyInfo)

			'AddedOn 
			Dim objAddedOnPropertyInfo As New DateValuePropertyInfo
			With objAddedOnPropertyInfo
				.Name = "AddedOn"
				' AddedOn, in column ADDDATE, is required; CreateNew fills it for items made
				' through this collection.
				.ColumnName = "ADDDATE"
				.Type = GetType(Date)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Added On" 
				.Description = "Added On" 
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				' Date.Now is read once, when this line runs while the schema is built, not each
				' time an item is created.
				.DefaultValue = Date.Now
			End With
			objSchema.Add(objAddedOnPropertyInfo)

			'ChangedBy 
			Dim objChangedByPropertyInfo As New StringValuePropertyInfo
			' ChangedBy and ChangedOn are the optional counterparts of AddedBy and AddedOn, stored
			' in MODOPER and MODDATE and shown under Modified captions.
			With objChangedByPropertyInfo
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Modified By" 
				.Description = "Modified By" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MaxLength = 20
			End With
			objSchema.Add(objChangedByPropertyInfo)

			'ChangedOn 
			Dim objChangedOnPropertyInfo As New DateValuePropertyInfo
			With objChangedOnPropertyInfo
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(Date)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Modified On" 
				.Description = "Modified On" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objChangedOnPropertyInfo)

			'ConcurrencyId 
			Dim objConcurrencyIdPropertyInfo As New LongValuePropertyInfo
			' ConcurrencyId is one of only six required properties, with the three key parts,
			' AddedBy and AddedOn; its default of 0 lies inside its range.
			With objConcurrencyIdPropertyInfo
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id" 
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			objSchema.Add(objConcurrencyIdPropertyInfo)

			'Month 
			Dim objMonthPropertyInfo As New CodePropertyInfo
			' Month is one of five code properties, with Status, PriceLevel, PlanType and
			' PlanSpecificType.
			With objMonthPropertyInfo
				.Name = "Month"
				.ColumnName = "MONTH"
				.Type = GetType(Global.CALNENIX.API.Core.AppCode)
				.PropertyType = Enumerations.PropertyTypeEnum.Code
				.Caption = "Month" 
				.Description = "Month"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CodeParameter("Type", "MONTH", False))
			End With
			objSchema.Add(objMonthPropertyInfo)

			'UpdateContactFlag 
			Dim objUpdateContactFlagPropertyInfo As New BooleanValuePropertyInfo
			' UpdateContactFlag is the first of twelve Boolean flags in this schema, and each of
			' them is optional with a default of False.
			With objUpdateContactFlagPropertyInfo
				.Name = "UpdateContactFlag"
				.ColumnName = "UPDATE_CONTACT_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Update Contact Info?" 
				.Description = "Update Contact Info?" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = False
			End With
			objSchema.Add(objUpdateContactFlagPropertyInfo)

			'UpdateLocationFlag 
			Dim objUpdateLocationFlagPropertyInfo As New BooleanValuePropertyInfo
			With objUpdateLocationFlagPropertyInfo
				.Name = "UpdateLocationFlag"
				.ColumnName = "UPDATE_LOCATION_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Update Location Info?" 
				.Description = "Update Location Info?" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = False
			End With
			objSchema.Add(objUpdateLocationFlagPropertyInfo)

			'SharenetFlag 
			Dim objSharenetFlagPropertyInfo As New BooleanValuePropertyInfo
			With objSharenetFlagPropertyInfo
				.Name = "SharenetFlag"
				.ColumnName = "SHARENET_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Saved Intake to ShareNet?" 
				.Description = "Saved Intake to ShareNet?" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = False
			End With
			objSchema.Add(objSharenetFlagPropertyInfo)

			'SetupFilesFlag 
			Dim objSetupFilesFlagPropertyInfo As New BooleanValuePropertyInfo
			With objSetupFilesFlagPropertyInfo
				.Name = "SetupFilesFlag"
				.ColumnName = "SETUP_FILES_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Setup Files?" 
				.Description = "Setup Files?" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = False
			End With
			objSchema.Add(objSetupFilesFlagPropertyInfo)

			'SetupPhysicalFlag 
			Dim objSetupPhysicalFlagPropertyInfo As New BooleanValuePropertyInfo
			With objSetupPhysicalFlagPropertyInfo
				.Name = "SetupPhysicalFlag"
				.ColumnName = "SETUP_PHYSICAL_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Setup Physical Folders?" 
				.Description = "Setup Physical Folders?" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = False
			End With
			objSchema.Add(objSetupPhysicalFlagPropertyInfo)

			'SignedContractFlag 
			Dim objSignedContractFlagPropertyInfo As New BooleanValuePropertyInfo
			' Code and filters use the Name SignedContractFlag, while screens show the Caption;
			' the two are set separately.
			With objSignedContractFlagPropertyInfo
				.Name = "SignedContractFlag"
				.ColumnName = "SIGNED_CONTRACT_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Engagement Letter?" 
				.Description = "Engagement Letter?" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = False
			End With
			objSchema.Add(objSignedContractFlagPropertyInfo)

			'NonMembershipFlag 
			Dim objNonMembershipFlagPropertyInfo As New BooleanValuePropertyInfo
			' NON_MBR_FLAG is paired by name with NonMembershipPrice in NON_MBR_PRICE, and
			' RushFlag with RushPrice, but the schema enforces no rule between them.
			With objNonMembershipFlagPropertyInfo
				.Name = "NonMembershipFlag"
				.ColumnName = "NON_MBR_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "NonMember" 
				.Description = "NonMember" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = False
			End With
			objSchema.Add(objNonMembershipFlagPropertyInfo)

			'RushFlag 
			Dim objRushFlagPropertyInfo As New BooleanValuePropertyInfo
			With objRushFlagPropertyInfo
				.Name = "RushFlag"
				.ColumnName = "RUSH_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Rush" 
				.Description = "Rush" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = False
			End With
			objSchema.Add(objRushFlagPropertyInfo)

			'PricePerEmp 
			Dim objPricePerEmpPropertyInfo As New DecimalValuePropertyInfo
			' The bounds ±9999999999.99 allow ten whole digits and two decimal places.
			' PriceLevelAmount and BinderPrice share them, and all three default to 0.
			With objPricePerEmpPropertyInfo
				.Name = "PricePerEmp"
				.ColumnName = "PRICE_PER_EMP"
				.Type = GetType(Decimal)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Price Per Employee" 
				.Description = "Price Per Employee" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = -9999999999.99D
				.MaxValue = 9999999999.99D
			End With
			objSchema.Add(objPricePerEmpPropertyInfo)

			'ProformaOrderNumber 
			Dim objProformaOrderNumberPropertyInfo As New StringValuePropertyInfo
			With objProformaOrderNumberPropertyInfo
				.Name = "ProformaOrderNumber"
				.ColumnName = "PROFORMA_ORDER_NO"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Proforma Order No" 
				.Description = "Proforma Order No" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MaxLength = 10
			End With
			objSchema.Add(objProformaOrderNumberPropertyInfo)

			'SpecInvoiceDescription 
			Dim objSpecInvoiceDescriptionPropertyInfo As New StringValuePropertyInfo
			With objSpecInvoiceDescriptionPropertyInfo
				.Name = "SpecInvoiceDescription"
				.ColumnName = "SPEC_INVOICE_DESCR"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Special Invoice Description" 
				.Description = "Special Invoice Description" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MaxLength = 255
			End With
			objSchema.Add(objSpecInvoiceDescriptionPropertyInfo)

			'RushPrice 
			Dim objRushPricePropertyInfo As New DecimalValuePropertyInfo
			' RushPrice and NonMembershipPrice use wider bounds of eighteen nines, which Decimal
			' holds exactly.
			With objRushPricePropertyInfo
				.Name = "RushPrice"
				.ColumnName = "RUSH_PRICE"
				.Type = GetType(Decimal)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Rush Price Override" 
				.Description = "Rush Price Override" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = -999999999999999999D
				.MaxValue = 999999999999999999D
			End With
			objSchema.Add(objRushPricePropertyInfo)

			'NonMembershipPrice 
			Dim objNonMembershipPricePropertyInfo As New DecimalValuePropertyInfo
			With objNonMembershipPricePropertyInfo
				.Name = "NonMembershipPrice"
				.ColumnName = "NON_MBR_PRICE"
				.Type = GetType(Decimal)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "NonMember Price Override" 
				.Description = "NonMember Price Override" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = -999999999999999999D
				.MaxValue = 999999999999999999D
			End With
			objSchema.Add(objNonMembershipPricePropertyInfo)

			'StaffSpecialist 
			Dim objStaffSpecialistPropertyInfo As New StringValuePropertyInfo
			' StaffSpecialist is a free string of up to 20 characters, the same width as AddedBy
			' and ChangedBy, and no code list is attached to it.
			With objStaffSpecialistPropertyInfo
				.Name = "StaffSpecialist"
				.ColumnName = "STAFF_SPECIALIST"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Assigned Specialist" 
				.Description = "Assigned Specialist" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MaxLength = 20
			End With
			objSchema.Add(objStaffSpecialistPropertyInfo)

			'PlanType 
			Dim objPlanTypePropertyInfo As New CodePropertyInfo
			With objPlanTypePropertyInfo
				.Name = "PlanType"
				.ColumnName = "PLAN_TYPE"
				.Type = GetType(Global.CALNENIX.API.Core.AppCode)
				.PropertyType = Enumerations.PropertyTypeEnum.Code
				.Caption = "Plan Type" 
				.Description = "Plan Type"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CodeParameter("Type", "PELVINEX_PLAN_TYPE", False))
			End With
			objSchema.Add(objPlanTypePropertyInfo)

			'PlanDescription 
			Dim objPlanDescriptionPropertyInfo As New StringValuePropertyInfo
			' PlanDescription is limited to 50 characters, which is shorter than
			' SpecInvoiceDescription at 255.
			With objPlanDescriptionPropertyInfo
				.Name = "PlanDescription"
				.ColumnName = "PLAN_DESCRIPTION"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Plan Description" 
				.Description = "Plan Description" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MaxLength = 50
			End With
			objSchema.Add(objPlanDescriptionPropertyInfo)

			'AssignEmailSentFlag 
			Dim objAssignEmailSentFlagPropertyInfo As New BooleanValuePropertyInfo
			With objAssignEmailSentFlagPropertyInfo
				.Name = "AssignEmailSentFlag"
				.ColumnName = "ASSIGN_EMAIL_SENT_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Assign Email Sent Flag" 
				.Description = "Assign Email Sent Flag" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = False
			End With
			objSchema.Add(objAssignEmailSentFlagPropertyInfo)

			'AccessPlanId 
			Dim objAccessPlanIdPropertyInfo As New IntegerValuePropertyInfo
			' AccessPlanId is an Integer with no default, while PlanId is an auto-numbered Long,
			' so the two have different ranges.
			With objAccessPlanIdPropertyInfo
				.Name = "AccessPlanId"
				.ColumnName = "ACCESS_PLAN_ID"
				.Type = GetType(Integer)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Access Plan Id" 
				.Description = "Access Plan Id" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MinValue = -999999999
				.MaxValue = 999999999
			End With
			objSchema.Add(objAccessPlanIdPropertyInfo)

			'PlanSpecificType 
			Dim objPlanSpecificTypePropertyInfo As New CodePropertyInfo
			With objPlanSpecificTypePropertyInfo
				.Name = "PlanSpecificType"
				.ColumnName = "PLAN_SPECIFIC_TYPE"
				.Type = GetType(Global.CALNENIX.API.Core.AppCode)
				.PropertyType = Enumerations.PropertyTypeEnum.Code
				.Caption = "Plan Specific Type" 
				.Description = "Plan Specific Type"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CodeParameter("Type", "PELVINEX_PLAN_SPECIFIC_TYPE", False))
			End With
			objSchema.Add(objPlanSpecificTypePropertyInfo)

			'EngagementEmailSentFlag 
			Dim objEngagementEmailSentFlagPropertyInfo As New BooleanValuePropertyInfo
			With objEngagementEmailSentFlagPropertyInfo
				.Name = "EngagementEmailSentFlag"
				.ColumnName = "ENGAGEMENT_EMAIL_SENT_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Engagement Letter Sent?" 
				.Description = "Engagement Letter Sent?" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = False
			End With
			objSchema.Add(objEngagementEmailSentFlagPropertyInfo)

			'SharenetCompleteFlag 
			Dim objSharenetCompleteFlagPropertyInfo As New BooleanValuePropertyInfo
			With objSharenetCompleteFlagPropertyInfo
				.Name = "SharenetCompleteFlag"
				.ColumnName = "SHARENET_COMPLETE_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Saved Completed to ShareNet?" 
				.Description = "Saved Completed to ShareNet?" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = False
			End With
			objSchema.Add(objSharenetCompleteFlagPropertyInfo)

			'VerifySpecInstrFlag 
			Dim objVerifySpecInstrFlagPropertyInfo As New BooleanValuePropertyInfo
			With objVerifySpecInstrFlagPropertyInfo
				.Name = "VerifySpecInstrFlag"
				.ColumnName = "VERIFY_SPEC_INSTR_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Verified Special Instructions?" 
				.Description = "Verified Special Instructions?" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = False
			End With
			objSchema.Add(objVerifySpecInstrFlagPropertyInfo)

			'OtherAssnConcat 
			Dim objOtherAssnConcatPropertyInfo As New StringValuePropertyInfo
			With objOtherAssnConcatPropertyInfo
				.Name = "OtherAssnConcat"
				.ColumnName = "OTHER_ASSN_CONCAT"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Other Assn Concat" 
				.Description = "Other Assn Concat" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MaxLength = 8000
			End With
			objSchema.Add(objOtherAssnConcatPropertyInfo)

			'PriceLevelAmount 
			Dim objPriceLevelAmountPropertyInfo As New DecimalValuePropertyInfo
			With objPriceLevelAmountPropertyInfo
				.Name = "PriceLevelAmount"
				.ColumnName = "PRICE_LEVEL_AMOUNT"
				.Type = GetType(Decimal)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Price Level Amount" 
				.Description = "Price Level Amount" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = -9999999999.99D
				.MaxValue = 9999999999.99D
			End With
			objSchema.Add(objPriceLevelAmountPropertyInfo)

			'OtherAssnLastUpdate 
			Dim objOtherAssnLastUpdatePropertyInfo As New DateValuePropertyInfo
			With objOtherAssnLastUpdatePropertyInfo
				.Name = "OtherAssnLastUpdate"
				.ColumnName = "OTHER_ASSN_LAST_UPDATE"
				.Type = GetType(Date)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Other Assn Last Update" 
				.Description = "Other Assn Last Update" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objOtherAssnLastUpdatePropertyInfo)

			'BinderCount 
			Dim objBinderCountPropertyInfo As New IntegerValuePropertyInfo
			' BinderCount, like EmployeeCount, has no default, while BinderPrice below defaults to
			' 0.
			With objBinderCountPropertyInfo
				.Name = "BinderCount"
				.ColumnName = "BINDER_COUNT"
				.Type = GetType(Integer)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Binder Count" 
				.Description = "Binder Count" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.MinValue = -999999999
				.MaxValue = 999999999
			End With
			objSchema.Add(objBinderCountPropertyInfo)

			'BinderPrice 
			Dim objBinderPricePropertyInfo As New DecimalValuePropertyInfo
			With objBinderPricePropertyInfo
				.Name = "BinderPrice"
				.ColumnName = "BINDER_PRICE"
				.Type = GetType(Decimal)
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Binder Price" 
				.Description = "Binder Price" 
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = -9999999999.99D
				.MaxValue = 9999999999.99D
			End With
			objSchema.Add(objBinderPricePropertyInfo)

			'UserDefinedPelvinexAudits 
			Dim objUserDefinedPelvinexAuditsPropertyInfo As New ListPropertyInfo
			' List properties carry no ColumnName. They are reached through the relationship, not
			' stored as columns of USR_PELVINEX_PLAN.
			With objUserDefinedPelvinexAuditsPropertyInfo
				' The audits list is tied to a plan through all three key parts, mapping each to
				' the property of the same name on the child.
				.Name = "UserDefinedPelvinexAudits"
				.Type = GetType(IUserDefinedPelvinexAudits)
				.PropertyType = Enumerations.PropertyTypeEnum.Collection
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedPelvinexAudits)
				' MinOccurs and MaxOccurs are both 0 on every one of the nine lists in this
				' schema.
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				.Relationship.Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.Add(New RelationshipPair("SubcustomerId", "SubcustomerId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.Add(New RelationshipPair("PlanId", "PlanId", True, CType(4, Enumerations.ValuePropogationFlags)))
				' All nine lists are declared as Containment.
				.Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Containment
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objUserDefinedPelvinexAuditsPropertyInfo)

			'UserDefinedPelvinexIntakes 
			Dim objUserDefinedPelvinexIntakesPropertyInfo As New ListPropertyInfo
			With objUserDefinedPelvinexIntakesPropertyInfo
				' Intakes use the same three-key link as audits, so changing a key part affects
				' every one of these five lists alike.
				.Name = "UserDefinedPelvinexIntakes"
				.Type = GetType(IUserDefinedPelvinexIntakes)
				.PropertyType = Enumerations.PropertyTypeEnum.Collection
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedPelvinexIntakes)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				.Relationship.Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.Add(New RelationshipPair("SubcustomerId", "SubcustomerId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.Add(New RelationshipPair("PlanId", "PlanId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Containment
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objUserDefinedPelvinexIntakesPropertyInfo)

			'UserDefinedPelvinexPlanLocations 
			Dim objUserDefinedPelvinexPlanLocationsPropertyInfo As New ListPropertyInfo
			With objUserDefinedPelvinexPlanLocationsPropertyInfo
				' Plan locations are linked on the full three-part key.
				.Name = "UserDefinedPelvinexPlanLocations"
				.Type = GetType(IUserDefinedPelvinexPlanLocations)
				.PropertyType = Enumerations.PropertyTypeEnum.Collection
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedPelvinexPlanLocations)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				.Relationship.Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.Add(New RelationshipPair("SubcustomerId", "SubcustomerId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.Add(New RelationshipPair("PlanId", "PlanId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Containment
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objUserDefinedPelvinexPlanLocationsPropertyInfo)

			'UserDefinedPelvinexPlanNotes 
			Dim objUserDefinedPelvinexPlanNotesPropertyInfo As New ListPropertyInfo
			With objUserDefinedPelvinexPlanNotesPropertyInfo
				' Plan notes are linked on the full three-part key.
				.Name = "UserDefinedPelvinexPlanNotes"
				.Type = GetType(IUserDefinedPelvinexPlanNotes)
				.PropertyType = Enumerations.PropertyTypeEnum.Collection
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedPelvinexPlanNotes)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				.Relationship.Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.Add(New RelationshipPair("SubcustomerId", "SubcustomerId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.Add(New RelationshipPair("PlanId", "PlanId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Containment
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objUserDefinedPelvinexPlanNotesPropertyInfo)

			'UserDefinedPelvinexPlanStatuses 
			Dim objUserDefinedPelvinexPlanStatusesPropertyInfo As New ListPropertyInfo
			With objUserDefinedPelvinexPlanStatusesPropertyInfo
				' Plan statuses are the last list linked on all three key parts; the four lists
				' that follow use PlanId alone.
				.Name = "UserDefinedPelvinexPlanStatuses"
				.Type = GetType(IUserDefinedPelvinexPlanStatuses)
				.PropertyType = Enumerations.PropertyTypeEnum.Collection
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedPelvinexPlanStatuses)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				.Relationship.Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.Add(New RelationshipPair("SubcustomerId", "SubcustomerId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.Add(New RelationshipPair("PlanId", "PlanId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Containment
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objUserDefinedPelvinexPlanStatusesPropertyInfo)

			'UserDefinedObnoraViewPelvinexActivities 
			Dim objUserDefinedObnoraViewPelvinexActivitiesPropertyInfo As New ListPropertyInfo
			With objUserDefinedObnoraViewPelvinexActivitiesPropertyInfo
				' This list is matched on PlanId alone, so a plan with key ("C1", 5, 42) relates
				' to every row whose PlanId is 42, whatever the customer values.
				.Name = "UserDefinedObnoraViewPelvinexActivities"
				.Type = GetType(IUserDefinedObnoraViewPelvinexActivitiees)
				.PropertyType = Enumerations.PropertyTypeEnum.Collection
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedObnoraViewPelvinexActivitiees)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				' This is the only pair for this list; the customer key parts have no part in the
				' match.
				.Relationship.Add(New RelationshipPair("PlanId", "PlanId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Containment
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objUserDefinedObnoraViewPelvinexActivitiesPropertyInfo)

			'UserDefinedObnoraViewPelvinexNotes 
			Dim objUserDefinedObnoraViewPelvinexNotesPropertyInfo As New ListPropertyInfo
			With objUserDefinedObnoraViewPelvinexNotesPropertyInfo
				' Like the list above, this is linked on PlanId only.
				.Name = "UserDefinedObnoraViewPelvinexNotes"
				.Type = GetType(IUserDefinedObnoraViewPelvinexNotes)
				.PropertyType = Enumerations.PropertyTypeEnum.Collection
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedObnoraViewPelvinexNotes)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				.Relationship.Add(New RelationshipPair("PlanId", "PlanId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Containment
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objUserDefinedObnoraViewPelvinexNotesPropertyInfo)

			'UserDefinedObnoraViewPelvinexPlaninfos 
			Dim objUserDefinedObnoraViewPelvinexPlaninfosPropertyInfo As New ListPropertyInfo
			With objUserDefinedObnoraViewPelvinexPlaninfosPropertyInfo
				' This is linked on PlanId only.
				.Name = "UserDefinedObnoraViewPelvinexPlaninfos"
				.Type = GetType(IUserDefinedObnoraViewPelvinexPlaninfos)
				.PropertyType = Enumerations.PropertyTypeEnum.Collection
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedObnoraViewPelvinexPlaninfos)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				.Relationship.Add(New RelationshipPair("PlanId", "PlanId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Containment
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objUserDefinedObnoraViewPelvinexPlaninfosPropertyInfo)

			'UserDefinedObnoraViewPelvinexPlanlocationes 
			Dim objUserDefinedObnoraViewPelvinexPlanlocationesPropertyInfo As New ListPropertyInfo
			With objUserDefinedObnoraViewPelvinexPlanlocationesPropertyInfo
				' This is linked on PlanId only, and it is the last of the four view lists.
				.Name = "UserDefinedObnoraViewPelvinexPlanlocationes"
				.Type = GetType(IUserDefinedObnoraViewPelvinexPlanlocationes)
				.PropertyType = Enumerations.PropertyTypeEnum.Collection
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedObnoraViewPelvinexPlanlocationes)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				.Relationship.Add(New RelationshipPair("PlanId", "PlanId", True, CType(4, Enumerations.ValuePropogationFlags)))
				.Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Containment
				.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			End With
			objSchema.Add(objUserDefinedObnoraViewPelvinexPlanlocationesPropertyInfo)

			' The schema is added to Schemas only after all 60 properties are in it, and it is the
			' only schema this method adds.
			Schemas.Add(objSchema)

		End Sub
		
		''' <summary>
		''' Shared, so a caller can get the item descriptors without a collection instance. The
		''' result comes from the plan item type, not from this collection type.
		''' </summary>
		Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			' The same interface lookup as in InitializeClass, but made here on every call because
			' a shared method cannot read the instance field _ItemType.
			Dim tp As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedPelvinexPlan))
			' FlattenHierarchy together with Static also finds a public shared PropertyDescriptors
			' declared on a base class of the item type. Instance methods are not found, because
			' the Instance flag is absent.
			Dim getPD As System.Reflection.MethodInfo = tp.GetMethod( _
				"PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public _
				Or Reflection.BindingFlags.FlattenHierarchy)
			' If the item type offers no such method, TypeDescriptor lists its public properties
			' instead.
			If getPD Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(tp)
			Else
				' Nothing is passed both as the target, because the method is shared, and as the
				' argument list, so the method found must take no parameters or Invoke throws
				' TargetParameterCountException.
				Return CType(getPD.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function

#End Region

    End Class

End Namespace

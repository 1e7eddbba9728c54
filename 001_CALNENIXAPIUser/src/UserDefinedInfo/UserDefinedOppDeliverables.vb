' Defines the collection of user-defined opportunity deliverables, stored in the
' USR_OPP_DELIVERABLE table and built on the shared BusinessObjectCollection base. InitializeClass
' resolves the concrete list and item types through App, and InitializeSchema uses the list
' interface found there to name the schema. The schema describes every column, with a four-part
' key made of customer, sub-customer, opportunity and deliverable ids. Fill loads rows by putting
' those same four key values into the base Filter. New items come from CreateNew, which stamps
' AddedOn, and AddNew appends such an item and returns it by its index.
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports System.Collections.Generic
Imports CALNENIX.API.Generated
Imports System.ComponentModel


Namespace UserDefinedInfo

	''' <summary>
	''' Marked Serializable so the deserialization constructor below can rebuild the collection from
	''' a SerializationInfo.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedOppDeliverables
		Inherits CALNENIX.API.Core.BusinessObjectCollection
		Implements IUserDefinedOppDeliverables

		Public Sub New()
		End Sub

		''' <summary>
		''' Hands the organization and organization unit to the base, which the collection keeps for
		''' its data access.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

    ''' <summary>
    ''' Creates the collection as a named child of another business object, for example when it
    ''' hangs off an opportunity.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub
		''' <summary>
		''' Deserialization constructor, which the runtime needs so it can restore a serialized
		''' instance through the base class.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

		Protected Overrides Sub InitializeClass()
			' A name given to the constructor is kept. The type name is used only when the name is
			' empty.
			If Me.Name.Length = 0 Then
				Me.Name = "UserDefinedOppDeliverables"
			End If
      Me.CALNENIXNamespace = 33

			' The list and item interfaces are mapped to concrete API types through App, so the
			' base can build items of the registered implementation. InitializeSchema reads
			' _ListInterface for the schema name, so these fields must be set first.
			Me._ListInterface = GetType(IUserDefinedOppDeliverables)
			Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
			Me._ItemInterface = GetType(IUserDefinedOppDeliverable)
			Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)
		End Sub

		Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOppDeliverable Implements IUserDefinedOppDeliverables.Item
			Get
				' An index outside 0 to Count minus 1 returns Nothing instead of throwing. With
				' three items, Item(3) and Item(-1) both give Nothing.
				If (nIndex >= 0 And nIndex < Me.Items.Count) Then
					Return CType(MyBase.Item(nIndex), IUserDefinedOppDeliverable)
				Else
					Return Nothing
				End If
			End Get
		End Property

    ''' <summary>
    ''' Loads the deliverables that match one full composite key. It matches on the four key
    ''' columns, with the numeric ids passed as text.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, _
    ByVal SubcustomerId As Int32, _
    ByVal OpportunityId As Int64, _
    ByVal DeliverableId As Int64) Implements IUserDefinedOppDeliverables.Fill
      ' Clears any earlier criteria so that filters from an earlier Fill do not add up with the
      ' new ones.
      Me.Filter.Reset()
      Me.Filter.Add("MasterCustomerId", MasterCustomerId)
      ' CStr turns the numbers into filter text. SubcustomerId 5 becomes "5" and OpportunityId
      ' 1234 becomes "1234".
      Me.Filter.Add("SubcustomerId", CStr(SubcustomerId))
      Me.Filter.Add("OpportunityId", CStr(OpportunityId))
      Me.Filter.Add("DeliverableId", CStr(DeliverableId))
      ' The parameterless base Fill runs the query using the Filter built above.
      Me.Fill()
    End Sub

		''' <summary>
		''' The returned index is Count minus 1, which assumes the base appends at the end. AddNew
		''' relies on this index to read the new item back.
		''' </summary>
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedOppDeliverable) As Integer Implements IUserDefinedOppDeliverables.Add
			MyBase.Add(Item)
			Return Me.Count - 1
		End Function

		Public Overridable Overloads Function AddNew() As IUserDefinedOppDeliverable Implements IUserDefinedOppDeliverables.AddNew
			' Creates an item, appends it, then reads it back by the index that Add returned. The
			' caller gets the same instance that is now in the list.
			Return Me.Item(Me.Add(Me.CreateNew))
		End Function

		Public Overloads Function CreateNew() As IUserDefinedOppDeliverable Implements IUserDefinedOppDeliverables.CreateNew
			' BaseCreateNew builds the item from the resolved item type. It is then cast to the
			' item interface so AddedOn can be set.
			Dim newItem As IUserDefinedOppDeliverable = CType(MyBase.BaseCreateNew, IUserDefinedOppDeliverable)
			' AddedOn is set to the current time for each new item, so records added later carry
			' later stamps.
			newItem.AddedOn = DateTime.Now
			Return newItem
		End Function

		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedOppDeliverable) Implements IUserDefinedOppDeliverables.Remove
			MyBase.Remove(Item)
		End Sub

    ''' <summary>
    ''' Builds one schema that maps the properties to USR_OPP_DELIVERABLE columns. KeyPosition
    ''' values 1 to 4 form the primary key, and 0 marks a column that is not part of the key.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim schema As ISchema = New CALNENIX.API.Core.Schema()
      schema.Name = Me._ListInterface.FullName
      schema.ItemCaption = "Opp Deliverable"
      schema.TableName = "USR_OPP_DELIVERABLE"
      schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

      Dim valProp As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "MasterCustomerId", _
      .ColumnName = "MASTER_CUSTOMER_ID", _
      .Type = GetType(String), _
      .PropertyType = PropertyTypeEnum.DataProperty, _
      .Caption = "Master Customer Id", _
      .Description = "Master Customer Id", _
      .IsValueType = True, _
      .IsRequired = True, _
      .Unicode = False, _
      .KeyPosition = 1, _
      .AccessModifier = AccessModifiers.AssemblyProtected}
      ' MASTER_CUSTOMER_ID holds at most 12 non-Unicode characters.
      valProp.MaxLength = 12
      schema.Add(valProp)

      ' Second key part. Values range from 0 to 999 and default to 0.
      Dim intProp As CALNENIX.API.Core.IntegerValuePropertyInfo = New CALNENIX.API.Core.IntegerValuePropertyInfo() With {.Name = "SubcustomerId", _
      .ColumnName = "SUB_CUSTOMER_ID", _
      .Type = GetType(Integer), _
      .PropertyType = PropertyTypeEnum.DataProperty, _
      .Caption = "Sub Customer Id", _
      .Description = "Sub Customer Id", _
      .IsValueType = True, _
      .IsRequired = True, _
      .Unicode = False, _
      .KeyPosition = 2, _
      .AccessModifier = AccessModifiers.AssemblyProtected, _
      .DefaultValue = 0, _
      .MinValue = 0, _
      .MaxValue = 999}
      schema.Add(intProp)


      ' Third key part, a long of up to twelve digits (0 to 999999999999).
      Dim numProp As CALNENIX.API.Core.LongValuePropertyInfo = New CALNENIX.API.Core.LongValuePropertyInfo() With {.Name = "OpportunityId", _
      .ColumnName = "OPPORTUNITY_ID", _
      .Type = GetType(Long), _
      .PropertyType = PropertyTypeEnum.DataProperty, _
      .Caption = "Opportunity Id", _
      .Description = "Opportunity Id", _
      .IsValueType = True, _
      .IsRequired = True, _
      .Unicode = False, _
      .KeyPosition = 3, _
      .AccessModifier = AccessModifiers.AssemblyProtected, _
      .DefaultValue = 0, _
      .MinValue = 0, _
      .MaxValue = 999999999999}
      schema.Add(numProp)


      ' Fourth key part. It is auto-numbered, so a new row gets its value when stored, not from
      ' the caller.
      numProp = New CALNENIX.API.Core.LongValuePropertyInfo() With {.Name = "DeliverableId", _
      .ColumnName = "DELIVERABLE_ID", _
      .Type = GetType(Long), _
      .PropertyType = PropertyTypeEnum.DataProperty, _
      .Caption = "Deliverable Id", _
      .Description = "Deliverable Id", _
      .IsValueType = True, _
      .IsRequired = True, _
      .Unicode = False, _
      .KeyPosition = 4, _
      .AccessModifier = AccessModifiers.AssemblyProtected, _
      .IsAutoNumbered = True, _
      .DefaultValue = 0, _
      .MinValue = 0, _
      .MaxValue = 999999999999}
      schema.Add(numProp)


      ' A required code property, so it is not a free value. Its allowed values are looked up
      ' under subsystem USR and type DELIVERABLE_TYPE.
      Dim strProp As CALNENIX.API.Core.CodePropertyInfo = New CALNENIX.API.Core.CodePropertyInfo() With {.Name = "DeliverableType", _
      .ColumnName = "DELIVERABLE_TYPE", _
      .Type = GetType(CALNENIX.API.Core.AppCode), _
      .PropertyType = PropertyTypeEnum.CodeProperty, _
      .Caption = "Deliverable Type", _
      .Description = "Deliverable Type", _
      .IsValueType = True, _
      .IsRequired = True, _
      .Unicode = False, _
      .KeyPosition = 0, _
      .AccessModifier = AccessModifiers.AssemblyProtected}
      strProp.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
      strProp.Parameters.Add(New CodeParameter("Type", "DELIVERABLE_TYPE", False))
      schema.Add(strProp)

      ' The received, due and delivered dates are all optional and have no default.
      Dim dateProp As CALNENIX.API.Core.DateValuePropertyInfo = New CALNENIX.API.Core.DateValuePropertyInfo() With {.Name = "ReceivedDate", _
      .ColumnName = "RECEIVED_DATE", _
      .Type = GetType(DateTime), _
      .PropertyType = PropertyTypeEnum.DataProperty, _
      .Caption = "Received", _
      .Description = "Received", _
      .IsValueType = True, _
      .IsRequired = False, _
      .Unicode = False, _
      .KeyPosition = 0, _
      .AccessModifier = AccessModifiers.AssemblyProtected}
      schema.Add(dateProp)


      dateProp = New CALNENIX.API.Core.DateValuePropertyInfo() With {.Name = "DueDate", _
      .ColumnName = "DUE_DATE", _
      .Type = GetType(DateTime), _
      .PropertyType = PropertyTypeEnum.DataProperty, _
      .Caption = "Due", _
      .Description = "Due", _
      .IsValueType = True, _
      .IsRequired = False, _
      .Unicode = False, _
      .KeyPosition = 0, _
      .AccessModifier = AccessModifiers.AssemblyProtected}
      schema.Add(dateProp)

      dateProp = New CALNENIX.API.Core.DateValuePropertyInfo() With {.Name = "DeliveredDate", _
      .ColumnName = "DELIVERED_DATE", _
      .Type = GetType(DateTime), _
      .PropertyType = PropertyTypeEnum.DataProperty, _
      .Caption = "Delivered", _
      .Description = "Delivered", _
      .IsValueType = True, _
      .IsRequired = False, _
      .Unicode = False, _
      .KeyPosition = 0, _
      .AccessModifier = AccessModifiers.AssemblyProtected}
      schema.Add(dateProp)

      ' COMMENTS is the only Unicode text column here and has no MaxLength set.
      Dim memoProp As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "Comments", _
      .ColumnName = "COMMENTS", _
      .Type = GetType(String), _
      .PropertyType = PropertyTypeEnum.DataProperty, _
      .Caption = "Comments", _
      .Description = "Comments", _
      .IsValueType = True, _
      .IsRequired = False, _
      .Unicode = True, _
      .KeyPosition = 0, _
      .AccessModifier = AccessModifiers.AssemblyProtected}
      schema.Add(memoProp)

      ' The audit user who added the row is required and limited to 20 characters. The column
      ' names ADDOPER and ADDDATE differ from the property names.
      Dim tsProp As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "AddedBy", _
      .ColumnName = "ADDOPER", _
      .Type = GetType(String), _
      .PropertyType = PropertyTypeEnum.DataProperty, _
      .Caption = "Added By", _
      .Description = "Added By", _
      .IsValueType = True, _
      .IsRequired = True, _
      .Unicode = False, _
      .KeyPosition = 0, _
      .AccessModifier = AccessModifiers.AssemblyProtected}
      tsProp.MaxLength = 20
      schema.Add(tsProp)


      ' DateTime.Now is read once, when InitializeSchema runs, so CreateNew sets AddedOn to the time
      ' each record is added.
      Dim tsdateProp As CALNENIX.API.Core.DateValuePropertyInfo = New CALNENIX.API.Core.DateValuePropertyInfo() With {.Name = "AddedOn", _
      .ColumnName = "ADDDATE", _
      .Type = GetType(DateTime), _
      .PropertyType = PropertyTypeEnum.DataProperty, _
      .Caption = "Added On", _
      .Description = "Added On", _
      .IsValueType = True, _
      .IsRequired = True, _
      .Unicode = False, _
      .KeyPosition = 0, _
      .AccessModifier = AccessModifiers.AssemblyProtected, _
      .DefaultValue = DateTime.Now}
      schema.Add(tsdateProp)
      ' The modifier and modified-on fields are optional, because a row that has never been
      ' changed has no values for them.
      tsProp = New CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "ChangedBy", _
      .ColumnName = "MODOPER", _
      .Type = GetType(String), _
      .PropertyType = PropertyTypeEnum.DataProperty, _
      .Caption = "Modified By", _
      .Description = "Modified By", _
      .IsValueType = True, _
      .IsRequired = False, _
      .Unicode = False, _
      .KeyPosition = 0, _
      .AccessModifier = AccessModifiers.AssemblyProtected}
      tsProp.MaxLength = 20
      schema.Add(tsProp)


      tsdateProp = New CALNENIX.API.Core.DateValuePropertyInfo() With {.Name = "ChangedOn", _
      .ColumnName = "MODDATE", _
      .Type = GetType(DateTime), _
      .PropertyType = PropertyTypeEnum.DataProperty, _
      .Caption = "Modified On", _
      .Description = "Modified On", _
      .IsValueType = True, _
      .IsRequired = False, _
      .Unicode = False, _
      .KeyPosition = 0, _
      .AccessModifier = AccessModifiers.AssemblyProtected}
      schema.Add(tsdateProp)


      ' Required and defaulting to 0, with the same twelve-digit range as the id columns.
      Dim concProp As CALNENIX.API.Core.LongValuePropertyInfo = New CALNENIX.API.Core.LongValuePropertyInfo() With {.Name = "ConcurrencyId", _
      .ColumnName = "CONCURRENCY_ID", _
      .Type = GetType(Long), _
      .PropertyType = PropertyTypeEnum.DataProperty, _
      .Caption = "Concurrency Id", _
      .Description = "Concurrency Id", _
      .IsValueType = True, _
      .IsRequired = True, _
      .Unicode = False, _
      .KeyPosition = 0, _
      .AccessModifier = AccessModifiers.AssemblyProtected, _
      .DefaultValue = 0, _
      .MinValue = 0, _
      .MaxValue = 999999999999}
      schema.Add(concProp)

      ' Optional code property whose values are looked up under subsystem USR and type
      ' DELIVERABLE_SOURCE.
      strProp = New CALNENIX.API.Core.CodePropertyInfo() With {.Name = "DeliverableSource", _
      .ColumnName = "DELIVERABLE_SOURCE", _
      .Type = GetType(CALNENIX.API.Core.AppCode), _
      .PropertyType = PropertyTypeEnum.CodeProperty, _
      .Caption = "Deliverable Source", _
      .Description = "Deliverable Source", _
      .IsValueType = True, _
      .IsRequired = False, _
      .Unicode = False, _
      .KeyPosition = 0, _
      .AccessModifier = AccessModifiers.AssemblyProtected}
      strProp.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
      strProp.Parameters.Add(New CodeParameter("Type", "DELIVERABLE_SOURCE", False))
      schema.Add(strProp)

      ' The base uses the registered schema for its column and key mapping.
      Me.Schemas.Add(schema)
    End Sub


		''' <summary>
		''' Gives the property descriptors of the concrete item type without needing an instance.
		''' This lets callers bind columns or grids to an empty collection.
		''' </summary>
		Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection

			Dim pdc As PropertyDescriptorCollection = Nothing
			Dim mi As Reflection.MethodInfo = Nothing
			Dim c As Type = Nothing

			c = App.GetAPITypeForInterface(GetType(IUserDefinedOppDeliverable))
			' FlattenHierarchy also finds a public shared PropertyDescriptors that the item type
			' inherits from a base class.
			mi = c.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)

			' If no such method exists, the code falls back to the standard TypeDescriptor
			' properties of the concrete type.
			If mi Is Nothing Then
				pdc = TypeDescriptor.GetProperties(c)
			Else
				' The method is shared and takes no arguments, so it is called with no target and
				' no parameters, and its result is cast to the collection type.
				pdc = CType(mi.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			End If

			Return pdc
		End Function

	End Class

End Namespace

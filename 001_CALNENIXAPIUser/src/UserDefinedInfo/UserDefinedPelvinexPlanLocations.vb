' Loads and describes plan-location rows for one database table. InitializeClass records the list
' and item interfaces and resolves their concrete types through [Global].App. InitializeSchema
' builds the single schema that maps each property to its column, with key positions, types,
' ranges and lengths. Fill puts the four key values into the collection's Filter and then runs the
' parameterless base Fill. CreateNew and AddNew build items through the base class and stamp
' AddedOn, and the shared PropertyDescriptors asks the resolved item type for its descriptors,
' falling back to TypeDescriptor.
Imports System.Runtime.Serialization

Namespace UserDefinedInfo
''' <summary>
''' Collection of plan-location records stored in the USR_PELVINEX_PLAN_LOCATION table. Each record
''' is keyed by master customer, subcustomer, plan and location, in that order.
''' </summary>
<Serializable()> _
Public Class UserDefinedPelvinexPlanLocations
   Inherits CALNENIX.API.Core.BusinessObjectCollection
   Implements IUserDefinedPelvinexPlanLocations

#Region " Construction "

   ''' <summary>
   ''' Passes straight to the base constructor; this class sets no state of its own here.
   ''' </summary>
   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   ''' The organization and organization-unit ids go to the base class unchanged.
   ''' </summary>
   Public Sub New(ByVal OrgId As String, _
                  ByVal OrgUnitId As String)

      MyBase.New(OrgId, OrgUnitId)

   End Sub

   ''' <summary>
   ''' Passes the name and parent to the base class; InitializeClass replaces Name only when it is
   ''' empty, so a non-empty name is kept.
   ''' </summary>
   Public Sub New(ByVal Name As String, _
                  ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)

      MyBase.New(Name, ParentObject)

   End Sub

   ''' <summary>
   ''' Serialization constructor; it lets a formatter rebuild the collection through the base
   ''' class's (info, context) constructor, matching the Serializable attribute on the class.
   ''' </summary>
   Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)

      MyBase.New(info, context)

   End Sub

   Protected Overrides Sub InitializeClass()

      ' Only an empty name is replaced by the class name, so a caller-supplied name survives
      ' initialization.
      If Me.Name.Length = 0 Then
         Me.Name = "UserDefinedPelvinexPlanLocations"
      End If
      Me.CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo

      ' The interface fields are set before the type lookups because the next lines read them, and
      ' InitializeSchema also uses _ListInterface.FullName as the schema name.
      Me._ListInterface = GetType(IUserDefinedPelvinexPlanLocations)
      ' The concrete list type is taken from the interface-to-type mapping held by [Global].App
      ' rather than named directly.
      Me._ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
      Me._ItemInterface = GetType(IUserDefinedPelvinexPlanLocation)
      ' Same lookup for the item type; PropertyDescriptors resolves the item type the same way.
      Me._ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

   End Sub

#End Region

#Region " Child Access "

   ''' <summary>
   ''' An out-of-range index returns Nothing rather than throwing, e.g. with 3 items, indexes 0 to 2
   ''' return items, while 3 or -1 return Nothing.
   ''' </summary>
   Public Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexPlanLocation Implements IUserDefinedPelvinexPlanLocations.Item
      Get
         ' Both comparisons are evaluated because And does not short-circuit; that is harmless
         ' here because neither side can fail.
         If nIndex >= 0 And nIndex < Me.Items.Count Then
            ' CType throws InvalidCastException if the stored element does not implement the item
            ' interface.
            Return CType(MyBase.Item(nIndex), IUserDefinedPelvinexPlanLocation)
         Else
            Return Nothing
         End If
      End Get
   End Property

#End Region

#Region " Fill Methods "

   ''' <summary>
   ''' The four arguments match key positions 1 to 4 in InitializeSchema, so one call narrows the
   ''' load to the rows with that full key.
   ''' </summary>
   Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal PlanId As Long, ByVal LocationId As Long) Implements IUserDefinedPelvinexPlanLocations.Fill
      Dim myFilter As CALNENIX.API.Core.Filter = Me.Filter

      ' Reset runs before the Add calls so that criteria from an earlier use of the same Filter
      ' are not mixed with these four.
      myFilter.Reset()
      myFilter.Add("MasterCustomerId", MasterCustomerId)
      ' Filter values are strings, so numeric keys are converted with CStr, e.g. SubcustomerId 5
      ' becomes "5" and PlanId 1234 becomes "1234".
      myFilter.Add("SubcustomerId", CStr(SubcustomerId))
      myFilter.Add("PlanId", CStr(PlanId))
      myFilter.Add("LocationId", CStr(LocationId))

      ' The parameterless Fill does the load using the criteria just placed on the Filter.
      Me.Fill()
   End Sub

#End Region

#Region " Add, AddNew, Remove, CreateNew "

   ''' <summary>
   ''' Returns the new item's index, assuming the base Add appends at the end; with 2 items already
   ''' present, Count becomes 3 and 2 is returned.
   ''' </summary>
   Public Overridable Overloads Function Add(ByVal Item As IUserDefinedPelvinexPlanLocation) As Integer Implements IUserDefinedPelvinexPlanLocations.Add
      MyBase.Add(Item)
      Return Me.Count - 1
   End Function

   Public Overridable Overloads Function AddNew() As IUserDefinedPelvinexPlanLocation Implements IUserDefinedPelvinexPlanLocations.AddNew
      ' Creates an item, adds it, and reads it back through the index that Add returns, so the
      ' caller gets the same instance that is now in the collection.
      Return Me.Item(Me.Add(Me.CreateNew))
   End Function

   ''' <summary>
   ''' CreateNew builds the item but does not add it; use AddNew to create and append in one step.
   ''' </summary>
   Public Overloads Function CreateNew() As IUserDefinedPelvinexPlanLocation Implements IUserDefinedPelvinexPlanLocations.CreateNew
      ' The cast throws if the object created does not implement IUserDefinedPelvinexPlanLocation.
      Dim newItem As IUserDefinedPelvinexPlanLocation = CType(MyBase.BaseCreateNew, IUserDefinedPelvinexPlanLocation)
      ' Stamps local time, not UTC. The other required fields, such as AddedBy and the keys, are
      ' not set here.
      newItem.AddedOn = DateTime.Now
      Return newItem
   End Function

   Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedPelvinexPlanLocation) Implements IUserDefinedPelvinexPlanLocations.Remove
      ' Removal is handled entirely by the base collection.
      MyBase.Remove(Item)
   End Sub

#End Region

#Region " IBO Implementation "

   ''' <summary>
   ''' Builds one schema whose property entries tie each property Name to a ColumnName. KeyPosition
   ''' values 1 to 4 form the key, and KeyPosition 0 marks a non-key column.
   ''' </summary>
   Protected Overrides Sub InitializeSchema()
      Dim mySchema As CALNENIX.API.Core.ISchema

      mySchema = New CALNENIX.API.Core.Schema()

      With mySchema
         ' The schema is named by the list interface's full name, which InitializeClass must
         ' already have set.
         .Name = _ListInterface.FullName
         .ItemCaption = "PELVINEX Plan Location"
         .TableName = "USR_PELVINEX_PLAN_LOCATION"
         ' Marks the source as a table, not another kind of database object.
         .DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
      End With

      ' The cast exposes the schema's property list, so each .Add inside this block appends a
      ' property entry in the order written.
      With CType(mySchema, CALNENIX.API.Core.IPropertyInfoList)

         Dim masterCustomerIdInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
         With masterCustomerIdInfo
            .Name = "MasterCustomerId"
            .ColumnName = "MASTER_CUSTOMER_ID"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Master Customer Id"
            .Description = "Master Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' First key part; together with the next three key parts it forms the filter that Fill
            ' builds.
            .KeyPosition = 1
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            ' Twelve characters, the same limit used by ContactMasterCustomer and
            ' LocMasterCustomerId.
            .MaxLength = 12
         End With
         .Add(masterCustomerIdInfo)

         Dim subcustomerIdInfo As New CALNENIX.API.Core.IntegerValuePropertyInfo()
         With subcustomerIdInfo
            .Name = "SubcustomerId"
            .ColumnName = "SUB_CUSTOMER_ID"
            .Type = GetType(Integer)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Sub Customer Id"
            .Description = "Sub Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .DefaultValue = 0
            .MinValue = 0
            ' Subcustomer values are limited to 0 through 999, the same range used by
            ' ContactSubcustomer and LocSubcustomerId.
            .MaxValue = 999
         End With
         .Add(subcustomerIdInfo)

         Dim planIdInfo As New CALNENIX.API.Core.LongValuePropertyInfo()
         With planIdInfo
            .Name = "PlanId"
            .ColumnName = "PLAN_ID"
            ' Long is needed because the maximum below, 999,999,999,999, is far above
            ' Integer.MaxValue of 2,147,483,647.
            .Type = GetType(Long)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Plan Id"
            .Description = "Plan Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 3
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
         End With
         .Add(planIdInfo)

         Dim locationIdInfo As New CALNENIX.API.Core.LongValuePropertyInfo()
         With locationIdInfo
            .Name = "LocationId"
            .ColumnName = "LOCATION_ID"
            .Type = GetType(Long)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Location Id"
            .Description = "Location Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 4
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            ' LocationId is auto-numbered and still a required key part, and Fill includes it in
            ' the filter.
            .IsAutoNumbered = True
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
         End With
         .Add(locationIdInfo)

         Dim locationNameInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
         With locationNameInfo
            .Name = "LocationName"
            .ColumnName = "LOCATION_NAME"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Location Name"
            .Description = "Location Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            ' KeyPosition 0 marks a non-key column; every entry after LocationId uses it.
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .MaxLength = 50
         End With
         .Add(locationNameInfo)

         Dim locationAddressIdInfo As New CALNENIX.API.Core.LongValuePropertyInfo()
         With locationAddressIdInfo
            .Name = "LocationAddressId"
            .ColumnName = "LOCATION_ADDRESS_ID"
            .Type = GetType(Long)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Location Address Id"
            .Description = "Location Address Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .DefaultValue = 0
            .MinValue = 0
            ' Address ids share the 0 to 999,999,999,999 range used by the Long id columns.
            .MaxValue = 999999999999
         End With
         .Add(locationAddressIdInfo)

         Dim staffSpecialistInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
         With staffSpecialistInfo
            .Name = "StaffSpecialist"
            .ColumnName = "STAFF_SPECIALIST"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Staff Specialist"
            .Description = "Staff Specialist"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .MaxLength = 20
         End With
         .Add(staffSpecialistInfo)

         Dim contactMasterCustomerInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
         With contactMasterCustomerInfo
            .Name = "ContactMasterCustomer"
            .ColumnName = "CONTACT_MAST_CUST"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Contact Mast Cust"
            .Description = "Contact Mast Cust"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .MaxLength = 12
         End With
         .Add(contactMasterCustomerInfo)

         Dim contactSubcustomerInfo As New CALNENIX.API.Core.IntegerValuePropertyInfo()
         With contactSubcustomerInfo
            .Name = "ContactSubcustomer"
            .ColumnName = "CONTACT_SUB_CUST"
            .Type = GetType(Integer)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Contact Sub Cust"
            .Description = "Contact Sub Cust"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999
         End With
         .Add(contactSubcustomerInfo)

         Dim contactAddressIdInfo As New CALNENIX.API.Core.LongValuePropertyInfo()
         With contactAddressIdInfo
            .Name = "ContactAddressId"
            .ColumnName = "CONTACT_ADDRESS_ID"
            .Type = GetType(Long)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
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
         .Add(contactAddressIdInfo)

         Dim contactPhoneInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
         With contactPhoneInfo
            .Name = "ContactPhone"
            .ColumnName = "CONTACT_PHONE"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Contact Phone"
            .Description = "Contact Phone"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            ' Contact phone, email, name and both formatted-address columns allow up to 8000
            ' characters.
            .MaxLength = 8000
         End With
         .Add(contactPhoneInfo)

         Dim contactEmailInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
         With contactEmailInfo
            .Name = "ContactEmail"
            .ColumnName = "CONTACT_EMAIL"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Contact Email"
            .Description = "Contact Email"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .MaxLength = 8000
         End With
         .Add(contactEmailInfo)

         Dim addedByInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
         With addedByInfo
            .Name = "AddedBy"
            ' Property names and column names differ here (AddedBy maps to ADDOPER), so this entry
            ' is the only link between them.
            .ColumnName = "ADDOPER"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            ' AddedBy is required, and CreateNew does not set it.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .MaxLength = 20
         End With
         .Add(addedByInfo)

         Dim addedOnInfo As New CALNENIX.API.Core.DateValuePropertyInfo()
         With addedOnInfo
            .Name = "AddedOn"
            ' ADDDATE is required; CreateNew overwrites the schema default with the creation time.
            .ColumnName = "ADDDATE"
            .Type = GetType(Date)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn when
            ' each item is created.
            .DefaultValue = DateTime.Now
         End With
         .Add(addedOnInfo)

         Dim changedByInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
         With changedByInfo
            .Name = "ChangedBy"
            ' ChangedBy and ChangedOn are optional, unlike their Added counterparts.
            .ColumnName = "MODOPER"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .MaxLength = 20
         End With
         .Add(changedByInfo)

         Dim changedOnInfo As New CALNENIX.API.Core.DateValuePropertyInfo()
         With changedOnInfo
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(Date)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            ' Unlike AddedOn, ChangedOn has no DefaultValue.
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
         End With
         .Add(changedOnInfo)

         Dim concurrencyIdInfo As New CALNENIX.API.Core.LongValuePropertyInfo()
         With concurrencyIdInfo
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(Long)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            ' ConcurrencyId is required and starts from the default of 0.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
         End With
         .Add(concurrencyIdInfo)

         Dim contactNameInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
         With contactNameInfo
            .Name = "ContactName"
            .ColumnName = "CONTACT_NAME"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Contact Name"
            .Description = "Contact Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .MaxLength = 8000
         End With
         .Add(contactNameInfo)

         Dim staffNameInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
         With staffNameInfo
            .Name = "StaffName"
            .ColumnName = "STAFF_NAME"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Staff Name"
            .Description = "Staff Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .MaxLength = 8000
         End With
         .Add(staffNameInfo)

         Dim contactFormattedAddressInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
         With contactFormattedAddressInfo
            .Name = "ContactFormattedAddress"
            .ColumnName = "CONTACT_FORMATTED_ADDRESS"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Contact Formatted Address"
            .Description = "Contact Formatted Address"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .MaxLength = 8000
         End With
         .Add(contactFormattedAddressInfo)

         Dim locationFormattedAddressInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
         With locationFormattedAddressInfo
            .Name = "LocationFormattedAddress"
            .ColumnName = "LOCATION_FORMATTED_ADDRESS"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Location Formatted Address"
            .Description = "Location Formatted Address"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .MaxLength = 8000
         End With
         .Add(locationFormattedAddressInfo)

         Dim locMasterCustomerIdInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
         With locMasterCustomerIdInfo
            .Name = "LocMasterCustomerId"
            .ColumnName = "LOC_MASTER_CUSTOMER_ID"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Loc Master Customer Id"
            .Description = "Loc Master Customer Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .MaxLength = 12
         End With
         .Add(locMasterCustomerIdInfo)

         Dim locSubcustomerIdInfo As New CALNENIX.API.Core.IntegerValuePropertyInfo()
         With locSubcustomerIdInfo
            .Name = "LocSubcustomerId"
            .ColumnName = "LOC_SUB_CUSTOMER_ID"
            .Type = GetType(Integer)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Loc Sub Customer Id"
            .Description = "Loc Sub Customer Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999
         End With
         .Add(locSubcustomerIdInfo)

         Dim accessLocIdInfo As New CALNENIX.API.Core.IntegerValuePropertyInfo()
         With accessLocIdInfo
            .Name = "AccessLocId"
            .ColumnName = "ACCESS_LOC_ID"
            .Type = GetType(Integer)
            .PropertyType = Enumerations.PropertyTypeEnum.Persistent
            .Caption = "Access Loc Id"
            .Description = "Access Loc Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            ' AccessLocId is the only entry that allows negatives. Its range of plus or minus
            ' 999,999,999 fits in Integer, and unlike the other numeric entries it sets no
            ' DefaultValue.
            .MinValue = -999999999
            .MaxValue = 999999999
         End With
         .Add(accessLocIdInfo)

      End With

      ' Once registered in Schemas, this schema supplies the table and column mapping for the
      ' collection.
      Me.Schemas.Add(mySchema)

   End Sub

   ''' <summary>
   ''' Shared, so callers can get item property descriptors without a collection instance; the item
   ''' type is resolved the same way as in InitializeClass.
   ''' </summary>
   Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      Dim myType As Type
      Dim myMethodInfo As System.Reflection.MethodInfo

      myType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedPelvinexPlanLocation))
      ' Looks for a public static method named PropertyDescriptors, including one inherited from a
      ' base type, since FlattenHierarchy is set.
      myMethodInfo = myType.GetMethod( _
         "PropertyDescriptors", _
         Reflection.BindingFlags.Static Or _
         Reflection.BindingFlags.Public Or _
         Reflection.BindingFlags.FlattenHierarchy)

      ' If the item type has no such method, the descriptors come from TypeDescriptor reflecting
      ' over the concrete item type.
      If myMethodInfo Is Nothing Then
         Return System.ComponentModel.TypeDescriptor.GetProperties(myType)
      Else
         ' Invoke with a Nothing target and no arguments works only for a parameterless static
         ' method; the result is cast to PropertyDescriptorCollection.
         Return CType(myMethodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If

   End Function

#End Region

End Class
End Namespace

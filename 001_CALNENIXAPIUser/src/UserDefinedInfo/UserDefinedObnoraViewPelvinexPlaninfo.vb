Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
#Region "USR_OBNORA_VW_PELVINEX_PlanInfo Collection"
  ''' <summary>
  ''' Serializable works together with the (info, context) constructor below, so the collection can
  ''' be rebuilt from a serialized stream. Removing either one breaks deserialization.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedObnoraViewPelvinexPlaninfos
    Inherits BusinessObjectCollection
    Implements IUserDefinedObnoraViewPelvinexPlaninfos

    ''' <summary>
    ''' Parameterless constructor
    ''' </summary>
    ''' <remarks>
    ''' Initializes the new collection based upon default parameters
    ''' </remarks>
    Sub New()
      MyBase.new()
    End Sub

    ''' <summary>
    ''' Passes the organization and organization unit straight to the base collection. No Name is
    ''' set here, so InitializeClass falls back to the default name.
    ''' </summary>
    Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.new(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Initialization constructor
    ''' </summary>
    ''' <remarks>
    ''' Initializes a new instance of the collection based upon a parent object.
    ''' </remarks>
    Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.new(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' ISerializable constructor
    ''' </summary>
    ''' <param name="info"> 
    ''' The SerializationInfo object containing the information required to serialize the BusinessObjectCollection derived object.
    ''' </param>
    ''' <param name="context"> 
    ''' The StreamingContext object containing the source and destination of the serialized stream associated with the BusinessObjectCollection derived object.
    ''' </param>
    ''' <remarks>
    ''' Initializes a new instance of a BusinessObjectCollection derived object with serialized data.
    ''' </remarks>
    Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.new(info, context)
    End Sub

    ''' <summary>
    ''' Initialize Class Values
    ''' </summary>
    ''' <remarks>
    ''' Assigns the namespace for the object.
    ''' Assigns the type of the list interface for the collection.
    ''' Assigns the type of the item interface for the collection.
    ''' </remarks>
    Protected Overrides Sub InitializeClass()
      ' A name already given through the (Name, ParentObject) constructor is kept. Only an empty
      ' name is replaced with the class name.
      If (Name.Length = 0) Then
        Name = "UserDefinedObnoraViewPelvinexPlaninfos"
      End If
      Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
      ' Each interface is assigned before the matching type is resolved, because it is the
      ' argument for that lookup. The concrete list and item types come from
      ' App.GetAPITypeForInterface rather than being fixed in this file.
      _ListInterface = GetType(IUserDefinedObnoraViewPelvinexPlaninfos)
      _ListType = App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedObnoraViewPelvinexPlaninfo)
      _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    ''' <summary>
    ''' Shadows hides the base Item only when the caller's reference has this class's static type.
    ''' Through a base reference, the base Item runs instead. An index below 0 or at or past Count
    ''' returns Nothing rather than throwing. For example, with Count 3, index 3 gives Nothing.
    ''' </summary>
    Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexPlaninfo Implements IUserDefinedObnoraViewPelvinexPlaninfos.Item
      Get
        If (nIndex >= 0 And nIndex < Items.Count) Then
          Item = CType(MyBase.Item(nIndex), IUserDefinedObnoraViewPelvinexPlaninfo)
        Else
          Item = Nothing
        End If
      End Get
    End Property

    Public Overridable Overloads Sub Fill(ByVal PlanId As Long, ByVal CustomerMasterCustomerId As String, ByVal CustomerSubcustomerId As Integer) Implements IUserDefinedObnoraViewPelvinexPlaninfos.Fill
      ' Reset clears criteria from any earlier Fill. Without it, a second call would add its keys
      ' on top of the old ones.
      Filter.Reset()
      ' Filter keys are the schema property names, not the column names, and numeric keys are
      ' passed as text. For example, PlanId 42 becomes "42" and CustomerSubcustomerId 0 becomes
      ' "0".
      Filter.Add("PlanId", CStr(PlanId))
      Filter.Add("CustomerMasterCustomerId", CustomerMasterCustomerId)
      Filter.Add("CustomerSubcustomerId", CStr(CustomerSubcustomerId))
      ' The filter covers the schema key positions 1, 3 and 4. No property in this schema has key
      ' position 2.
      Fill()
    End Sub

    ''' <summary>
    ''' Returns Count - 1, the last index, as the new item's position. AddNew uses this value to
    ''' read the item back.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexPlaninfo) As Integer Implements IUserDefinedObnoraViewPelvinexPlaninfos.Add
      Call MyBase.Add(CType(Item, IBusinessObject))
      Return Me.Count - 1

    End Function

    Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewPelvinexPlaninfo Implements IUserDefinedObnoraViewPelvinexPlaninfos.AddNew
      ' Creates an item, appends it, then fetches it through Item. If the returned index were out
      ' of range, the result would be Nothing.
      Return Me.Item(Add(Me.CreateNew))
    End Function

    Public Overloads Function CreateNew() As IUserDefinedObnoraViewPelvinexPlaninfo Implements IUserDefinedObnoraViewPelvinexPlaninfos.CreateNew
      ' DirectCast throws InvalidCastException if BaseCreateNew yields an object that does not
      ' implement the item interface.
      Return DirectCast(BaseCreateNew(), IUserDefinedObnoraViewPelvinexPlaninfo)
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexPlaninfo) Implements IUserDefinedObnoraViewPelvinexPlaninfos.Remove
      MyBase.Remove(CType(Item, IBusinessObject))
    End Sub

    ''' <summary>
    ''' Maps the class schema object to the collection
    ''' </summary>
    Protected Overloads Overrides Sub InitializeSchema()
      ' This reads _ListInterface, so InitializeClass must run first. Otherwise FullName
      ' dereferences Nothing.
      Dim o As ISchema = New Schema
      o.Name = _ListInterface.FullName
      o.ItemCaption = "USR_OBNORA_VW_PELVINEX_PlanInfo"
      o.TableName = "USR_OBNORA_VW_PELVINEX_PlanInfo"
      ' The source is a view, and every property below is ReadOnly, so items expose values but
      ' offer no setters.
      o.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.View
      '
      Dim planIdInfo As New LongValuePropertyInfo
      With planIdInfo
        ' Each Name must match the string used by the item getter and by Fill's Filter.Add calls.
        ' Renaming one without the others breaks the lookup.
        .Name = "PlanId"
        .ColumnName = "PLAN_ID"
        .Type = GetType(System.Int64)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Plan Id"
        .Description = "Plan Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' Key position 1. PlanId is the first of the three keys that Fill filters on.
        .KeyPosition = 1
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        ' Twelve nines fits in Int64 but exceeds Int32, which is why the property is Long.
        .MaxValue = 999999999999
      End With
      o.Add(planIdInfo)
      '
      Dim planDescriptionInfo As New StringValuePropertyInfo
      With planDescriptionInfo
        .Name = "PlanDescription"
        .ColumnName = "PLAN_DESCRIPTION"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Plan Description"
        .Description = "Plan Description"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 255
      End With
      o.Add(planDescriptionInfo)
      '
      Dim customerMasterCustomerIdInfo As New StringValuePropertyInfo
      With customerMasterCustomerIdInfo
        .Name = "CustomerMasterCustomerId"
        .ColumnName = "CUSTOMER_MASTER_CUSTOMER_ID"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Customer Master Customer Id"
        .Description = "Customer Master Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' Key position 3. The 12-character limit matches ContactMasterCustomerId.
        .KeyPosition = 3
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 12
      End With
      o.Add(customerMasterCustomerIdInfo)
      '
      Dim customerSubcustomerIdInfo As New IntegerValuePropertyInfo
      With customerSubcustomerIdInfo
        .Name = "CustomerSubcustomerId"
        .ColumnName = "CUSTOMER_SUB_CUSTOMER_ID"
        .Type = GetType(System.Int32)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Customer Sub Customer Id"
        .Description = "Customer Sub Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 4
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        ' Sub-customer ids are limited to 0 through 999, with 0 as the default.
        .MaxValue = 999
      End With
      o.Add(customerSubcustomerIdInfo)
      '
      Dim customerNameInfo As New StringValuePropertyInfo
      With customerNameInfo
        .Name = "CustomerName"
        .ColumnName = "CUSTOMER_NAME"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Customer Name"
        .Description = "Customer Name"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        ' Several text columns here share the 8000-character limit.
        .MaxLength = 8000
      End With
      o.Add(customerNameInfo)
      '
      Dim contactMasterCustomerIdInfo As New StringValuePropertyInfo
      With contactMasterCustomerIdInfo
        .Name = "ContactMasterCustomerId"
        .ColumnName = "CONTACT_MASTER_CUSTOMER_ID"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Contact Master Customer Id"
        .Description = "Contact Master Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 12
      End With
      o.Add(contactMasterCustomerIdInfo)
      '
      Dim contactNameInfo As New StringValuePropertyInfo
      With contactNameInfo
        .Name = "ContactName"
        .ColumnName = "CONTACT_NAME"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Contact Name"
        .Description = "Contact Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 8000
      End With
      o.Add(contactNameInfo)
      '
      Dim contactFormattedAddressInfo As New StringValuePropertyInfo
      With contactFormattedAddressInfo
        .Name = "ContactFormattedAddress"
        .ColumnName = "CONTACT_FORMATTED_ADDRESS"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Contact Formatted Address"
        .Description = "Contact Formatted Address"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 8000
      End With
      o.Add(contactFormattedAddressInfo)
      '
      Dim totalPriceInfo As New DecimalValuePropertyInfo
      With totalPriceInfo
        .Name = "TotalPrice"
        .ColumnName = "TOTAL_PRICE"
        .Type = GetType(System.Decimal)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Total Price"
        .Description = "Total Price"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        ' The D suffix makes these bounds Decimal literals, so they match the Decimal property
        ' type.
        .MinValue = -999999999999999999D
        .MaxValue = 999999999999999999D
      End With
      o.Add(totalPriceInfo)
      '
      Dim staffNameInfo As New StringValuePropertyInfo
      With staffNameInfo
        .Name = "StaffName"
        .ColumnName = "STAFF_NAME"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Staff Name"
        .Description = "Staff Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 80
      End With
      o.Add(staffNameInfo)
      '
      Dim percentCompleteInfo As New StringValuePropertyInfo
      With percentCompleteInfo
        .Name = "PercentComplete"
        .ColumnName = "PERCENT_COMPLETE"
        ' Progress is typed as text, not a number, so values compare and sort as strings. For
        ' example, "10" orders before "9".
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Percent Complete"
        .Description = "Percent Complete"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 8000
      End With
      o.Add(percentCompleteInfo)
      '
      Dim locationCountInfo As New IntegerValuePropertyInfo
      With locationCountInfo
        .Name = "LocationCount"
        .ColumnName = "LOCATION_COUNT"
        .Type = GetType(System.Int32)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Location Count"
        .Description = "Location Count"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        ' Unlike the other numeric properties in this schema, no DefaultValue is set here.
        .MinValue = -999999999
        .MaxValue = 999999999
      End With
      o.Add(locationCountInfo)
      '
      Dim pelvinexFirstYearInfo As New StringValuePropertyInfo
      With pelvinexFirstYearInfo
        .Name = "PelvinexFirstYear"
        .ColumnName = "PELVINEX_FIRST_YEAR"
        ' The first year is held as text, with no numeric range check.
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Pelvinex First Year"
        .Description = "Pelvinex First Year"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 8000
      End With
      o.Add(pelvinexFirstYearInfo)
      '
      Dim noEmailsInfo As New BooleanValuePropertyInfo
      With noEmailsInfo
        .Name = "NoEmails"
        .ColumnName = "NO_EMAILS"
        .Type = GetType(System.Boolean)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "No Emails"
        .Description = "No Emails"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        ' The opt-out flag defaults to False when no value is supplied.
        .DefaultValue = False
      End With
      o.Add(noEmailsInfo)
      '
      Dim preassignedStaffInfo As New StringValuePropertyInfo
      With preassignedStaffInfo
        .Name = "PreassignedStaff"
        .ColumnName = "PREASSIGNED_STAFF"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Preassigned Staff"
        .Description = "Preassigned Staff"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 80
      End With
      o.Add(preassignedStaffInfo)
      '
      Schemas.Add(o)
    End Sub

    ''' <summary>
    ''' Returns the property descriptors of the item type
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      Dim mi As System.Reflection.MethodInfo
      Dim itemType As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewPelvinexPlaninfo))
      ' Looks for a public static PropertyDescriptors method on the item type, including inherited
      ' statics through FlattenHierarchy. If more than one overload matches, GetMethod throws
      ' AmbiguousMatchException.
      mi = itemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
      If mi Is Nothing Then
        ' When the item type declares no such method, descriptors come from standard
        ' TypeDescriptor reflection over the item type.
        Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
      Else
        ' Invoked with Nothing as the target and no arguments, because the method is static and
        ' parameterless.
        Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If
    End Function
  End Class
#End Region

#Region "USR_OBNORA_VW_PELVINEX_PlanInfo Item"
  ''' <summary>
  ''' As with the collection, Serializable relies on the (info, context) constructor to restore an
  ''' item.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedObnoraViewPelvinexPlaninfo
    Inherits BusinessObject
    Implements IUserDefinedObnoraViewPelvinexPlaninfo

    ''' <summary>
    ''' Parameterless constructor
    ''' </summary>
    ''' <remarks>
    ''' Initializes a new instance of the class based upon default parameters.
    ''' </remarks>
    Sub New()
      MyBase.new()
    End Sub

    ''' <summary>
    ''' Initialization constructor
    ''' </summary>
    ''' <remarks>
    ''' Initializes a new instance of the class based upon default parameters.
    ''' </remarks>
    Sub New(ByVal Container As IBusinessObjectCollection)
      ' The item is attached to its container with no data row.
      MyBase.new(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Initialization constructor
    ''' </summary>
    ''' <remarks>
    ''' Initializes a new instance of the class based upon a container collection and a defined data row.
    ''' </remarks>
    Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
      ' Values come from the supplied data row. The getters below read through Getter by property
      ' name.
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Initialization constructor
    ''' </summary>
    ''' <remarks>
    ''' Initializes a new instance of the class based upon a schema object.
    ''' </remarks>
    Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' ISerializable constructor
    ''' </summary>
    ''' <param name="info"> 
    ''' The SerializationInfo object containing the information required to serialize the BusinessObject derived object.
    ''' </param>
    ''' <param name="context"> 
    ''' The StreamingContext object containing the source and destination of the serialized stream associated with the BusinessObject derived object.
    ''' </param>
    ''' <remarks>
    ''' Initializes a new instance of a BusinessObject derived object with serialized data.
    ''' </remarks>
    Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Plan Id Property
    ''' </summary>
    ''' <value>
    ''' Type: System.Int64<br/>
    ''' Database Column: PLAN_ID<br/>
    ''' Caption: Plan Id<br/>
    ''' Description: Plan Id<br/>
    ''' Required: Yes<br/>
    ''' Allow Nulls: No<br/>
    ''' Minimum Value: 0<br/>
    ''' Maximum Value: 999999999999<br/>
    ''' Default Value: 0<br/>
    ''' </value>
    ''' <returns>Long</returns>
    Public Overridable ReadOnly Property PlanId() As Long Implements IUserDefinedObnoraViewPelvinexPlaninfo.PlanId
      Get
        ' CType converts whatever Getter returns for the named property. The name string must
        ' match the schema entry exactly.
        Return CType(Getter("PlanId"), Long)
      End Get
    End Property

    ''' <summary>
    ''' Plan Description Property
    ''' </summary>
    ''' <value>
    ''' Type: System.String<br/>
    ''' Database Column: PLAN_DESCRIPTION<br/>
    ''' Caption: Plan Description<br/>
    ''' Description: Plan Description<br/>
    ''' </value>
    ''' <returns>String</returns>
    Public Overridable ReadOnly Property PlanDescription() As String Implements IUserDefinedObnoraViewPelvinexPlaninfo.PlanDescription
      Get
        Return CType(Getter("PlanDescription"), String)
      End Get
    End Property

    ''' <summary>
    ''' Customer Master Customer Id Property
    ''' </summary>
    ''' <value>
    ''' Type: System.String<br/>
    ''' Database Column: CUSTOMER_MASTER_CUSTOMER_ID<br/>
    ''' Caption: Customer Master Customer Id<br/>
    ''' Description: Customer Master Customer Id<br/>
    ''' Required: Yes<br/>
    ''' Allow Nulls: No<br/>
    ''' Key Position: 3<br/>
    ''' </value>
    ''' <returns>String</returns>
    Public Overridable ReadOnly Property CustomerMasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexPlaninfo.CustomerMasterCustomerId
      Get
        Return CType(Getter("CustomerMasterCustomerId"), String)
      End Get
    End Property

    ''' <summary>
    ''' Customer Sub Customer Id Property
    ''' </summary>
    ''' <value>
    ''' Type: System.Int32<br/>
    ''' Database Column: CUSTOMER_SUB_CUSTOMER_ID<br/>
    ''' Caption: Customer Sub Customer Id<br/>
    ''' Description: Customer Sub Customer Id<br/>
    ''' Required: Yes<br/>
    ''' Allow Nulls: No<br/>
    ''' Key Position: 4<br/>
    ''' Minimum Value: 0<br/>
    ''' Maximum Value: 999<br/>
    ''' Default Value: 0<br/>
    ''' </value>
    ''' <returns>Integer</returns>
    Public Overridable ReadOnly Property CustomerSubcustomerId() As Integer Implements IUserDefinedObnoraViewPelvinexPlaninfo.CustomerSubcustomerId
      Get
        ' Converted to Integer to match the Int32 schema type. The schema range is 0 through 999.
        Return CType(Getter("CustomerSubcustomerId"), Integer)
      End Get
    End Property

    ''' <summary>
    ''' Customer Name Property
    ''' </summary>
    ''' <value>
    ''' Type: System.String<br/>
    ''' Database Column: CUSTOMER_NAME<br/>
    ''' Caption: Customer Name<br/>
    ''' Description: Customer Name<br/>
    ''' Required: Yes<br/>
    ''' Allow Nulls: No<br/>
    ''' </value>
    ''' <returns>String</returns>
    Public Overridable ReadOnly Property CustomerName() As String Implements IUserDefinedObnoraViewPelvinexPlaninfo.CustomerName
      Get
        Return CType(Getter("CustomerName"), String)
      End Get
    End Property

    ''' <summary>
    ''' Contact Master Customer Id Property
    ''' </summary>
    ''' <value>
    ''' Type: System.String<br/>
    ''' Database Column: CONTACT_MASTER_CUSTOMER_ID<br/>
    ''' Caption: Contact Master Customer Id<br/>
    ''' Description: Contact Master Customer Id<br/>
    ''' </value>
    ''' <returns>String</returns>
    Public Overridable ReadOnly Property ContactMasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexPlaninfo.ContactMasterCustomerId
      Get
        Return CType(Getter("ContactMasterCustomerId"), String)
      End Get
    End Property

    ''' <summary>
    ''' Contact Name Property
    ''' </summary>
    ''' <value>
    ''' Type: System.String<br/>
    ''' Database Column: CONTACT_NAME<br/>
    ''' Caption: Contact Name<br/>
    ''' Description: Contact Name<br/>
    ''' </value>
    ''' <returns>String</returns>
    Public Overridable ReadOnly Property ContactName() As String Implements IUserDefinedObnoraViewPelvinexPlaninfo.ContactName
      Get
        Return CType(Getter("ContactName"), String)
      End Get
    End Property

    ''' <summary>
    ''' Contact Formatted Address Property
    ''' </summary>
    ''' <value>
    ''' Type: System.String<br/>
    ''' Database Column: CONTACT_FORMATTED_ADDRESS<br/>
    ''' Caption: Contact Formatted Address<br/>
    ''' Description: Contact Formatted Address<br/>
    ''' </value>
    ''' <returns>String</returns>
    Public Overridable ReadOnly Property ContactFormattedAddress() As String Implements IUserDefinedObnoraViewPelvinexPlaninfo.ContactFormattedAddress
      Get
        Return CType(Getter("ContactFormattedAddress"), String)
      End Get
    End Property

    ''' <summary>
    ''' Total Price Property
    ''' </summary>
    ''' <value>
    ''' Type: System.Decimal<br/>
    ''' Database Column: TOTAL_PRICE<br/>
    ''' Caption: Total Price<br/>
    ''' Description: Total Price<br/>
    ''' Minimum Value: -999999999999999999<br/>
    ''' Maximum Value: 999999999999999999<br/>
    ''' Default Value: 0<br/>
    ''' </value>
    ''' <returns>Decimal</returns>
    Public Overridable ReadOnly Property TotalPrice() As Decimal Implements IUserDefinedObnoraViewPelvinexPlaninfo.TotalPrice
      Get
        ' Converted to Decimal to match the schema's DecimalValuePropertyInfo.
        Return CType(Getter("TotalPrice"), Decimal)
      End Get
    End Property

    ''' <summary>
    ''' Staff Name Property
    ''' </summary>
    ''' <value>
    ''' Type: System.String<br/>
    ''' Database Column: STAFF_NAME<br/>
    ''' Caption: Staff Name<br/>
    ''' Description: Staff Name<br/>
    ''' </value>
    ''' <returns>String</returns>
    Public Overridable ReadOnly Property StaffName() As String Implements IUserDefinedObnoraViewPelvinexPlaninfo.StaffName
      Get
        Return CType(Getter("StaffName"), String)
      End Get
    End Property

    ''' <summary>
    ''' Percent Complete Property
    ''' </summary>
    ''' <value>
    ''' Type: System.String<br/>
    ''' Database Column: PERCENT_COMPLETE<br/>
    ''' Caption: Percent Complete<br/>
    ''' Description: Percent Complete<br/>
    ''' </value>
    ''' <returns>String</returns>
    Public Overridable ReadOnly Property PercentComplete() As String Implements IUserDefinedObnoraViewPelvinexPlaninfo.PercentComplete
      Get
        ' Returned as text, with no numeric parsing. Callers needing a number must convert it
        ' themselves.
        Return CType(Getter("PercentComplete"), String)
      End Get
    End Property

    ''' <summary>
    ''' Location Count Property
    ''' </summary>
    ''' <value>
    ''' Type: System.Int32<br/>
    ''' Database Column: LOCATION_COUNT<br/>
    ''' Caption: Location Count<br/>
    ''' Description: Location Count<br/>
    ''' Minimum Value: -999999999<br/>
    ''' Maximum Value: 999999999<br/>
    ''' </value>
    ''' <returns>Integer</returns>
    Public Overridable ReadOnly Property LocationCount() As Integer Implements IUserDefinedObnoraViewPelvinexPlaninfo.LocationCount
      Get
        Return CType(Getter("LocationCount"), Integer)
      End Get
    End Property

    ''' <summary>
    ''' Pelvinex First Year Property
    ''' </summary>
    ''' <value>
    ''' Type: System.String<br/>
    ''' Database Column: PELVINEX_FIRST_YEAR<br/>
    ''' Caption: Pelvinex First Year<br/>
    ''' Description: Pelvinex First Year<br/>
    ''' </value>
    ''' <returns>String</returns>
    Public Overridable ReadOnly Property PelvinexFirstYear() As String Implements IUserDefinedObnoraViewPelvinexPlaninfo.PelvinexFirstYear
      Get
        Return CType(Getter("PelvinexFirstYear"), String)
      End Get
    End Property

    ''' <summary>
    ''' No Emails Property
    ''' </summary>
    ''' <value>
    ''' Type: System.Boolean<br/>
    ''' Database Column: NO_EMAILS<br/>
    ''' Caption: No Emails<br/>
    ''' Description: No Emails<br/>
    ''' Default Value: False<br/>
    ''' </value>
    ''' <returns>Boolean</returns>
    Public Overridable ReadOnly Property NoEmails() As Boolean Implements IUserDefinedObnoraViewPelvinexPlaninfo.NoEmails
      Get
        ' Converted to Boolean. The schema default is False.
        Return CType(Getter("NoEmails"), Boolean)
      End Get
    End Property

    ''' <summary>
    ''' Preassigned Staff Property
    ''' </summary>
    ''' <value>
    ''' Type: System.String<br/>
    ''' Database Column: PREASSIGNED_STAFF<br/>
    ''' Caption: Preassigned Staff<br/>
    ''' Description: Preassigned Staff<br/>
    ''' </value>
    ''' <returns>String</returns>
    Public Overridable ReadOnly Property PreassignedStaff() As String Implements IUserDefinedObnoraViewPelvinexPlaninfo.PreassignedStaff
      Get
        Return CType(Getter("PreassignedStaff"), String)
      End Get
    End Property

  End Class
#End Region

End Namespace

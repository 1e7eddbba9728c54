' Maps two database views onto typed collection and item classes for the business-object layer.
' When each collection initializes, it names itself if no name was given, resolves its list and
' item interfaces to concrete types through App, and builds a Schema. The Schema ties each
' property name to a view column, with its type, length, required flag and key position. Each Fill
' overload clears the collection's Filter, adds its arguments under property names, then calls the
' parameterless Fill. Item classes expose every column as a read-only property read through Getter
' by the same property name the schema declares, so those strings must stay identical in both
' places.
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Generated

Namespace UserDefinedInfo

#Region "Business collection"

  ''' <summary>
  ''' A collection over USR_OBNORA_VW_CUS_ContactTrackingCustomers rows, loaded through Fill by
  ''' CustomerActivityId.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedObnoraViewCustomerContacttrackingcustomeres
    Inherits BusinessObjectCollection
    Implements IUserDefinedObnoraViewCustomerContacttrackingcustomeres


#Region "Constructors"

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

#End Region

#Region "Serialization constructor"

    ''' <summary>
    ''' Serialization constructor. Together with the Serializable attribute, it lets the runtime
    ''' rebuild the collection from SerializationInfo by handing the data straight to the base
    ''' class.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region "Private methods"

    ''' <summary>
    ''' Sets up the collection's identity before it is used. The list and item interfaces are turned
    ''' into concrete types by App.GetAPITypeForInterface, so the types that are created and cast
    ''' come from that lookup rather than being named directly here.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
      ' A Name that is already set is kept; the class name is used only when Name is empty.
      If Name.Length = 0 Then Name = "UserDefinedObnoraViewCustomerContacttrackingcustomeres"
      Me.CALNENIXNamespace = NamespaceEnum.User

      ' InitializeSchema reads _ListInterface.FullName for the schema name, so this field must be
      ' set before the schema is built.
      _ListInterface = GetType(IUserDefinedObnoraViewCustomerContacttrackingcustomeres)
      _ListType = App.GetAPITypeForInterface(_ListInterface)

      _ItemInterface = GetType(IUserDefinedObnoraViewCustomerContacttrackingcustomers)
      _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub


    ''' <summary>
    ''' Returns Nothing instead of throwing for an index outside 0 to Count-1. With three items,
    ''' indexes 0, 1 and 2 return rows, while -1 and 3 both return Nothing, so callers must check
    ''' the result. Shadows hides the base Item so callers get the typed item interface.
    ''' </summary>
    Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewCustomerContacttrackingcustomers Implements IUserDefinedObnoraViewCustomerContacttrackingcustomeres.Item
      Get
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewCustomerContacttrackingcustomers)
        End If
        Return Nothing
      End Get
    End Property

    ''' <summary>
    ''' Filter.Reset clears earlier criteria, so only the CustomerActivityId added here is in force
    ''' when the parameterless Fill runs. The filter key is the property name, not the column
    ''' CUS_ACTIVITY_ID. The Long is passed as decimal text, so 1042 becomes "1042".
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal CustomerActivityId As Long) Implements IUserDefinedObnoraViewCustomerContacttrackingcustomeres.Fill
      Me.Filter.Reset()
      Me.Filter.Add("CustomerActivityId", CStr(CustomerActivityId))
      Me.Fill()
    End Sub

    ''' <summary>
    ''' The index returned is Count - 1 after the base Add, which is the last position. Adding to an
    ''' empty collection returns 0.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewCustomerContacttrackingcustomers) As Integer Implements IUserDefinedObnoraViewCustomerContacttrackingcustomeres.Add
      MyBase.Add(Item)
      Return Me.Count - 1
    End Function

    ''' <summary>
    ''' Order matters: CreateNew builds the item, Add appends it and returns its index, and Item
    ''' reads it back at that index. The caller receives the item as the collection holds it, or
    ''' Nothing if the index falls outside the range.
    ''' </summary>
    Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewCustomerContacttrackingcustomers Implements IUserDefinedObnoraViewCustomerContacttrackingcustomeres.AddNew
      Return Me.Item(Add(CreateNew()))
    End Function

    ''' <summary>
    ''' Builds an item but does not add it to the collection; AddNew does that on top. CType throws
    ''' InvalidCastException if BaseCreateNew returns an object that does not implement the item
    ''' interface.
    ''' </summary>
    Public Overloads Function CreateNew() As IUserDefinedObnoraViewCustomerContacttrackingcustomers Implements IUserDefinedObnoraViewCustomerContacttrackingcustomeres.CreateNew
      Return CType(BaseCreateNew(), IUserDefinedObnoraViewCustomerContacttrackingcustomers)
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewCustomerContacttrackingcustomers) Implements IUserDefinedObnoraViewCustomerContacttrackingcustomeres.Remove
      MyBase.Remove(Item)
    End Sub


#End Region

#Region "Schema definition"

    ''' <summary>
    ''' Builds one Schema for this collection, named after the list interface's full name. Each
    ''' property info links a property Name, used by Filter keys and Getter, to a ColumnName in the
    ''' view. The properties are added one at a time before the schema is registered.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim msch As ISchema = New Schema
      msch.Name = _ListInterface.FullName
      msch.ItemCaption = "USR_OBNORA_VW_CUS_ContactTrackingCustomers"
      msch.TableName = "USR_OBNORA_VW_CUS_ContactTrackingCustomers"
      ' The source is a view, so the item class exposes only read-only properties.
      msch.DatabaseObjectType = DatabaseObjectTypeEnum.View

		 dim pi0 as LongValuePropertyInfo = new LongValuePropertyInfo
		 with pi0 
			.Name = "CustomerActivityId"
			.ColumnName = "CUS_ACTIVITY_ID"
			.Type = GetType(Long) 
			.PropertyType = PropertyTypeEnum.Value
			.Caption = "Cus Activity Id" 
			.Description = "Cus Activity Id" 
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			' CustomerActivityId is the only column here with KeyPosition 1; every other column in
			' this schema uses 0.
			.KeyPosition = 1
			.AccessModifier = AccessModifiers.Protected
				.DefaultValue = 0
				.MinValue = 0
				' Valid range is 0 to 999999999999 (twelve digits), with 0 as the default, so the
				' value does not fit in an Integer and is kept as Long.
				.MaxValue = 999999999999
		 End with
		 msch.Add(pi0)
		
		
		 dim pi3 as StringValuePropertyInfo = new StringValuePropertyInfo
		 with pi3 
			.Name = "IndMasterCustomerId"
			.ColumnName = "IND_MASTER_CUSTOMER_ID"
			.Type = GetType(String) 
			.PropertyType = PropertyTypeEnum.Value
			.Caption = "Ind Master Customer Id" 
			.Description = "Ind Master Customer Id" 
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Protected
				' Customer ids are limited to 12 characters, while the free-text columns below
				' allow 8000.
				.MaxLength = 12
		 End with
		 msch.Add(pi3)
		
		
		 dim pi1 as StringValuePropertyInfo = new StringValuePropertyInfo
		 with pi1 
			.Name = "Individual"
			.ColumnName = "INDIVIDUAL"
			.Type = GetType(String) 
			.PropertyType = PropertyTypeEnum.Value
			.Caption = "Individual" 
			.Description = "Individual" 
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Protected
				.MaxLength = 8000
		 End with
		 msch.Add(pi1)
		
		
		 dim pi4 as StringValuePropertyInfo = new StringValuePropertyInfo
		 with pi4 
			.Name = "OrganizationMasterCustomerId"
			.ColumnName = "ORG_MASTER_CUSTOMER_ID"
			.Type = GetType(String) 
			.PropertyType = PropertyTypeEnum.Value
			.Caption = "Org Master Customer Id" 
			.Description = "Org Master Customer Id" 
			.IsValueType = True
			' The two organization columns are the only ones in this schema with IsRequired False;
			' the other four are required.
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Protected
				.MaxLength = 12
		 End with
		 msch.Add(pi4)
		
		
		 dim pi5 as StringValuePropertyInfo = new StringValuePropertyInfo
		 with pi5 
			.Name = "OrganizationSubcustomerId"
			.ColumnName = "ORG_SUB_CUSTOMER_ID"
			.Type = GetType(String) 
			.PropertyType = PropertyTypeEnum.Value
			.Caption = "Org Sub Customer Id" 
			.Description = "Org Sub Customer Id" 
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Protected
				.MaxLength = 8000
		 End with
		 msch.Add(pi5)
		
		
		 dim pi2 as StringValuePropertyInfo = new StringValuePropertyInfo
		 with pi2 
			.Name = "OppOwner"
			.ColumnName = "OPP_OWNER"
			.Type = GetType(String) 
			.PropertyType = PropertyTypeEnum.Value
			.Caption = "Opp Owner" 
			.Description = "Opp Owner" 
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Protected
				.MaxLength = 12
		 End with
		 msch.Add(pi2)
		
      ' The schema is registered only after all six property infos have been added to it.
      Me.Schemas.Add(msch)
    End Sub

#End Region

#Region "Public shared methods"

	''' <summary>
	''' Shared, so binding code can get the item's properties without a collection instance. It
	''' works on the concrete item type that App resolves, not on this collection type.
	''' FlattenHierarchy lets a public static PropertyDescriptors inherited by that type be found as
	''' well. Invoke receives Nothing as the target because the method is static, and Nothing as the
	''' arguments because it takes none.
	''' </summary>
	Public Shared Shadows Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
	  Dim _type As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewCustomerContacttrackingcustomers))

	  ' Check for the static version of the property descriptor function.
	  Dim mi As System.Reflection.MethodInfo = _
		  _type.GetMethod("PropertyDescriptors", _
		  System.Reflection.BindingFlags.Public Or _
		  System.Reflection.BindingFlags.Static Or _
		  System.Reflection.BindingFlags.FlattenHierarchy)

	  If mi Is Nothing Then
		' Not found so return the defaults.
		Return System.ComponentModel.TypeDescriptor.GetProperties(_type)
	  Else
		' Found so call it.
		Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
	  End If
	End Function

#End Region

  End Class

#End Region

#Region "Business object"

  ''' <summary>
  ''' One row of the contact-tracking view. Every property is read-only and returns the value Getter
  ''' holds under the property name declared in the collection's schema.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedObnoraViewCustomerContacttrackingcustomers
    Inherits BusinessObject
    Implements IUserDefinedObnoraViewCustomerContacttrackingcustomers

#Region "Constructors"

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Creates an item attached to a container but with no DataRow, which is passed to the base as
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Creates an item backed by an existing DataRow of its container.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

#End Region

#Region "Serialization constructor"

    ''' <summary>
    ''' Serialization constructor that passes the stored data to BusinessObject.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region "Private methods"


	 ''' <summary>
	 ''' The Getter key must match the schema's Name "CustomerActivityId". CLng converts the stored
	 ''' value to the Long the interface requires.
	 ''' </summary>
	 Public Overridable Shadows ReadOnly Property CustomerActivityId As Long Implements IUserDefinedObnoraViewCustomerContacttrackingcustomers.CustomerActivityId
			Get
					Return CLng(Getter("CustomerActivityId"))
			End Get
	 End property
		
	 ''' <summary>
	 ''' The key "IndMasterCustomerId" must equal the schema Name. Renaming it in one place alone
	 ''' would make the lookup fail to match.
	 ''' </summary>
	 Public Overridable Shadows ReadOnly Property IndMasterCustomerId As String Implements IUserDefinedObnoraViewCustomerContacttrackingcustomers.IndMasterCustomerId
			Get
					Return CStr(Getter("IndMasterCustomerId"))
			End Get
	 End property
		
	 Public Overridable Shadows ReadOnly Property Individual As String Implements IUserDefinedObnoraViewCustomerContacttrackingcustomers.Individual
			Get
					Return CStr(Getter("Individual"))
			End Get
	 End property
		
	 ''' <summary>
	 ''' Reads a column whose schema has IsRequired False, so rows may lack this value; CStr
	 ''' converts whatever Getter returns.
	 ''' </summary>
	 Public Overridable Shadows ReadOnly Property OrganizationMasterCustomerId As String Implements IUserDefinedObnoraViewCustomerContacttrackingcustomers.OrganizationMasterCustomerId
			Get
					Return CStr(Getter("OrganizationMasterCustomerId"))
			End Get
	 End property
		
	 ''' <summary>
	 ''' Reads another optional column, listed in the schema with MaxLength 8000.
	 ''' </summary>
	 Public Overridable Shadows ReadOnly Property OrganizationSubcustomerId As String Implements IUserDefinedObnoraViewCustomerContacttrackingcustomers.OrganizationSubcustomerId
			Get
					Return CStr(Getter("OrganizationSubcustomerId"))
			End Get
	 End property
		
	 ''' <summary>
	 ''' The last column in the schema, OPP_OWNER, limited to 12 characters.
	 ''' </summary>
	 Public Overridable Shadows ReadOnly Property OppOwner As String Implements IUserDefinedObnoraViewCustomerContacttrackingcustomers.OppOwner
			Get
					Return CStr(Getter("OppOwner"))
			End Get
	 End property
		
#End Region

  End Class

#End Region

#Region "Business collection"

  ''' <summary>
  ''' A collection over USR_OBNORA_VW_CUS_CRM360Relationships rows, loaded through Fill by all five
  ''' key columns.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs
    Inherits BusinessObjectCollection
    Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs


#Region "Constructors"

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

#End Region

#Region "Serialization constructor"

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region "Private methods"

    ''' <summary>
    ''' Works the same way as the contact-tracking collection's InitializeClass: it keeps a
    ''' non-empty Name and resolves both interfaces through App. It must run before InitializeSchema
    ''' reads _ListInterface.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
      If Name.Length = 0 Then Name = "UserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs"
      Me.CALNENIXNamespace = NamespaceEnum.User

      _ListInterface = GetType(IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs)
      _ListType = App.GetAPITypeForInterface(_ListInterface)

      _ItemInterface = GetType(IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs)
      _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub


    ''' <summary>
    ''' Same bounds rule as the other collection: an index outside 0 to Count-1 returns Nothing
    ''' instead of throwing.
    ''' </summary>
    Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs.Item
      Get
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs)
        End If
        Return Nothing
      End Get
    End Property

    ''' <summary>
    ''' Filters by exactly the five columns that carry a nonzero KeyPosition (1, 3, 5, 6 and 7).
    ''' RelatedName and ThisName cannot be given here. Strings are passed to the Filter as they are,
    ''' without checks, after Reset clears older criteria.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal RelatedCustomerId As String, ByVal ThisCustomerId As String, ByVal RelationshipType As String, ByVal Role As String, ByVal Reciprocal As String) Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs.Fill
      Me.Filter.Reset()
      Me.Filter.Add("RelatedCustomerId", RelatedCustomerId)
      Me.Filter.Add("ThisCustomerId", ThisCustomerId)
      Me.Filter.Add("RelationshipType", RelationshipType)
      Me.Filter.Add("Role", Role)
      Me.Filter.Add("Reciprocal", Reciprocal)
      Me.Fill()
    End Sub

    ''' <summary>
    ''' Returns the last position, Count - 1, as the new item's index, the same way the other
    ''' collection does.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs) As Integer Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs.Add
      MyBase.Add(Item)
      Return Me.Count - 1
    End Function

    ''' <summary>
    ''' Creates an item, appends it and then reads it back through Item, in that order, so the
    ''' caller gets the item held in the collection.
    ''' </summary>
    Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs.AddNew
      Return Me.Item(Add(CreateNew()))
    End Function

    ''' <summary>
    ''' Casts BaseCreateNew's result to the relationship item interface without adding the item to
    ''' the collection.
    ''' </summary>
    Public Overloads Function CreateNew() As IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs.CreateNew
      Return CType(BaseCreateNew(), IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs)
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs) Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs.Remove
      MyBase.Remove(Item)
    End Sub


#End Region

#Region "Schema definition"

    ''' <summary>
    ''' Builds the relationship view's schema under the list interface's full name. Property infos
    ''' are added in column order, not in the numeric order of their variable names.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim msch As ISchema = New Schema
      msch.Name = _ListInterface.FullName
      msch.ItemCaption = "USR_OBNORA_VW_CUS_CRM360Relationships"
      msch.TableName = "USR_OBNORA_VW_CUS_CRM360Relationships"
      msch.DatabaseObjectType = DatabaseObjectTypeEnum.View

		 dim pi0 as StringValuePropertyInfo = new StringValuePropertyInfo
		 with pi0 
			.Name = "RelatedCustomerId"
			.ColumnName = "RELATED_CUSTOMER_ID"
			.Type = GetType(String) 
			.PropertyType = PropertyTypeEnum.Value
			.Caption = "Related Customer Id" 
			.Description = "Related Customer Id" 
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			' RelatedCustomerId takes key position 1. ThisCustomerId, RelationshipType, Role and
			' Reciprocal take 3, 5, 6 and 7, and the two name columns take 0.
			.KeyPosition = 1
			.AccessModifier = AccessModifiers.Protected
				.MaxLength = 12
		 End with
		 msch.Add(pi0)
		
		
		 dim pi2 as StringValuePropertyInfo = new StringValuePropertyInfo
		 with pi2 
			.Name = "RelatedName"
			.ColumnName = "RELATED_NAME"
			.Type = GetType(String) 
			.PropertyType = PropertyTypeEnum.Value
			.Caption = "Related Name" 
			.Description = "Related Name" 
			.IsValueType = True
			' RelatedName and ThisName are the only optional columns in this schema and allow up
			' to 8000 characters.
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Protected
				.MaxLength = 8000
		 End with
		 msch.Add(pi2)
		
		
		 dim pi4 as StringValuePropertyInfo = new StringValuePropertyInfo
		 with pi4 
			.Name = "ThisCustomerId"
			.ColumnName = "THIS_CUSTOMER_ID"
			.Type = GetType(String) 
			.PropertyType = PropertyTypeEnum.Value
			.Caption = "This Customer Id" 
			.Description = "This Customer Id" 
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			' ThisCustomerId has the same 12-character limit as RelatedCustomerId.
			.KeyPosition = 3
			.AccessModifier = AccessModifiers.Protected
				.MaxLength = 12
		 End with
		 msch.Add(pi4)
		
		
		 dim pi5 as StringValuePropertyInfo = new StringValuePropertyInfo
		 with pi5 
			.Name = "ThisName"
			.ColumnName = "THIS_NAME"
			.Type = GetType(String) 
			.PropertyType = PropertyTypeEnum.Value
			.Caption = "This Name" 
			.Description = "This Name" 
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Protected
				.MaxLength = 8000
		 End with
		 msch.Add(pi5)
		
		
		 dim pi1 as StringValuePropertyInfo = new StringValuePropertyInfo
		 with pi1 
			.Name = "RelationshipType"
			.ColumnName = "RELATIONSHIP_TYPE"
			.Type = GetType(String) 
			.PropertyType = PropertyTypeEnum.Value
			.Caption = "Relationship Type" 
			.Description = "Relationship Type" 
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			' RelationshipType, Role and Reciprocal are each required and limited to 24
			' characters.
			.KeyPosition = 5
			.AccessModifier = AccessModifiers.Protected
				.MaxLength = 24
		 End with
		 msch.Add(pi1)
		
		
		 dim pi3 as StringValuePropertyInfo = new StringValuePropertyInfo
		 with pi3 
			.Name = "Role"
			.ColumnName = "ROLE"
			.Type = GetType(String) 
			.PropertyType = PropertyTypeEnum.Value
			.Caption = "Role" 
			.Description = "Role" 
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 6
			.AccessModifier = AccessModifiers.Protected
				.MaxLength = 24
		 End with
		 msch.Add(pi3)
		
		
		 dim pi6 as StringValuePropertyInfo = new StringValuePropertyInfo
		 with pi6 
			.Name = "Reciprocal"
			.ColumnName = "RECIPROCAL"
			.Type = GetType(String) 
			.PropertyType = PropertyTypeEnum.Value
			.Caption = "Reciprocal" 
			.Description = "Reciprocal" 
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 7
			.AccessModifier = AccessModifiers.Protected
				.MaxLength = 24
		 End with
		 msch.Add(pi6)
		
      ' The schema is registered only after all seven property infos have been added.
      Me.Schemas.Add(msch)
    End Sub

#End Region

#Region "Public shared methods"

	''' <summary>
	''' Returns the property list of the resolved relationship item type. It calls that type's own
	''' public static PropertyDescriptors when one exists, including an inherited one, and otherwise
	''' uses TypeDescriptor.
	''' </summary>
	Public Shared Shadows Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
	  Dim _type As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs))

	  ' Check for the static version of the property descriptor function.
	  Dim mi As System.Reflection.MethodInfo = _
		  _type.GetMethod("PropertyDescriptors", _
		  System.Reflection.BindingFlags.Public Or _
		  System.Reflection.BindingFlags.Static Or _
		  System.Reflection.BindingFlags.FlattenHierarchy)

	  If mi Is Nothing Then
		' Not found so return the defaults.
		Return System.ComponentModel.TypeDescriptor.GetProperties(_type)
	  Else
		' Found so call it.
		Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
	  End If
	End Function

#End Region

  End Class

#End Region

#Region "Business object"

  ''' <summary>
  ''' One row of the relationship view. Its seven read-only properties correspond to the seven
  ''' property infos in the collection's schema and are read through Getter by name.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedObnoraViewCustomerCRM360RELATIONSHIPs
    Inherits BusinessObject
    Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs

#Region "Constructors"

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Attaches the item to a container with no DataRow.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

#End Region

#Region "Serialization constructor"

    ''' <summary>
    ''' Serialization constructor that passes the stored data to BusinessObject.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region "Private methods"


	 ''' <summary>
	 ''' Reads the first key part. The string "RelatedCustomerId" must equal the schema Name for
	 ''' Getter to find the value.
	 ''' </summary>
	 Public Overridable Shadows ReadOnly Property RelatedCustomerId As String Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs.RelatedCustomerId
			Get
					Return CStr(Getter("RelatedCustomerId"))
			End Get
	 End property
		
	 ''' <summary>
	 ''' Reads an optional column, so a row may not carry a name here.
	 ''' </summary>
	 Public Overridable Shadows ReadOnly Property RelatedName As String Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs.RelatedName
			Get
					Return CStr(Getter("RelatedName"))
			End Get
	 End property
		
	 Public Overridable Shadows ReadOnly Property ThisCustomerId As String Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs.ThisCustomerId
			Get
					Return CStr(Getter("ThisCustomerId"))
			End Get
	 End property
		
	 Public Overridable Shadows ReadOnly Property ThisName As String Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs.ThisName
			Get
					Return CStr(Getter("ThisName"))
			End Get
	 End property
		
	 ''' <summary>
	 ''' The Getter key must match the schema Name "RelationshipType", the column at key position 5.
	 ''' </summary>
	 Public Overridable Shadows ReadOnly Property RelationshipType As String Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs.RelationshipType
			Get
					Return CStr(Getter("RelationshipType"))
			End Get
	 End property
		
	 Public Overridable Shadows ReadOnly Property Role As String Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs.Role
			Get
					Return CStr(Getter("Role"))
			End Get
	 End property
		
	 ''' <summary>
	 ''' Reads the last key part (position 7), under the same name that Fill uses as its filter key.
	 ''' </summary>
	 Public Overridable Shadows ReadOnly Property Reciprocal As String Implements IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs.Reciprocal
			Get
					Return CStr(Getter("Reciprocal"))
			End Get
	 End property
		
#End Region

  End Class

#End Region

End Namespace

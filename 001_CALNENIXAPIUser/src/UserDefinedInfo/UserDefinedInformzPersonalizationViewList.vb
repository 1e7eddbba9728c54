' Holds a typed collection of personalization view rows, built on BusinessObjectCollection and
' keyed by a master customer id plus a sub-customer id. The override InitializeClass sets the list
' name, the namespace, and the interface and run-time types for both list and item. The override
' InitializeSchema maps each item property to a column of a database view. InitializeSchema reads
' _ListInterface, so InitializeClass has to run before it. Fill clears the shared Filter, loads
' the two key values into it and then runs the inherited parameterless Fill. The typed Add,
' AddNew, CreateNew, Remove and Item members wrap base members and cast to the item interface, and
' the shared PropertyDescriptors defers to the item type's own method when one exists.
Option Explicit On
Option Strict On

Imports CALNENIX.API.Core

Namespace UserDefinedInfo
  ''' <summary>
  ''' Generic BusinessObjectCollection of UserDefinedInformzPersonalizationView BusinessObjects.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedInformzPersonalizationViewList
    Inherits BusinessObjectCollection

    Implements IUserDefinedInformzPersonalizationViewList


#Region "    Constructors"
    ''' <summary>
    ''' Default constructor.
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' Creates a new UserDefinedInformzPersonalizationViewList instance.
    ''' </summary>
    ''' <param name="OrgId">The organization Id.</param>
    ''' <param name="OrgUnitId">The organization unit Id.</param>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      ' Scopes the list to an organization and organization unit by passing both ids straight to
      ' the base constructor; this class adds no checks of its own.
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Creates a new UserDefinedInformzPersonalizationViewList instance.
    ''' </summary>
    ''' <param name="Name">The name of the list.</param>
    ''' <param name="ParentObject">The parent object of the list.</param>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      ' Used when the list belongs to a parent business object. The Name given here is kept by
      ' InitializeClass, which only fills in a default when Name is empty.
      MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Creates a new UserDefinedInformzPersonalizationViewList instance.
    ''' </summary>
    ''' <param name="info">A SerializationInfo object.</param>
    ''' <param name="context">A StreamingContext object.</param>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      ' Deserialization constructor required by the Serializable attribute. All state is restored
      ' by the base class from info and context.
      MyBase.New(info, context)
    End Sub
#End Region

    ''' <summary>
    ''' Initializes the class.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
      ' A default is set only for an empty name, so a name passed through the (Name, ParentObject)
      ' constructor survives; for example "Views" stays "Views", while "" becomes the class name.
      If Name.Length = 0 Then Name = "UserDefinedInformzPersonalizationViewList"
      CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
      ' InitializeSchema relies on this field when it names the schema, so it must be set before
      ' the schema is built.
      _ListInterface = GetType(IUserDefinedInformzPersonalizationViewList)
      ' The concrete list type is looked up from the interface at run time rather than fixed here,
      ' so the mapping held by CALNENIX.Global.App decides which class implements the list.
      _ListType = CALNENIX.Global.App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedInformzPersonalizationView)
      ' The item type is resolved the same way as the list type. PropertyDescriptors below repeats
      ' this lookup for the same item interface.
      _ItemType = CALNENIX.Global.App.GetAPITypeForInterface(_ItemInterface)
    End Sub

#Region "    Public Collection Access Methods and Properties"

#Region "      Access Methods And Properties"

    ''' <summary>
    ''' Access the object by index.
    ''' </summary>
    ''' <value>The value of the property.</value>
    ''' <returns>The requested object.</returns>
    ''' <remarks>This property may be modified to take a different parameter as input.</remarks>
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedInformzPersonalizationView Implements IUserDefinedInformzPersonalizationViewList.Item
      Get
        ' Out-of-range indexes are not passed to the base. For a list of 3 items, indexes 0 to 2
        ' pass and -1 or 3 fall through.
        If nIndex >= 0 And nIndex < MyBase.Items.Count Then
          ' The stored element is cast to the item interface. Under Option Strict this CType
          ' throws if an element does not implement it.
          Return CType(MyBase.Item(nIndex), IUserDefinedInformzPersonalizationView)
        End If
        ' An out-of-range index returns Nothing instead of raising an exception, so callers must
        ' test the result for Nothing.
        Return Nothing
      End Get
    End Property

#End Region

#Region "      Business Methods"
    ''' <summary>
    ''' Fills the list based on the filter criteria.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As System.String, ByVal SubcustomerId As System.Int32) Implements IUserDefinedInformzPersonalizationViewList.Fill
      ' The Filter is cleared first so that criteria from an earlier Fill or from other callers do
      ' not pile up with the new key values.
      Filter.Reset()

      ' The criterion names match the schema property names MasterCustomerId and SubcustomerId,
      ' which are key positions 1 and 2, so one call addresses one full key.
      Filter.Add("MasterCustomerId", MasterCustomerId)
      ' Filter values are strings here, so the integer is converted; for example a SubcustomerId
      ' of 5 is added as "5".
      Filter.Add("SubcustomerId", CStr(SubcustomerId))

      ' Calls the inherited parameterless Fill overload, not this method, so the load runs against
      ' the Filter just built.
      Fill()
    End Sub

    ''' <summary>
    ''' Add a UserDefinedInformzPersonalizationView object to the collection.
    ''' </summary>
    ''' <param name="Item">The UserDefinedInformzPersonalizationView to be added.</param>
    ''' <returns>The index of the added object.</returns>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedInformzPersonalizationView) As Integer Implements IUserDefinedInformzPersonalizationViewList.Add

      ' The base Add takes the item. No duplicate or null check happens at this level.
      MyBase.Add(Item)
      ' The returned index is derived from Count after the add. With 2 items already present,
      ' Count becomes 3 and 2 is returned, which is the new item's position when the base appends
      ' at the end.
      Return Count - 1

    End Function

    ''' <summary>
    ''' Adds a new UserDefinedInformzPersonalizationView object to the collection.
    ''' </summary>
    ''' <returns>The newly created UserDefinedInformzPersonalizationView.</returns>
    Public Overridable Overloads Function AddNew() As IUserDefinedInformzPersonalizationView Implements IUserDefinedInformzPersonalizationViewList.AddNew

      ' Chains the three steps: CreateNew builds a child item, Add stores it and yields its index,
      ' and Item reads it back at that index. The caller therefore gets the instance held by the
      ' collection.
      Return Item(Add(CreateNew()))

    End Function

    ''' <summary>
    ''' Returns a new, child UserDefinedInformzPersonalizationView object.
    ''' </summary>
    ''' <returns>The newly created UserDefinedInformzPersonalizationView object.</returns>
    Public Shadows Function CreateNew() As IUserDefinedInformzPersonalizationView Implements IUserDefinedInformzPersonalizationViewList.CreateNew

      ' Shadows the base CreateNew so callers get the item interface instead of the base return
      ' type. The cast throws under Option Strict if BaseCreateNew yields an object without that
      ' interface.
      Return CType(BaseCreateNew(), IUserDefinedInformzPersonalizationView)

    End Function

    ''' <summary>
    ''' Removes a UserDefinedInformzPersonalizationView from the collection.
    ''' </summary>
    ''' <param name="Item">The UserDefinedInformzPersonalizationView to remove.</param>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedInformzPersonalizationView) Implements IUserDefinedInformzPersonalizationViewList.Remove
      ' Removal is left wholly to the base class. This wrapper only narrows the parameter type to
      ' the item interface.
      MyBase.Remove(Item)
    End Sub
#End Region

#End Region

#Region "    Schema"

    ''' <summary>
    ''' Initializes the class schema.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim oSchema As ISchema
      oSchema = New Schema()
      ' Names the schema after the list interface's full name. If _ListInterface were still
      ' Nothing because InitializeClass had not run, this line would raise a
      ' NullReferenceException.
      oSchema.Name = _ListInterface.FullName
      oSchema.ItemCaption = "USR_INFORMZ_PERSONALIZATION_VW"
      oSchema.TableName = "USR_INFORMZ_PERSONALIZATION_VW"
      ' Marks the table as a view, so the schema describes the rows of
      ' USR_INFORMZ_PERSONALIZATION_VW as read from that view.
      oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.View


      Dim propMasterCustomerId As New StringValuePropertyInfo
      With propMasterCustomerId
         .Name = "MasterCustomerId"
         .ColumnName = "MASTER_CUSTOMER_ID"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Master Customer Id"
         .Description = "Master Customer Id"
         .IsValueType = True
         .IsRequired = True
         .Unicode = False
         ' Key position 1 makes MasterCustomerId the first part of the row key. Properties with
         ' KeyPosition 0 below are not part of the key.
         .KeyPosition = 1
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         ' A limit of 12 characters; CompanyMasterCustomerId further down uses the same width.
         .MaxLength = 12
      End With
      oSchema.Add(propMasterCustomerId)

      Dim propSubcustomerId As New IntegerValuePropertyInfo
      With propSubcustomerId
         .Name = "SubcustomerId"
         .ColumnName = "SUB_CUSTOMER_ID"
         .Type = GetType(System.Int32)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Sub Customer Id"
         .Description = "Sub Customer Id"
         .IsValueType = True
         .IsRequired = True
         .Unicode = False
         ' Key position 2 completes the two-part key with MasterCustomerId, matching the two
         ' criteria set by Fill.
         .KeyPosition = 2
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .DefaultValue = 0
         .MinValue = 0
         ' The value range is 0 to 999 inclusive with default 0, so a new item starts at the
         ' lowest allowed sub-customer id.
         .MaxValue = 999
      End With
      oSchema.Add(propSubcustomerId)

      Dim propLabelName As New StringValuePropertyInfo
      With propLabelName
         .Name = "LabelName"
         .ColumnName = "LABEL_NAME"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Label Name"
         .Description = "Label Name"
         .IsValueType = True
         ' LabelName is required but takes no key position (KeyPosition 0), so it must hold a
         ' value without helping to identify the row.
         .IsRequired = True
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         ' 8000 is the widest limit in this schema. LabelName, Nickname, both salutations' partner
         ' Company, and CountryDescription use it, while the other text columns are limited to 6
         ' to 100 characters.
         .MaxLength = 8000
      End With
      oSchema.Add(propLabelName)

      Dim propPrimaryJobTitle As New StringValuePropertyInfo
      With propPrimaryJobTitle
         .Name = "PrimaryJobTitle"
         .ColumnName = "PRIMARY_JOB_TITLE"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Primary Job Title"
         .Description = "Primary Job Title"
         .IsValueType = True
         ' From here on most properties are optional. Apart from the two key columns and
         ' LabelName, only CountryCode and AllowEmailFlag are marked required.
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 80
      End With
      oSchema.Add(propPrimaryJobTitle)

      Dim propJobFunctionCode As New StringValuePropertyInfo
      With propJobFunctionCode
         .Name = "JobFunctionCode"
         .ColumnName = "JOB_FUNCTION_CODE"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Job Function Code"
         .Description = "Job Function Code"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 24
      End With
      oSchema.Add(propJobFunctionCode)

      Dim propNickname As New StringValuePropertyInfo
      With propNickname
         .Name = "Nickname"
         .ColumnName = "NICKNAME"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Nickname"
         .Description = "Nickname"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 8000
      End With
      oSchema.Add(propNickname)

      Dim propInformalSalutation As New StringValuePropertyInfo
      With propInformalSalutation
         .Name = "InformalSalutation"
         .ColumnName = "INFORMAL_SALUTATION"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Informal Salutation"
         .Description = "Informal Salutation"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 8000
      End With
      oSchema.Add(propInformalSalutation)

      Dim propFormalSalutation As New StringValuePropertyInfo
      With propFormalSalutation
         .Name = "FormalSalutation"
         .ColumnName = "FORMAL_SALUTATION"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Formal Salutation"
         .Description = "Formal Salutation"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 80
      End With
      oSchema.Add(propFormalSalutation)

      Dim propCompanyMasterCustomerId As New StringValuePropertyInfo
      With propCompanyMasterCustomerId
         .Name = "CompanyMasterCustomerId"
         .ColumnName = "COMPANY_MASTER_CUSTOMER_ID"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Company Master Customer Id"
         .Description = "Company Master Customer Id"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 12
      End With
      oSchema.Add(propCompanyMasterCustomerId)

      Dim propCompany As New StringValuePropertyInfo
      With propCompany
         .Name = "Company"
         .ColumnName = "COMPANY"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Company"
         .Description = "Company"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 8000
      End With
      oSchema.Add(propCompany)

      Dim propCustomerClassCode As New StringValuePropertyInfo
      With propCustomerClassCode
         .Name = "CustomerClassCode"
         .ColumnName = "CUSTOMER_CLASS_CODE"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Customer Class Code"
         .Description = "Customer Class Code"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 24
      End With
      oSchema.Add(propCustomerClassCode)

      Dim propAddress1 As New StringValuePropertyInfo
      With propAddress1
         .Name = "Address1"
         .ColumnName = "ADDRESS_1"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Address 1"
         .Description = "Address 1"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 80
      End With
      oSchema.Add(propAddress1)

      Dim propAddress2 As New StringValuePropertyInfo
      With propAddress2
         .Name = "Address2"
         .ColumnName = "ADDRESS_2"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Address 2"
         .Description = "Address 2"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 80
      End With
      oSchema.Add(propAddress2)

      Dim propAddress3 As New StringValuePropertyInfo
      With propAddress3
         .Name = "Address3"
         .ColumnName = "ADDRESS_3"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Address 3"
         .Description = "Address 3"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 80
      End With
      oSchema.Add(propAddress3)

      Dim propAddress4 As New StringValuePropertyInfo
      With propAddress4
         .Name = "Address4"
         .ColumnName = "ADDRESS_4"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Address 4"
         .Description = "Address 4"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 80
      End With
      oSchema.Add(propAddress4)

      Dim propCity As New StringValuePropertyInfo
      With propCity
         .Name = "City"
         .ColumnName = "CITY"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "City"
         .Description = "City"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 40
      End With
      oSchema.Add(propCity)

      Dim propState As New StringValuePropertyInfo
      With propState
         .Name = "State"
         .ColumnName = "STATE"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "State"
         .Description = "State"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         ' State is limited to 6 characters and CountryCode below to 5, the shortest limits among
         ' the text columns.
         .MaxLength = 6
      End With
      oSchema.Add(propState)

      Dim propPostalCode As New StringValuePropertyInfo
      With propPostalCode
         .Name = "PostalCode"
         .ColumnName = "POSTAL_CODE"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Postal Code"
         .Description = "Postal Code"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 15
      End With
      oSchema.Add(propPostalCode)

      Dim propCountryCode As New StringValuePropertyInfo
      With propCountryCode
         .Name = "CountryCode"
         .ColumnName = "COUNTRY_CODE"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Country Code"
         .Description = "Country Code"
         .IsValueType = True
         ' CountryCode is required even though every other address part is optional, so an item
         ' may lack a street or city but not a country code.
         .IsRequired = True
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 5
      End With
      oSchema.Add(propCountryCode)

      Dim propCountryDescription As New StringValuePropertyInfo
      With propCountryDescription
         .Name = "CountryDescription"
         ' The property name CountryDescription differs from its column COUNTRY_DESCR. The Name to
         ' ColumnName pair, not the spelling, links a property to its column.
         .ColumnName = "COUNTRY_DESCR"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Country Descr"
         .Description = "Country Descr"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 8000
      End With
      oSchema.Add(propCountryDescription)

      Dim propPrimaryEmailAddress As New StringValuePropertyInfo
      With propPrimaryEmailAddress
         .Name = "PrimaryEmailAddress"
         .ColumnName = "PRIMARY_EMAIL_ADDRESS"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Primary Email Address"
         .Description = "Primary Email Address"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 100
      End With
      oSchema.Add(propPrimaryEmailAddress)

      Dim propPrimaryPhone As New StringValuePropertyInfo
      With propPrimaryPhone
         .Name = "PrimaryPhone"
         .ColumnName = "PRIMARY_PHONE"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Primary Phone"
         .Description = "Primary Phone"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 100
      End With
      oSchema.Add(propPrimaryPhone)

      Dim propPrimaryFax As New StringValuePropertyInfo
      With propPrimaryFax
         .Name = "PrimaryFax"
         .ColumnName = "PRIMARY_FAX"
         .Type = GetType(System.String)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Primary Fax"
         .Description = "Primary Fax"
         .IsValueType = True
         .IsRequired = False
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .MaxLength = 100
      End With
      oSchema.Add(propPrimaryFax)

      ' This is the only Boolean property in the schema; it is required and defaults to False.
      Dim propAllowEmailFlag As New BooleanValuePropertyInfo
      With propAllowEmailFlag
         .Name = "AllowEmailFlag"
         .ColumnName = "ALLOW_EMAIL_FLAG"
         .Type = GetType(System.Boolean)
         .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Property
         .Caption = "Allow Email Flag"
         .Description = "Allow Email Flag"
         .IsValueType = True
         .IsRequired = True
         .Unicode = False
         .KeyPosition = 0
         .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
         .DefaultValue = False
      End With
      oSchema.Add(propAllowEmailFlag)


      ' The schema takes effect only once it is added to the Schemas collection. A property built
      ' above but not passed to oSchema.Add would not be mapped.
      Schemas().Add(oSchema)

    End Sub
#End Region

#Region "   Shared Methods"
    ''' <summary>
    ''' Shadows a shared base member, so a call through this class returns descriptors for the item
    ''' type rather than for the list.
    ''' </summary>
    Public Shared Shadows Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      ' Resolves the item's concrete type through the same interface lookup InitializeClass uses
      ' for _ItemType.
      Dim T As Type = CALNENIX.Global.App.GetAPITypeForInterface(GetType(IUserDefinedInformzPersonalizationView))
      ' Searches public static methods, including ones inherited from base classes through
      ' FlattenHierarchy, by name alone. Reflection raises AmbiguousMatchException if more than
      ' one overload of that name matches.
      Dim mi As Reflection.MethodInfo = T.GetMethod("PropertyDescriptors", Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)

      If mi Is Nothing Then
        ' When the item type has no such method, the descriptors come from standard TypeDescriptor
        ' reflection over the type's public properties.
        Return System.ComponentModel.TypeDescriptor.GetProperties(T)
      Else
        ' The static method is invoked with no target and no arguments, and its result is cast to
        ' PropertyDescriptorCollection, which throws under Option Strict if it returns any other
        ' type.
        Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If
    End Function
#End Region

  End Class
End Namespace

' Holds a serializable, typed collection of web application customer records and describes how
' each record maps to the USR_WEB_APP_CUSTOMER table. InitializeClass resolves the list and item
' types from their interfaces through App, and InitializeSchema then uses the list interface's
' full name to name the schema it builds column by column. Fill narrows loading to one customer id
' through the inherited Filter before calling the base Fill. CreateNew and AddNew produce records
' stamped with their creation time. PropertyDescriptors reports the item type's properties,
' preferring a static method the item type supplies itself.
Imports System.DateTime
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
	''' <summary>
	''' The attribute works together with the constructor that takes SerializationInfo and
	''' StreamingContext, which lets a serialized collection be rebuilt through the base class.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedWebApplicationCustomers
		Inherits Core.BusinessObjectCollection
		Implements IUserDefinedWebApplicationCustomers

    #Region "Framework"
    ''' <summary>
    ''' Parameterless constructor; every constructor here only forwards to the matching base
    ''' constructor and adds no state of its own.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Forwards the organisation and organisation unit ids unchanged to the base collection.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Forwards a collection name and owning object to the base; a name given here is kept by
    ''' InitializeClass, which replaces the name only when it is empty.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Deserialization constructor required by the Serializable pattern; all restored state comes
    ''' from the base class reading info and context.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' Sets the identity of the collection: a default name, the namespace, and the four type
		''' fields that later code reads, so it must run before InitializeSchema, which uses
		''' _ListInterface.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			' A name supplied through a constructor wins; only an empty name is replaced by the
			' class name.
			If Name.Length = 0 Then
				Name = "UserDefinedWebApplicationCustomers"
			End If
			' The collection is placed in the User namespace of the enumeration.
			CALNENIXNamespace = Enumerations.NamespaceEnum.User
			' The interface fields are fixed here, while the concrete types come from
			' App.GetAPITypeForInterface, so the class actually created for a list or item is
			' whatever App maps the interface to.
			_ListInterface = GetType(IUserDefinedWebApplicationCustomers)
			_ListType = App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedWebApplicationCustomer)
			' _ItemType is resolved the same way as _ListType; PropertyDescriptors repeats this
			' lookup for the item interface on its own because it is Shared and cannot read
			' instance fields.
			_ItemType = App.GetAPITypeForInterface(_ItemInterface)
		End Sub

    ''' <summary>
    ''' Typed indexer over the base items. An index outside 0 to Items.Count - 1 returns Nothing
    ''' instead of raising an error. For example, with three items, index 2 returns the third item
    ''' and index 3 or -1 returns Nothing.
    ''' </summary>
    Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebApplicationCustomer Implements IUserDefinedWebApplicationCustomers.Item
      Get
        ' Examine bounds:
        If nIndex >= 0 And nIndex < Items.Count Then
          ' The base item is cast to the item interface; an item that does not implement it would
          ' raise an InvalidCastException here.
          Return CType(MyBase.Item(nIndex), IUserDefinedWebApplicationCustomer)

        End If

        ' Reached for any negative index or any index equal to or greater than the count,
        ' including every index on an empty collection.
        Return Nothing
      End Get

    End Property

    ''' <summary>
    ''' Loads the records that belong to one customer id by replacing the filter and then running
    ''' the parameterless Fill inherited from the base class.
    ''' </summary>
    Public Overridable Overloads Sub Fill(CustomerId As Long) Implements IUserDefinedWebApplicationCustomers.Fill
      ' Clearing first keeps conditions from an earlier Fill or other filtering from being
      ' combined with the new customer id; without it, a second call could add a second CustomerId
      ' condition to the first.
      Filter.Reset()
      ' The filter key is the property name CustomerId, which matches the Name given to the
      ' CustomerId property in InitializeSchema rather than its column name CUSTOMER_ID.
      Filter.Add("CustomerId", CustomerId)

      ' Calls the base overload, which loads using the filter just set.
      Fill()
    End Sub

    ''' <summary>
    ''' Adds an existing item and returns Count - 1, the last position after the add. For example,
    ''' adding to an empty collection returns 0, and adding to a collection of four returns 4.
    ''' </summary>
    Public Overridable Function Add(ByVal Item As IUserDefinedWebApplicationCustomer) As Integer Implements IUserDefinedwebApplicationCustomers.Add
      MyBase.Add(Item)
      ' The returned index is what AddNew uses to read the new item back, so AddNew depends on
      ' this value pointing at the item just added.
      Return Count - 1

    End Function

    ''' <summary>
    ''' Creates a record through CreateNew, adds it through Add, and returns it read back from the
    ''' collection, so the caller gets a record that is already in the list and has AddedOn set.
    ''' </summary>
    Public Overridable Function AddNew() As IUserDefinedWebApplicationCustomer Implements IUserDefinedWebApplicationCustomers.AddNew
      ' Item in this class is not marked Default, so Me(...) uses a default property from the base
      ' class with the index that Add returned.
      AddNew = Me(Add(CreateNew))

    End Function

    ''' <summary>
    ''' Builds a new record without adding it to the collection. Callers that need it in the list
    ''' must pass it to Add, or use AddNew, which does both.
    ''' </summary>
    Public Function CreateNew() As IUserDefinedWebApplicationCustomer Implements IUserDefinedWebApplicationCustomers.CreateNew
      ' The base creates the instance; DirectCast requires it to already be of a type implementing
      ' the item interface, which follows from _ItemType being resolved from that interface in
      ' InitializeClass.
      CreateNew = DirectCast(BaseCreateNew(), IUserDefinedWebApplicationCustomer)
      ' Sets the creation time per record at the moment of creation. The schema default for
      ' AddedOn is read only once, when the schema is built, so this line keeps records made later
      ' from all sharing that earlier time.
      CreateNew.AddedOn = System.DateTime.Now

    End Function

    ''' <summary>
    ''' Typed removal that passes the item straight to the base Remove.
    ''' </summary>
    Public Overridable Sub Remove(ByVal Item As IUserDefinedWebApplicationCustomer) Implements IUserDefinedWebApplicationCustomers.Remove
      MyBase.Remove(Item)

    End Sub


    ''' <summary>
    ''' Describes every column of a record: its property name, database column, type, caption,
    ''' whether it is required, and any limit. It then adds three child lists and registers the
    ''' finished schema. It reads _ListInterface, so InitializeClass must have run first.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim Schema As ISchema
      Dim CodeProperty As CodePropertyInfo

      ' One schema is built and filled completely before it is registered at the end of this
      ' method.
      Schema = New Schema
      ' The schema is named after the list interface's full name, not the table, so two
      ' collections over the same table would still get distinct schema names.
      Schema.Name = _ListInterface.FullName
      Schema.ItemCaption = "Web Member Application Customer"
      Schema.TableName = "USR_WEB_APP_CUSTOMER"
      ' Marks the source as a table, which fits the TableName set just above.
      Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

      ' A code property holds a value looked up from a code list rather than free text. Each one
      ' is typed as AppCode and carries a Subsystem and a Type parameter that select the list.
      CodeProperty = New CodePropertyInfo
      With CodeProperty
        .Name = "ApplicationType"
        .ColumnName = "APPLICATION_TYPE"
        .Type = GetType(AppCode)
        .PropertyType = Enumerations.PropertyTypeEnum.Code
        .Caption = "Application Type"
        .Description = "Application Type"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        ' The Subsystem and Type pair picks the code list. Application type uses subsystem WEB
        ' with type WEB_APP_BUS_NATURE.
        .Parameters.Add(New CodeParameter("Subsystem", "WEB", False))

        .Parameters.Add(New CodeParameter("Type", "WEB_APP_BUS_NATURE", False))

      End With

      ' Properties are added in declaration order; no property after this one depends on an
      ' earlier one except through the shared CustomerId name in the relationships below.
      Schema.Add(CodeProperty)

      ' String value properties in this schema are all non-Unicode and optional unless noted. Most
      ' are capped at 8000 characters.
      Dim NameProperty As New StringValuePropertyInfo

      With NameProperty
        .Name = "Name"
        .ColumnName = "NAME"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Name"
        .Description = "Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      ' An 8000-character cap is used for most free-text fields; Notes is capped at 255, AddedBy
      ' and ChangedBy at 20, and StatesConcat has no MaxLength set.
      .MaxLength = 8000
      End With

      Schema.Add(NameProperty)

      Dim BusinessNatureProperty As New StringValuePropertyInfo
      With BusinessNatureProperty
        .Name = "BusinessNature"
        .ColumnName = "BUSINESS_NATURE"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Business Nature"
        .Description = "Business Nature"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(BusinessNatureProperty)

      ' The CodeProperty variable is reused for several code columns. Each block starts with New
      ' CodePropertyInfo so that earlier properties already added to the schema are not changed.
      CodeProperty = New CodePropertyInfo
      With CodeProperty
        .Name = "EmployerType"
        .ColumnName = "EMPLOYER_TYPE"
        .Type = GetType(AppCode)
        .PropertyType = Enumerations.PropertyTypeEnum.Code
        .Caption = "Employer Type"
        .Description = "Employer Type"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        .Parameters.Add(New CodeParameter("Subsystem", "WEB", False))

        ' Employer type reads code type WEB_APP_EMPLOYER_TYPE in subsystem WEB.
        .Parameters.Add(New CodeParameter("Type", "WEB_APP_EMPLOYER_TYPE", False))

      End With

      Schema.Add(CodeProperty)

      CodeProperty = New CodePropertyInfo
      With CodeProperty
        .Name = "IndustryCode"
        .ColumnName = "INDUSTRY_CODE"
        .Type = GetType(AppCode)
        .PropertyType = Enumerations.PropertyTypeEnum.Code
        .Caption = "Industry Code"
        .Description = "Industry Code"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        ' Industry code is the only code property here that draws from subsystem USR rather than
        ' WEB, using code type ACCOUNT_INDUSTRY.
        .Parameters.Add(New CodeParameter("Subsystem", "USR", False))

        .Parameters.Add(New CodeParameter("Type", "ACCOUNT_INDUSTRY", False))

      End With

      Schema.Add(CodeProperty)

      CodeProperty = New CodePropertyInfo
      With CodeProperty
        .Name = "NaicsCode"
        .ColumnName = "NAICS_CODE"
        .Type = GetType(AppCode)
        .PropertyType = Enumerations.PropertyTypeEnum.Code
        .Caption = "Naics Code"
        .Description = "Naics Code"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        .Parameters.Add(New CodeParameter("Subsystem", "WEB", False))

        ' NAICS code reads code type WEB_APP_NAICS_CODE in subsystem WEB.
        .Parameters.Add(New CodeParameter("Type", "WEB_APP_NAICS_CODE", False))

      End With

      Schema.Add(CodeProperty)

      ' Boolean flag that defaults to False when no value is given.
      Dim GovtContactFlagProperty As New BooleanValuePropertyInfo
      With GovtContactFlagProperty
        .Name = "GovtContactFlag"
        .ColumnName = "GOVT_CONTACT_FLAG"
        .Type = GetType(Boolean)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Govt Contact Flag"
        .Description = "Govt Contact Flag"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        .DefaultValue = False
      End With

      Schema.Add(GovtContactFlagProperty)

      ' Integer count bounded to nine digits either way, -999999999 to 999999999, so negative
      ' values are accepted by these limits.
      Dim MbrEmployeeCountProperty As New IntegerValuePropertyInfo
      With MbrEmployeeCountProperty
        .Name = "MembershipEmployeeCount"
        .ColumnName = "MBR_EMPLOYEE_COUNT"
        .Type = GetType(Integer)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Mbr Employee Count"
        .Description = "Mbr Employee Count"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        ' The same nine-digit range is used for TotalEmployeeCount below; nothing in this schema
        ' ties one count to the other.
        .MinValue = -999999999
        .MaxValue = 999999999
      End With

      Schema.Add(MbrEmployeeCountProperty)

      Dim TotalEmployeeCountProperty As New IntegerValuePropertyInfo
      With TotalEmployeeCountProperty
        .Name = "TotalEmployeeCount"
        .ColumnName = "TOTAL_EMPLOYEE_COUNT"
        .Type = GetType(Integer)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Total Employee Count"
        .Description = "Total Employee Count"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        .MinValue = -999999999
        .MaxValue = 999999999
      End With

      Schema.Add(TotalEmployeeCountProperty)

      Dim ReasonForJoiningProperty As New StringValuePropertyInfo
      With ReasonForJoiningProperty
        .Name = "ReasonForJoining"
        .ColumnName = "REASON_FOR_JOINING"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Reason For Joining"
        .Description = "Reason For Joining"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(ReasonForJoiningProperty)

      ' Referral source is declared in its own variable but configured like the other code
      ' properties, using code type WEB_APP_REFERRAL_SOURCE in subsystem WEB.
      Dim ReferralSourceProperty As New CodePropertyInfo
      With ReferralSourceProperty
        .Name = "ReferralSource"
        .ColumnName = "REFERRAL_SOURCE"
        .Type = GetType(AppCode)
        .PropertyType = Enumerations.PropertyTypeEnum.Code
        .Caption = "Referral Source"
        .Description = "Referral Source"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        .Parameters.Add(New CodeParameter("Subsystem", "WEB", False))

        .Parameters.Add(New CodeParameter("Type", "WEB_APP_REFERRAL_SOURCE", False))

      End With

      Schema.Add(ReferralSourceProperty)

      ' Lead source is plain text, unlike referral source just above, which is a code looked up
      ' from a list.
      Dim LeadSourceProperty As New StringValuePropertyInfo
      With LeadSourceProperty
        .Name = "LeadSource"
        .ColumnName = "LEAD_SOURCE"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Lead Source"
        .Description = "Lead Source"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(LeadSourceProperty)

      Dim PhoneMainProperty As New StringValuePropertyInfo
      With PhoneMainProperty
        .Name = "PhoneMain"
        .ColumnName = "PHONE_MAIN"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Phone Main"
        .Description = "Phone Main"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(PhoneMainProperty)

      Dim PhoneTollFreeProperty As New StringValuePropertyInfo
      With PhoneTollFreeProperty
        .Name = "PhoneTollFree"
        .ColumnName = "PHONE_TOLL_FREE"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Phone Toll Free"
        .Description = "Phone Toll Free"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(PhoneTollFreeProperty)


      Dim WebsiteProperty As New StringValuePropertyInfo
      With WebsiteProperty
        .Name = "Website"
        .ColumnName = "WEBSITE"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Website"
        .Description = "Website"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(WebsiteProperty)

      ' Physical and mailing addresses are stored as separate sets of five string columns each,
      ' with no link between them in this schema.
      Dim PhysicalAddrLine1Property As New StringValuePropertyInfo
      With PhysicalAddrLine1Property
        .Name = "PhysicalAddrLine1"
        .ColumnName = "PHYSICAL_ADDR_LINE_1"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Physical Addr Line 1"
        .Description = "Physical Addr Line 1"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(PhysicalAddrLine1Property)

      Dim PhysicalAddrLine2Property As New StringValuePropertyInfo
      With PhysicalAddrLine2Property
        .Name = "PhysicalAddrLine2"
        .ColumnName = "PHYSICAL_ADDR_LINE_2"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Physical Addr Line 2"
        .Description = "Physical Addr Line 2"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(PhysicalAddrLine2Property)

      Dim PhysicalCityProperty As New StringValuePropertyInfo
      With PhysicalCityProperty
        .Name = "PhysicalCity"
        .ColumnName = "PHYSICAL_CITY"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Physical City"
        .Description = "Physical City"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(PhysicalCityProperty)

      Dim PhysicalStateProperty As New StringValuePropertyInfo
      With PhysicalStateProperty
        .Name = "PhysicalState"
        .ColumnName = "PHYSICAL_STATE"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Physical State"
        .Description = "Physical State"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(PhysicalStateProperty)

      Dim PhysicalZipProperty As New StringValuePropertyInfo
      With PhysicalZipProperty
        .Name = "PhysicalZip"
        .ColumnName = "PHYSICAL_ZIP"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Physical Zip"
        .Description = "Physical Zip"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(PhysicalZipProperty)


      Dim MailingAddrLine1Property As New StringValuePropertyInfo
      With MailingAddrLine1Property
        .Name = "MailingAddrLine1"
        .ColumnName = "MAILING_ADDR_LINE_1"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Mailing Addr Line 1"
        .Description = "Mailing Addr Line 1"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(MailingAddrLine1Property)

      Dim MailingAddrLine2Property As New StringValuePropertyInfo
      With MailingAddrLine2Property
        .Name = "MailingAddrLine2"
        .ColumnName = "MAILING_ADDR_LINE_2"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Mailing Addr Line 2"
        .Description = "Mailing Addr Line 2"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(MailingAddrLine2Property)

      Dim MailingCityProperty As New StringValuePropertyInfo
      With MailingCityProperty
        .Name = "MailingCity"
        .ColumnName = "MAILING_CITY"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Mailing City"
        .Description = "Mailing City"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(MailingCityProperty)

      Dim MailingStateProperty As New StringValuePropertyInfo
      With MailingStateProperty
        .Name = "MailingState"
        .ColumnName = "MAILING_STATE"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Mailing State"
        .Description = "Mailing State"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(MailingStateProperty)

      Dim MailingZipProperty As New StringValuePropertyInfo
      With MailingZipProperty
        .Name = "MailingZip"
        .ColumnName = "MAILING_ZIP"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Mailing Zip"
        .Description = "Mailing Zip"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(MailingZipProperty)

      ' Second boolean flag; like GovtContactFlag it defaults to False.
      Dim TermsAcceptedFlagProperty As New BooleanValuePropertyInfo
      With TermsAcceptedFlagProperty
        .Name = "TermsAcceptedFlag"
        .ColumnName = "TERMS_ACCEPTED_FLAG"
        .Type = GetType(Boolean)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Terms Accepted Flag"
        .Description = "Terms Accepted Flag"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        .DefaultValue = False
      End With

      Schema.Add(TermsAcceptedFlagProperty)

      Dim SignedByProperty As New StringValuePropertyInfo
      With SignedByProperty
        .Name = "SignedBy"
        .ColumnName = "SIGNED_BY"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Signed By"
        .Description = "Signed By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(SignedByProperty)

      ' Date properties here have no default except AddedOn.
      Dim SignedDateProperty As New DateValuePropertyInfo
      With SignedDateProperty
        .Name = "SignedDate"
        .ColumnName = "SIGNED_DATE"
        .Type = GetType(Date)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Signed Date"
        .Description = "Signed Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      End With

      Schema.Add(SignedDateProperty)

      ' AddedBy is one of the four required properties, with AddedOn, ConcurrencyId and
      ' CustomerId. CreateNew fills only AddedOn, so AddedBy must be supplied elsewhere before a
      ' record meets its required fields.
      Dim Added As New StringValuePropertyInfo

      With Added
        .Name = "AddedBy"
        ' The audit columns use the table's short column names ADDOPER, ADDDATE, MODOPER and
        ' MODDATE, while their property names are AddedBy, AddedOn, ChangedBy and ChangedOn.
        .ColumnName = "ADDOPER"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        .IsRequired = True
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 20
      End With

      Schema.Add(Added)

      Dim AddedDate As New DateValuePropertyInfo

      With AddedDate
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(Date)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Added On"
        .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        ' Now is read once, when this schema is built, not when each record is created, so
        ' CreateNew sets AddedOn to the time each record is created.
        .DefaultValue = System.DateTime.Now
      End With

      Schema.Add(AddedDate)

      ' The modification audit fields are optional, unlike the addition fields, so a record that
      ' was never changed can leave them empty.
      Dim Changed As New StringValuePropertyInfo

      With Changed
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Modified By"
        .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 20
      End With

      Schema.Add(Changed)

      Dim ChangedDate As New DateValuePropertyInfo

      With ChangedDate
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(Date)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Modified On"
        .Description = "Modified On"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      End With

      Schema.Add(ChangedDate)

      ' Required long that defaults to 0 and is bounded from 0 to twelve nines, 999999999999.
      Dim ConcurrencyIdProperty As New LongValuePropertyInfo
      With ConcurrencyIdProperty
        .Name = "ConcurrencyId"
        .ColumnName = "CONCURRENCY_ID"
        .Type = GetType(Long)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        ' A default of 0 lets a new record meet the required rule for this field before any value
        ' is assigned.
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With

      Schema.Add(ConcurrencyIdProperty)


      ' StatesConcat is the only string property with no MaxLength set.
      Dim StatesConcatProperty As New StringValuePropertyInfo
      With StatesConcatProperty
        .Name = "StatesConcat"
        .ColumnName = "STATES_CONCAT"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "States Concat"
        .Description = "States Concat"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      End With

      Schema.Add(StatesConcatProperty)


      ' CustomerId is the only property given a non-zero KeyPosition, 35. It is the value Fill
      ' filters on and the one each child list below is joined on.
      Dim CustomerIdProperty As New LongValuePropertyInfo
      With CustomerIdProperty
        .Name = "CustomerId"
        .ColumnName = "CUSTOMER_ID"
        .Type = GetType(Long)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Customer Id"
        .Description = "Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = false
        .KeyPosition = 35
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        ' Like ConcurrencyId, it defaults to 0 within the range 0 to 999999999999, so a new record
        ' holds 0 until a real id is assigned.
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With

      Schema.Add(CustomerIdProperty)


      Dim SignedConfirmedDateProperty As New DateValuePropertyInfo
      With SignedConfirmedDateProperty
        .Name = "SignedConfirmedDate"
        .ColumnName = "SIGNED_CONFIRMED_DATE"
        .Type = GetType(Date)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Signed Confirmed Date"
        .Description = "Signed Confirmed Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      End With

      Schema.Add(SignedConfirmedDateProperty)


      ' Decimal amount that defaults to 0 and is bounded to eighteen digits either way; the D
      ' suffix makes these limits Decimal literals.
      Dim DuesAmountProperty As New DecimalValuePropertyInfo
      With DuesAmountProperty
        .Name = "DuesAmount"
        .ColumnName = "DUES_AMOUNT"
        .Type = GetType(Decimal)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Dues Amount"
        .Description = "Dues Amount"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        .DefaultValue = 0
        .MinValue = -999999999999999999D
        .MaxValue = 999999999999999999D
      End With

      Schema.Add(DuesAmountProperty)


      Dim ContactFirstNameProperty As New StringValuePropertyInfo
      With ContactFirstNameProperty
        .Name = "ContactFirstName"
        .ColumnName = "CONTACT_FIRST_NAME"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Contact First Name"
        .Description = "Contact First Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(ContactFirstNameProperty)


      Dim ContactLastNameProperty As New StringValuePropertyInfo
      With ContactLastNameProperty
        .Name = "ContactLastName"
        .ColumnName = "CONTACT_LAST_NAME"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Contact Last Name"
        .Description = "Contact Last Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      .MaxLength = 8000
      End With

      Schema.Add(ContactLastNameProperty)


      Dim NotesProperty As New StringValuePropertyInfo
      With NotesProperty
        .Name = "Notes"
        .ColumnName = "NOTES"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Notes"
        .Description = "Notes"
        .IsValueType = True
        .IsRequired = False
        .Unicode = false
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        ' Notes is capped at 255 characters, far below the 8000 used for the other text fields.
        .MaxLength = 255
      End With

      Schema.Add(NotesProperty)

      ' The first of three child lists. Each is typed by its collection interface, is not a value
      ' type, has no column name, and is tied to this record by CustomerId.
      Dim UserDefinedWebApplicationContactsProperty As New ListPropertyInfo

      With UserDefinedWebApplicationContactsProperty
        .Name = "UserDefinedWebApplicationContacts"
        .Type = GetType(IUserDefinedWebApplicationContacts)
        .PropertyType = Enumerations.PropertyTypeEnum.List
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedWebApplicationContacts)
        .Relationship.MinOccurs = 0
        ' MinOccurs and MaxOccurs are both set to 0 for each child list here.
        .Relationship.MaxOccurs = 0
        ' The pair maps this record's CustomerId to the child's CustomerId, with the flag True and
        ' propagation set to Any; the other two lists use the same pair.
        .Relationship.Add(New RelationshipPair("CustomerId", "CustomerId", True, Enumerations.ValuePropogationFlags.Any))
        ' Owns marks the child contacts as belonging to the customer record rather than only being
        ' referenced by it.
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Owns
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      End With

      Schema.Add(UserDefinedWebApplicationContactsProperty)

      ' People list, defined the same way as the contacts list and joined on the same CustomerId
      ' pair.
      Dim UserDefinedWebApplicationPeoplesProperty As New ListPropertyInfo

      With UserDefinedWebApplicationPeoplesProperty
        .Name = "UserDefinedWebApplicationPeoples"
        .Type = GetType(IUserDefinedWebApplicationPeoples)
        .PropertyType = Enumerations.PropertyTypeEnum.List
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedWebApplicationPeoples)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("CustomerId", "CustomerId", True, Enumerations.ValuePropogationFlags.Any))
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Owns
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      End With

      Schema.Add(UserDefinedWebApplicationPeoplesProperty)

      ' Unions list, the third owned child list, also joined on CustomerId.
      Dim UserDefinedWebApplicationUnionsProperty As New ListPropertyInfo

      With UserDefinedWebApplicationUnionsProperty
        .Name = "UserDefinedWebApplicationUnions"
        .Type = GetType(IUserDefinedWebApplicationUnions)
        .PropertyType = Enumerations.PropertyTypeEnum.List
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedWebApplicationUnions)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("CustomerId", "CustomerId", True, Enumerations.ValuePropogationFlags.Any))
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Owns
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      End With

      Schema.Add(UserDefinedWebApplicationUnionsProperty)

      ' The schema is registered only after all properties and lists have been added to it.
      Schemas.Add(Schema)
    End Sub

    ''' <summary>
    ''' Returns the property descriptors for the item type, for callers that need them without an
    ''' instance. If the item type has a public static PropertyDescriptors method, its result is
    ''' used; otherwise the descriptors come from TypeDescriptor.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      Dim BusinessType As Type
      Dim Method As System.Reflection.MethodInfo

      ' The item type is looked up again here because this Shared method cannot read the instance
      ' field _ItemType.
      BusinessType = App.GetAPITypeForInterface(GetType(IUserDefinedWebApplicationCustomer))
      ' FlattenHierarchy lets the lookup also find a public static PropertyDescriptors declared on
      ' a base class of the item type, not only on the type itself.
      Method = BusinessType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)

      ' When no such method exists, the standard TypeDescriptor reflection over the item type is
      ' used instead.
      If Method Is Nothing Then
        Return System.ComponentModel.TypeDescriptor.GetProperties(BusinessType)
      Else
        ' Invoked with Nothing as the target because the method is static, and with no arguments;
        ' the result is cast to PropertyDescriptorCollection, so a method returning another type
        ' would fail here.
        Return CType(Method.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If
    End Function
#End Region

  End Class

End Namespace

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    ''' <summary>
    ''' SerializableAttribute is not inherited from a base class, so this collection needs its own
    ''' to be serialized. The info/context constructor below is the matching deserialization path.
    ''' </summary>
    <System.Serializable()> _
    Public Class UserDefinedCustomerUpdateEmpChanges
        Inherits CALNENIX.API.Core.BusinessObjectCollection
        Implements IUserDefinedCustomerUpdateEmpChanges

#Region "Class Constructors"
        ''' <summary>
        ''' Each of the four constructors only forwards its arguments to BusinessObjectCollection
        ''' and does no work of its own. The collection's name, namespace value, list type and item
        ''' type are set in the InitializeClass override, and its columns are set in
        ''' InitializeSchema. A new constructor should follow the same pattern and leave those
        ''' fields alone.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' OrgId and OrgUnitId go to the base constructor unchanged and unchecked. This class never
        ''' reads them again, so whatever the base does with an empty or Nothing value applies here
        ''' too.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            ' This creates the collection as a named child of ParentObject; InitializeClass leaves
            ' that name as given.
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' This only hands the serialized state to the base class; this class keeps no state of
            ' its own to restore.
            MyBase.New(info, context)
        End Sub

        Protected Overrides Sub InitializeClass()
            ' A name passed through the Name/ParentObject constructor is kept. Only an empty name
            ' is replaced with the class name.
            If Name.Length = 0 Then Name = "UserDefinedCustomerUpdateEmpChanges"
            ' The value User_UserDefinedInfo corresponds to the UserDefinedInfo namespace this
            ' class is declared in. It is assigned together with the interface and type fields, so
            ' all of them are in place once InitializeClass returns.
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User_UserDefinedInfo
            ' InitializeSchema reads _ListInterface.FullName for the schema name, so this
            ' assignment must happen before the schema is built.
            _ListInterface = GetType(IUserDefinedCustomerUpdateEmpChanges)
            ' The concrete list and item types are found from their interfaces through App, not
            ' referenced directly here.
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            ' The item interface is the type that the typed Item, Add, AddNew, CreateNew and
            ' Remove members work in. The concrete class behind it is never named in this file and
            ' is reached only through the lookup on the next line.
            _ItemInterface = GetType(IUserDefinedCustomerUpdateEmpChange)
            ' The Shared PropertyDescriptors function repeats this App.GetAPITypeForInterface
            ' lookup for the same interface. The instance path and the Shared path therefore reach
            ' the same concrete item type, as long as App returns the same mapping for both calls.
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#End Region

        ''' <summary>
        ''' This typed default property hides the base Item, so callers get
        ''' IUserDefinedCustomerUpdateEmpChange without a cast.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCustomerUpdateEmpChange Implements IUserDefinedCustomerUpdateEmpChanges.Item
            Get
                ' Both bounds are checked, so a negative index, or one equal to Count or above,
                ' gives Nothing instead of an exception, and callers must test the result. With 2
                ' items, indexes 0 and 1 return items and index 2 returns Nothing.
                If nIndex >= 0 And nIndex < Items.Count Then
                    ' MyBase.Item returns the stored object as the base type, so this CType
                    ' narrows it to the item interface. A stored object that does not implement
                    ' IUserDefinedCustomerUpdateEmpChange raises InvalidCastException here instead
                    ' of returning Nothing.
                    Return CType(MyBase.Item(nIndex), IUserDefinedCustomerUpdateEmpChange)
                End If
                ' This line is reached for any index outside 0 to Items.Count - 1. That includes
                ' every index on an empty collection, where even index 0 gives Nothing.
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' The four arguments are the four key columns that InitializeSchema numbers 1 to 4, in the
        ''' same order. A full match therefore names a single change record of one customer.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ChangeId As Long, ByVal EmpChangeId As Long) Implements IUserDefinedCustomerUpdateEmpChanges.Fill
            ' Reset runs first so that criteria left from an earlier Fill or set elsewhere do not
            ' combine with these four keys.
            Filter.Reset()
            ' MasterCustomerId is the only key passed without conversion. It is neither trimmed
            ' nor checked against the 12-character MaxLength set in InitializeSchema, so the
            ' filter receives exactly the string given, including Nothing. The first argument,
            ' "MasterCustomerId", is the property Name from the schema, not the column name
            ' MASTER_CUSTOMER_ID.
            Filter.Add("MasterCustomerId", MasterCustomerId)
            ' The filter takes strings, so the numeric keys go through CStr. A SubcustomerId of 0
            ' becomes "0", and a ChangeId of 123456 becomes "123456". There is no range check
            ' here, so a negative value is passed on as given.
            Filter.Add("SubcustomerId", CStr(SubcustomerId))
            ' ChangeId is a Long, matching the Long ChangeId column. CStr gives its plain digits,
            ' so the largest value the schema allows, 999999999999, becomes the twelve-character
            ' string "999999999999".
            Filter.Add("ChangeId", CStr(ChangeId))
            ' EmpChangeId is the auto-numbered fourth key, so a caller loading an existing record
            ' must already know the number it was given. Passing the schema default of 0 filters
            ' for the value "0" literally.
            Filter.Add("EmpChangeId", CStr(EmpChangeId))
            ' The parameterless Fill loads rows using the filter built above, so it has to come
            ' after all four Filter.Add calls.
            Fill()
        End Sub

        ''' <summary>
        ''' Overloads places this typed Add beside the base Add that takes IBusinessObject. This is
        ''' the version bound to the interface's Add. Because it is Overridable, a subclass can
        ''' change how items are added, and AddNew, which calls Add, picks up that change.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCustomerUpdateEmpChange) As Integer Implements IUserDefinedCustomerUpdateEmpChanges.Add
            ' The item is passed to the base as IBusinessObject. An object that implements the
            ' item interface but not IBusinessObject fails this cast with InvalidCastException.
            MyBase.Add(CType(Item, IBusinessObject))
            ' This returns the last position, which is the new item's index only while the base
            ' Add appends at the end. With 3 items before the call, Count becomes 4 and 3 is
            ' returned. AddNew reads the item back through this index.
            Return Count - 1
        End Function

        ''' <summary>
        ''' AddNew is the one-call way to get an item that is stamped with AddedOn and already in
        ''' the list. On an empty collection, CreateNew makes the item, Add stores it and returns 0,
        ''' and Item(0) hands it back, after which Count is 1. Because Add is Overridable, an
        ''' override of Add also decides the index read back here.
        ''' </summary>
        Public Overridable Overloads Function AddNew() As IUserDefinedCustomerUpdateEmpChange Implements IUserDefinedCustomerUpdateEmpChanges.AddNew
            ' Three steps happen here. CreateNew builds the item, Add places it and yields its
            ' index, and the typed Item reads it back. If that index fell outside 0 to Count - 1,
            ' Item would return Nothing instead of throwing.
            Return Item(Add(CreateNew))
        End Function

        ''' <summary>
        ''' Unlike Add, AddNew and Remove, this member is not Overridable, so AddNew always runs
        ''' this version. The CType on the base result throws InvalidCastException if the type
        ''' registered for the item interface does not implement it.
        ''' </summary>
        Public Overloads Function CreateNew() As IUserDefinedCustomerUpdateEmpChange Implements IUserDefinedCustomerUpdateEmpChanges.CreateNew
            ' This creates an item of the type registered for the item interface. AddNew follows
            ' it with Add, so use AddNew when the item should end up in this collection.
            Dim NewItem As IUserDefinedCustomerUpdateEmpChange = CType(MyBase.BaseCreateNew(), IUserDefinedCustomerUpdateEmpChange)
            ' AddedOn is taken from the clock at the moment of each call, not from the value
            ' stored as the schema default, which was read once when InitializeSchema ran. If the
            ' schema was built at 09:00 and CreateNew is called at 09:30, the item holds 09:30.
            NewItem.AddedOn = Date.Now
            ' AddedBy and EffectiveDate are both required in the schema and have no default, and
            ' neither is set here. The caller therefore has to assign them on the returned item.
            Return NewItem
        End Function

        ''' <summary>
        ''' Remove takes the item instance itself, not its key values, so the caller needs a
        ''' reference such as one read back through Item. This typed overload is the one bound to
        ''' the interface's Remove.
        ''' </summary>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCustomerUpdateEmpChange) Implements IUserDefinedCustomerUpdateEmpChanges.Remove
            ' This uses the same IBusinessObject cast as Add, with the same InvalidCastException
            ' for an object lacking that interface.
            MyBase.Remove(CType(Item, IBusinessObject))
        End Sub

        ''' <summary>
        ''' This method describes every column of one row. The four key columns come first, then the
        ''' contact, address, role and prior-employee columns, and last the audit and concurrency
        ''' columns. Each block creates a typed property info, sets its metadata inside a With, and
        ''' adds it to the local schema. A new column is added by copying a block that uses the
        ''' matching info class.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            ' Each call builds a fresh schema, which is appended to Schemas only at the end.
            Dim schema As ISchema = New CALNENIX.API.Core.Schema

            ' The schema is named after the list interface, while TableName below names the
            ' database table.
            schema.Name = _ListInterface.FullName
            ' ItemCaption is display text for one record. Each column's Caption and Description
            ' are display text as well, and the two are identical in every block here. Editing
            ' them changes labels only, not which column is read or written.
            schema.ItemCaption = "Customer Update Employee Change"
            ' Each ColumnName below names a column of this table, while each Name is the property
            ' name used in code and in Fill's filter. Renaming the table or one of its columns
            ' means changing the matching string here.
            schema.TableName = "USR_CUS_UPDATE_EMP_CHANGE"
            ' DatabaseObjectType tells the base class that TableName names a table. The schema
            ' itself holds only column metadata and no query text.
            schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            Dim priProperty As CALNENIX.API.Core.StringValuePropertyInfo
            priProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With priProperty
                ' Name is the string Fill passes to Filter.Add, and ColumnName holds the table's
                ' column. Renaming a key property here therefore also means changing the matching
                ' string in Fill.
                .Name = "MasterCustomerId"
                .ColumnName = "MASTER_CUSTOMER_ID"
                ' The Type set in each block matches its info class. StringValuePropertyInfo uses
                ' String, IntegerValuePropertyInfo uses Integer, LongValuePropertyInfo uses Long,
                ' DateValuePropertyInfo uses DateTime and BooleanValuePropertyInfo uses Boolean.
                ' CodePropertyInfo uses a code type, AppCode or StateCode.
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Master Customer Id"
                .Description = "Master Customer Id"
                ' IsValueType is True on every column in this schema, including the strings and
                ' the code types, so it does not tell the columns apart.
                .IsValueType = True
                ' The required columns are the four key columns, EffectiveDate, AddedBy, AddedOn
                ' and ConcurrencyId. Every other column sets IsRequired to False.
                .IsRequired = True
                ' Unicode is False on every column here, whether or not the column holds text.
                .Unicode = False
                ' The key columns are numbered 1 to 4 in this order: MasterCustomerId,
                ' SubcustomerId, ChangeId and EmpChangeId. Fill filters on the same four.
                .KeyPosition = 1
                ' Every column, including the key columns and audit columns such as AddedOn and
                ' ConcurrencyId, is set to ReadWrite. This schema marks no column as read-only.
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                ' The limit is 12 characters, the same as IndMasterCustomerId and
                ' PriorEmpMasterCustomerId, which hold the same kind of id.
                .MaxLength = 12
            End With
            ' MasterCustomerId is the only String among the four key columns. The other three are
            ' numeric and reach Fill's filter through CStr.
            schema.Add(priProperty)
            Dim priIntegerProperty As CALNENIX.API.Core.IntegerValuePropertyInfo
            priIntegerProperty = New CALNENIX.API.Core.IntegerValuePropertyInfo
            With priIntegerProperty
                .Name = "SubcustomerId"
                .ColumnName = "SUB_CUSTOMER_ID"
                ' This Integer type is why Fill takes SubcustomerId as an Integer. A value such as
                ' 1500 fits the type but falls outside the MaxValue set below.
                .Type = GetType(Integer)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Sub Customer Id"
                .Description = "Sub Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = 0
                ' MinValue and MaxValue are set only on the Integer and Long columns, and every
                ' String column uses MaxLength instead. The Boolean, date and code columns set no
                ' bounds at all.
                .MinValue = 0
                ' Sub customer ids run from 0 to 999, and the default 0 is the lowest valid value.
                ' IndSubcustomerId and PriorEmpSubcustomerId use the same range.
                .MaxValue = 999
            End With
            schema.Add(priIntegerProperty)
            Dim priLongProperty As CALNENIX.API.Core.LongValuePropertyInfo
            priLongProperty = New CALNENIX.API.Core.LongValuePropertyInfo
            With priLongProperty
                .Name = "ChangeId"
                .ColumnName = "CHANGE_ID"
                ' ChangeId and EmpChangeId are both Long, matching the Long parameters Fill takes
                ' for them.
                .Type = GetType(Long)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Change Id"
                .Description = "Change Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = 0
                .MinValue = 0
                ' 999999999999 (twelve nines) is beyond Integer's 2147483647, which is why both
                ' this literal and the column are Long. Long reaches about 9.2 × 10^18, so the cap
                ' comes from this schema, not from the type.
                .MaxValue = 999999999999
            End With
            schema.Add(priLongProperty)
            Dim priEmpChangeIdProperty As CALNENIX.API.Core.LongValuePropertyInfo
            priEmpChangeIdProperty = New CALNENIX.API.Core.LongValuePropertyInfo
            With priEmpChangeIdProperty
                ' EmpChangeId is the last key part. Its Name is the fourth string Fill adds to the
                ' filter.
                .Name = "EmpChangeId"
                .ColumnName = "EMP_CHANGE_ID"
                .Type = GetType(Long)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Emp Change Id"
                .Description = "Emp Change Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 4
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                ' Only this key part is auto-numbered. MasterCustomerId, SubcustomerId and
                ' ChangeId have to be supplied by the caller.
                .IsAutoNumbered = True
                ' A new record therefore starts with EmpChangeId 0, and this class never assigns
                ' the number itself. Two new records for the same customer, sub customer and
                ' change carry an identical four-part key until EmpChangeId is changed on one of
                ' them.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            schema.Add(priEmpChangeIdProperty)
            Dim LabelNameProperty As CALNENIX.API.Core.StringValuePropertyInfo
            LabelNameProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With LabelNameProperty
                ' LabelName is the first column outside the key. It is optional, like all the
                ' contact columns that follow it.
                .Name = "LabelName"
                .ColumnName = "LABEL_NAME"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Label Name"
                .Description = "Label Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                ' Nothing marks a column outside the key, in contrast to positions 1 to 4 above.
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                ' 8000 is the limit for the longer text columns here: names, phone, email and the
                ' formatted address. Shorter columns set their own limits, such as Title 80, City
                ' 40 and Zip 15.
                .MaxLength = 8000
            End With
            schema.Add(LabelNameProperty)
            Dim ChangeTypeProperty As CALNENIX.API.Core.CodePropertyInfo
            ChangeTypeProperty = New CALNENIX.API.Core.CodePropertyInfo
            With ChangeTypeProperty
                ' ChangeType is one of only two code columns, the other being State. Both set
                ' PropertyType to Code instead of Standard.
                .Name = "ChangeType"
                .ColumnName = "CHANGE_TYPE"
                ' Because the column is typed AppCode, it holds a code from the list chosen by the
                ' parameters below instead of free text. That is also why it sets no MaxLength.
                .Type = GetType(CALNENIX.API.Core.AppCode)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
                .Caption = "Change Type"
                .Description = "Change Type"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                ' Allowed ChangeType values come from the code list chosen by these two
                ' parameters, subsystem CUS and type UPDATE_EMP_CHANGE_TYPE. Changing either value
                ' points the column at a different list.
                .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "CUS", False))
                .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "UPDATE_EMP_CHANGE_TYPE", False))
            End With
            schema.Add(ChangeTypeProperty)
            Dim EffectiveDateProperty As CALNENIX.API.Core.DateValuePropertyInfo
            EffectiveDateProperty = New CALNENIX.API.Core.DateValuePropertyInfo
            With EffectiveDateProperty
                .Name = "EffectiveDate"
                .ColumnName = "EFFECTIVE_DATE"
                ' The date columns are EffectiveDate, PriorEndDate, AddedOn and ChangedOn, all
                ' typed DateTime. None sets a MinValue or MaxValue, and AddedOn is the only one
                ' with a default.
                .Type = GetType(DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Effective Date"
                .Description = "Effective Date"
                .IsValueType = True
                ' EffectiveDate is required and has no default, so every record needs it set
                ' explicitly. PriorEndDate below is optional.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
            End With
            schema.Add(EffectiveDateProperty)
            Dim IndMasterCustomerIdProperty As CALNENIX.API.Core.StringValuePropertyInfo
            IndMasterCustomerIdProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With IndMasterCustomerIdProperty
                ' IndMasterCustomerId, IndSubcustomerId and IndLabelName form a group captioned
                ' for an individual. None of them is required, so a record can be stored with this
                ' whole group unset.
                .Name = "IndMasterCustomerId"
                .ColumnName = "IND_MASTER_CUSTOMER_ID"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Individual Master Customer Id"
                .Description = "Individual Master Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 12
            End With
            schema.Add(IndMasterCustomerIdProperty)
            Dim IndSubcustomerIdProperty As CALNENIX.API.Core.IntegerValuePropertyInfo
            IndSubcustomerIdProperty = New CALNENIX.API.Core.IntegerValuePropertyInfo
            With IndSubcustomerIdProperty
                .Name = "IndSubcustomerId"
                .ColumnName = "IND_SUB_CUSTOMER_ID"
                .Type = GetType(Integer)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Individual Sub Customer Id"
                .Description = "Individual Sub Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                ' Because IndSubcustomerId defaults to 0, a record with no individual still holds
                ' 0 here, not an empty value. A 0 in this column alone does not show whether an
                ' individual was given.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            schema.Add(IndSubcustomerIdProperty)
            Dim IndLabelNameProperty As CALNENIX.API.Core.StringValuePropertyInfo
            IndLabelNameProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With IndLabelNameProperty
                ' IndLabelName has the same 8000-character limit as LabelName above.
                .Name = "IndLabelName"
                .ColumnName = "IND_LABEL_NAME"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Individual Label Name"
                .Description = "Individual Label Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 8000
            End With
            schema.Add(IndLabelNameProperty)
            Dim FirstNameProperty As CALNENIX.API.Core.StringValuePropertyInfo
            FirstNameProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With FirstNameProperty
                ' FirstName and LastName are separate 8000-character columns. Nothing in this
                ' schema links them to LabelName or IndLabelName.
                .Name = "FirstName"
                .ColumnName = "FIRST_NAME"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "First Name"
                .Description = "First Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 8000
            End With
            schema.Add(FirstNameProperty)
            Dim LastNameProperty As CALNENIX.API.Core.StringValuePropertyInfo
            LastNameProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With LastNameProperty
                .Name = "LastName"
                .ColumnName = "LAST_NAME"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Last Name"
                .Description = "Last Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 8000
            End With
            schema.Add(LastNameProperty)
            Dim TitleProperty As CALNENIX.API.Core.StringValuePropertyInfo
            TitleProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With TitleProperty
                .Name = "Title"
                .ColumnName = "TITLE"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Title"
                .Description = "Title"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                ' Title is capped at 80 characters, far below the 8000 allowed for names. A
                ' 100-character text fits FirstName but not Title.
                .MaxLength = 80
            End With
            schema.Add(TitleProperty)
            Dim PhoneProperty As CALNENIX.API.Core.StringValuePropertyInfo
            PhoneProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With PhoneProperty
                .Name = "Phone"
                .ColumnName = "PHONE"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Phone"
                .Description = "Phone"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                ' Phone is a String with an 8000-character limit, so any formatting characters are
                ' kept as entered and no numeric range applies.
                .MaxLength = 8000
            End With
            schema.Add(PhoneProperty)
            Dim EmailProperty As CALNENIX.API.Core.StringValuePropertyInfo
            EmailProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With EmailProperty
                ' Email is a plain String with an 8000-character limit. Nothing in its metadata
                ' checks the form of the address.
                .Name = "Email"
                .ColumnName = "EMAIL"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Email"
                .Description = "Email"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 8000
            End With
            schema.Add(EmailProperty)
            Dim Address1Property As CALNENIX.API.Core.StringValuePropertyInfo
            Address1Property = New CALNENIX.API.Core.StringValuePropertyInfo
            With Address1Property
                ' Address1, Address2 and MailStop share an 80-character limit, while City allows
                ' 40 and Zip allows 15. A 50-character city name fits Address1 but not City.
                .Name = "Address1"
                .ColumnName = "ADDRESS_1"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Address 1"
                .Description = "Address 1"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 80
            End With
            schema.Add(Address1Property)
            Dim Address2Property As CALNENIX.API.Core.StringValuePropertyInfo
            Address2Property = New CALNENIX.API.Core.StringValuePropertyInfo
            With Address2Property
                .Name = "Address2"
                .ColumnName = "ADDRESS_2"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Address 2"
                .Description = "Address 2"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 80
            End With
            schema.Add(Address2Property)
            Dim CityProperty As CALNENIX.API.Core.StringValuePropertyInfo
            CityProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With CityProperty
                .Name = "City"
                .ColumnName = "CITY"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "City"
                .Description = "City"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 40
            End With
            schema.Add(CityProperty)
            Dim StateProperty As CALNENIX.API.Core.CodePropertyInfo
            StateProperty = New CALNENIX.API.Core.CodePropertyInfo
            With StateProperty
                .Name = "State"
                .ColumnName = "STATE"
                ' State is a code property typed StateCode, and unlike ChangeType it adds no code
                ' parameters.
                .Type = GetType(CALNENIX.API.Core.StateCode)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
                .Caption = "State"
                .Description = "State"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
            End With
            schema.Add(StateProperty)
            Dim ZipProperty As CALNENIX.API.Core.StringValuePropertyInfo
            ZipProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With ZipProperty
                .Name = "Zip"
                .ColumnName = "ZIP"
                ' Zip is a String, not a number, so a value such as 0123 keeps its leading zero.
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Zip"
                .Description = "Zip"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 15
            End With
            schema.Add(ZipProperty)
            Dim MailStopProperty As CALNENIX.API.Core.StringValuePropertyInfo
            MailStopProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With MailStopProperty
                .Name = "MailStop"
                .ColumnName = "MAIL_STOP"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Mail Stop"
                .Description = "Mail Stop"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 80
            End With
            schema.Add(MailStopProperty)
            Dim LinkAddressFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            LinkAddressFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With LinkAddressFlagProperty
                ' LinkAddressFlag, LinkAddressId and LinkAddressFormatted form the linked-address
                ' group next to the address columns above. LinkAddressFormatted holds up to 8000
                ' characters, while Address1 and Address2 stop at 80.
                .Name = "LinkAddressFlag"
                .ColumnName = "LINK_ADDRESS_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Link Address"
                .Description = "Link Address"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                ' Every Boolean column in this schema defaults to False, so a new change record
                ' starts with all role, access and transfer options off.
                .DefaultValue = False
            End With
            schema.Add(LinkAddressFlagProperty)
            Dim LinkAddressIdProperty As CALNENIX.API.Core.LongValuePropertyInfo
            LinkAddressIdProperty = New CALNENIX.API.Core.LongValuePropertyInfo
            With LinkAddressIdProperty
                .Name = "LinkAddressId"
                .ColumnName = "LINK_ADDRESS_ID"
                .Type = GetType(Long)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Link Address Id"
                .Description = "Link Address Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                ' LinkAddressId defaults to 0, alongside LinkAddressFlag defaulting to False. 0
                ' lies inside the allowed range of 0 to 999999999999.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            schema.Add(LinkAddressIdProperty)
            Dim LinkAddressFormattedProperty As CALNENIX.API.Core.StringValuePropertyInfo
            LinkAddressFormattedProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With LinkAddressFormattedProperty
                .Name = "LinkAddressFormatted"
                .ColumnName = "LINK_ADDRESS_FORMATTED"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Formatted Linked Address"
                .Description = "Formatted Linked Address"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 8000
            End With
            schema.Add(LinkAddressFormattedProperty)
            Dim ServicesFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            ServicesFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With ServicesFlagProperty
                ' The Boolean columns from ServicesFlag through ResponsibleTrainingFlag each hold
                ' one yes-or-no choice, captioned as an access, email, transfer or contact role.
                ' OtherRoles, further below, takes free text instead.
                .Name = "ServicesFlag"
                .ColumnName = "SERVICES_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Access to Services"
                .Description = "Access to Services"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(ServicesFlagProperty)
            Dim SurveyFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            SurveyFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With SurveyFlagProperty
                .Name = "SurveyFlag"
                .ColumnName = "SURVEY_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Survey Access"
                .Description = "Survey Access"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(SurveyFlagProperty)
            Dim WebFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            WebFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With WebFlagProperty
                .Name = "WebFlag"
                .ColumnName = "WEB_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Web Access"
                .Description = "Web Access"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(WebFlagProperty)
            Dim WeeklyEmailFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            WeeklyEmailFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With WeeklyEmailFlagProperty
                ' WeeklyEmailFlag is independent of Email. No rule in this schema ties two columns
                ' together, so the flag can be True while Email is unset.
                .Name = "WeeklyEmailFlag"
                .ColumnName = "WEEKLY_EMAIL_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Weekly Emails"
                .Description = "Weekly Emails"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(WeeklyEmailFlagProperty)
            Dim TransferAllFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            TransferAllFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With TransferAllFlagProperty
                .Name = "TransferAllFlag"
                .ColumnName = "TRANSFER_ALL_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Transfer All Relationships"
                .Description = "Transfer All Relationships"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(TransferAllFlagProperty)
            Dim PrimaryFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            PrimaryFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With PrimaryFlagProperty
                ' PrimaryFlag, CensusFlag, MemberBillFlag, SurveyQuestFlag, CeoFlag, CfoFlag,
                ' ResponsibleHrFlag and ResponsibleTrainingFlag are independent Booleans. The
                ' schema does not stop several of them from being True on one record.
                .Name = "PrimaryFlag"
                .ColumnName = "PRIMARY_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Primary Contact"
                .Description = "Primary Contact"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(PrimaryFlagProperty)
            Dim CensusFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            CensusFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With CensusFlagProperty
                .Name = "CensusFlag"
                .ColumnName = "CENSUS_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Census Contact"
                .Description = "Census Contact"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(CensusFlagProperty)
            Dim MemberBillFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            MemberBillFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With MemberBillFlagProperty
                .Name = "MemberBillFlag"
                .ColumnName = "MEMBER_BILL_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Member Billing Contact"
                .Description = "Member Billing Contact"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(MemberBillFlagProperty)
            Dim SurveyQuestFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            SurveyQuestFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With SurveyQuestFlagProperty
                .Name = "SurveyQuestFlag"
                .ColumnName = "SURVEY_QUEST_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Survey Questionaire Contact"
                .Description = "Survey Questionaire Contact"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(SurveyQuestFlagProperty)
            Dim CeoFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            CeoFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With CeoFlagProperty
                .Name = "CeoFlag"
                .ColumnName = "CEO_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "CEO"
                .Description = "CEO"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(CeoFlagProperty)
            Dim CfoFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            CfoFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With CfoFlagProperty
                .Name = "CfoFlag"
                .ColumnName = "CFO_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "CFO"
                .Description = "CFO"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(CfoFlagProperty)
            Dim ResponsibleHrFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            ResponsibleHrFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With ResponsibleHrFlagProperty
                .Name = "ResponsibleHrFlag"
                .ColumnName = "RESPONSIBLE_HR_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Responsible Hr Contact"
                .Description = "Responsible Hr Contact"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(ResponsibleHrFlagProperty)
            Dim ResponsibleTrainingFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            ResponsibleTrainingFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With ResponsibleTrainingFlagProperty
                .Name = "ResponsibleTrainingFlag"
                .ColumnName = "RESPONSIBLE_TRAINING_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Responsible Training Contact"
                .Description = "Responsible Training Contact"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(ResponsibleTrainingFlagProperty)
            Dim OtherRolesProperty As CALNENIX.API.Core.StringValuePropertyInfo
            OtherRolesProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With OtherRolesProperty
                ' OtherRoles is limited to 50 characters, so a longer list of roles has to be
                ' shortened before it fits this column.
                .Name = "OtherRoles"
                .ColumnName = "OTHER_ROLES"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Other Roles"
                .Description = "Other Roles"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                ' OtherRoles and PriorOther share the same 50-character limit.
                .MaxLength = 50
            End With
            schema.Add(OtherRolesProperty)
            Dim NotesProperty As CALNENIX.API.Core.StringValuePropertyInfo
            NotesProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With NotesProperty
                .Name = "Notes"
                ' Notes allows 255 characters, which lies between the 80 allowed for the address
                ' lines and the 8000 allowed for the name columns.
                .ColumnName = "NOTES"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Notes"
                .Description = "Notes"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 255
            End With
            schema.Add(NotesProperty)
            Dim ReplaceCurrentFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            ReplaceCurrentFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With ReplaceCurrentFlagProperty
                ' ReplaceCurrentFlag is captioned Replace Current Employee and comes just before
                ' the Prior* group. Like the other Booleans here, it starts as False.
                .Name = "ReplaceCurrentFlag"
                .ColumnName = "REPLACE_CURRENT_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Replace Current Employee"
                .Description = "Replace Current Employee"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(ReplaceCurrentFlagProperty)
            ' The Prior* columns that follow are all optional. Their captions tie them to the
            ' employee who is replaced or whose employment ends.
            Dim PriorEmpMasterCustomerIdProperty As CALNENIX.API.Core.StringValuePropertyInfo
            PriorEmpMasterCustomerIdProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With PriorEmpMasterCustomerIdProperty
                .Name = "PriorEmpMasterCustomerId"
                .ColumnName = "PRIOR_EMP_MASTER_CUSTOMER_ID"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Prior Employee Master Customer Id"
                .Description = "Prior Employee Master Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 12
            End With
            schema.Add(PriorEmpMasterCustomerIdProperty)
            Dim PriorEmpSubcustomerIdProperty As CALNENIX.API.Core.IntegerValuePropertyInfo
            PriorEmpSubcustomerIdProperty = New CALNENIX.API.Core.IntegerValuePropertyInfo
            With PriorEmpSubcustomerIdProperty
                ' PriorEmpMasterCustomerId and PriorEmpSubcustomerId have the same shape as the
                ' first two key columns, 12 characters and an Integer from 0 to 999. They are
                ' optional and not part of the key, so several records can name the same prior
                ' employee.
                .Name = "PriorEmpSubcustomerId"
                .ColumnName = "PRIOR_EMP_SUB_CUSTOMER_ID"
                .Type = GetType(Integer)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Prior Employee Sub Customer Id"
                .Description = "Prior Employee Sub Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            schema.Add(PriorEmpSubcustomerIdProperty)
            Dim PriorEmpNameProperty As CALNENIX.API.Core.StringValuePropertyInfo
            PriorEmpNameProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With PriorEmpNameProperty
                .Name = "PriorEmpName"
                .ColumnName = "PRIOR_EMP_NAME"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Prior Employee Name"
                .Description = "Prior Employee Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 8000
            End With
            schema.Add(PriorEmpNameProperty)
            Dim EndPriorFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            EndPriorFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With EndPriorFlagProperty
                ' EndPriorFlag pairs by caption with PriorEndDate in the next block. The schema
                ' itself does not require a PriorEndDate when this flag is True.
                .Name = "EndPriorFlag"
                .ColumnName = "END_PRIOR_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "End Prior Employment"
                .Description = "End Prior Employment"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(EndPriorFlagProperty)
            Dim PriorEndDateProperty As CALNENIX.API.Core.DateValuePropertyInfo
            PriorEndDateProperty = New CALNENIX.API.Core.DateValuePropertyInfo
            With PriorEndDateProperty
                ' PriorEndDate is a DateTime with no default, unlike PriorEmpSubcustomerId with
                ' its default of 0. A new record therefore carries no end date until one is
                ' assigned.
                .Name = "PriorEndDate"
                .ColumnName = "PRIOR_END_DATE"
                .Type = GetType(DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Prior End Date"
                .Description = "Prior End Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
            End With
            schema.Add(PriorEndDateProperty)
            Dim PriorServicesFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            PriorServicesFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With PriorServicesFlagProperty
                ' PriorServicesFlag, PriorSurveyFlag, PriorWebFlag and PriorOther mirror
                ' ServicesFlag, SurveyFlag, WebFlag and OtherRoles above. Their captions describe
                ' what the prior employee retains.
                .Name = "PriorServicesFlag"
                .ColumnName = "PRIOR_SERVICES_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Prior Retain Services"
                .Description = "Prior Retain Services"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(PriorServicesFlagProperty)
            Dim PriorSurveyFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            PriorSurveyFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With PriorSurveyFlagProperty
                .Name = "PriorSurveyFlag"
                .ColumnName = "PRIOR_SURVEY_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Prior Retain Survey Access"
                .Description = "Prior Retain Survey Access"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(PriorSurveyFlagProperty)
            Dim PriorWebFlagProperty As CALNENIX.API.Core.BooleanValuePropertyInfo
            PriorWebFlagProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo
            With PriorWebFlagProperty
                .Name = "PriorWebFlag"
                .ColumnName = "PRIOR_WEB_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Prior Retain Web"
                .Description = "Prior Retain Web"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = False
            End With
            schema.Add(PriorWebFlagProperty)
            Dim PriorOtherProperty As CALNENIX.API.Core.StringValuePropertyInfo
            PriorOtherProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With PriorOtherProperty
                .Name = "PriorOther"
                .ColumnName = "PRIOR_OTHER"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Prior Retain Other Roles"
                .Description = "Prior Retain Other Roles"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 50
            End With
            schema.Add(PriorOtherProperty)
            Dim addedByProperty As CALNENIX.API.Core.StringValuePropertyInfo
            addedByProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With addedByProperty
                .Name = "AddedBy"
                ' The audit columns do not follow the upper-case form of their Names. AddedBy is
                ' stored in ADDOPER, AddedOn in ADDDATE, ChangedBy in MODOPER and ChangedOn in
                ' MODDATE, so searching the table for ADDED_BY finds nothing.
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                ' AddedBy is required and, unlike AddedOn, has no default, so it must be set on
                ' every record.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                ' AddedBy and ChangedBy both allow 20 characters.
                .MaxLength = 20
            End With
            schema.Add(addedByProperty)
            Dim addedOnProperty As CALNENIX.API.Core.DateValuePropertyInfo
            addedOnProperty = New CALNENIX.API.Core.DateValuePropertyInfo
            With addedOnProperty
                ' AddedOn is required, and CreateNew assigns it on every item it makes. Items from
                ' CreateNew or AddNew therefore meet this rule without any help from the caller.
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                ' Date.Now is read once, when InitializeSchema runs, and that single value is
                ' stored as the default, so CreateNew sets AddedOn to the time each record is
                ' created. AddedOn is required, while ChangedOn below has no default at all.
                .DefaultValue = Date.Now
            End With
            schema.Add(addedOnProperty)
            Dim changedByProperty As CALNENIX.API.Core.StringValuePropertyInfo
            changedByProperty = New CALNENIX.API.Core.StringValuePropertyInfo
            With changedByProperty
                ' ChangedBy and ChangedOn are never set by this class, because CreateNew stamps
                ' only AddedOn.
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                ' ChangedBy and ChangedOn are optional and have no defaults.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 20
            End With
            schema.Add(changedByProperty)
            Dim changedOnProperty As CALNENIX.API.Core.DateValuePropertyInfo
            changedOnProperty = New CALNENIX.API.Core.DateValuePropertyInfo
            With changedOnProperty
                ' ChangedOn has no default, unlike AddedOn, so a record that has only been created
                ' gets no ChangedOn value from this class.
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
            End With
            schema.Add(changedOnProperty)
            Dim concurrencyIdProperty As CALNENIX.API.Core.LongValuePropertyInfo
            concurrencyIdProperty = New CALNENIX.API.Core.LongValuePropertyInfo
            With concurrencyIdProperty
                ' ConcurrencyId is not one of the key columns, so Fill neither filters on it nor
                ' needs it from the caller.
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                ' ConcurrencyId is required, and its default of 0 meets that for a new record. It
                ' shares the 0 to 999999999999 range of the other Long columns.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            schema.Add(concurrencyIdProperty)
            ' The schema is registered only after every column has been added to it.
            Me.Schemas.Add(schema)
        End Sub


        ''' <summary>
        ''' This is Shared, so a caller can get the item's property descriptors without an instance
        ''' of the collection. For that reason it resolves the item type through App on every call
        ''' instead of reading _ItemType, which is only set on an instance.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            ' miMethod stays Nothing when the item type has no public static PropertyDescriptors
            ' method, and that is what selects the TypeDescriptor path below.
            Dim miMethod As System.Reflection.MethodInfo
            ' If App.GetAPITypeForInterface returned Nothing here, the GetMethod call on the next
            ' line would throw NullReferenceException.
            Dim apiType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedCustomerUpdateEmpChange))
            ' FlattenHierarchy lets a public static PropertyDescriptors declared on a base class
            ' of the item type be found as well. If there are several public static overloads with
            ' this name, GetMethod throws AmbiguousMatchException rather than returning Nothing.
            miMethod = apiType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
            ' The name lookup is case-sensitive because IgnoreCase is not among the binding flags.
            ' A static method spelled propertyDescriptors would not be found and would lead to
            ' this fallback.
            If miMethod Is Nothing Then
                ' With no such method, the descriptors come from TypeDescriptor over the concrete
                ' item type, so they reflect its public properties.
                Return System.ComponentModel.TypeDescriptor.GetProperties(apiType)
            Else
                ' Invoke(Nothing, Nothing) calls the method as a static one with no arguments. A
                ' PropertyDescriptors that takes parameters would make Invoke throw. One returning
                ' another type would make the CType throw InvalidCastException.
                Return CType(miMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function

    End Class


End Namespace

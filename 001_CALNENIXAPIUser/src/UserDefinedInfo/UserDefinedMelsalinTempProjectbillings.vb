' Exposes rows of the USR_MELSALIN_TEMP_PROJECTBILLING table as a typed collection built on
' BusinessObjectCollection. InitializeClass binds the list and item interfaces to the concrete
' classes that [Global].App maps them to, and InitializeSchema describes every column: its
' property name, column name, type, required flag, key position and limits. InitializeSchema reads
' _ListInterface, so InitializeClass must run before it, or the schema name lookup fails with a
' null reference. Callers load rows by key through Fill, build new rows through CreateNew or
' AddNew, and read them back through the bounds-checked Item indexer. The shared
' PropertyDescriptors lets binding code get item properties without creating a collection.
Option Strict On
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
''' <summary>
''' Typed collection of IUserDefinedMelsalinTempProjectbilling items mapped to table
''' USR_MELSALIN_TEMP_PROJECTBILLING. A row is identified by RunId, TimeSlipId and ProjectId together,
''' the three properties with key positions 1 to 3 in the schema below.
''' </summary>
<Serializable()> _
Public Class UserDefinedMelsalinTempProjectbillings
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedMelsalinTempProjectbillings

    ''' <summary>
    ''' Passes straight to the base constructor; the class keeps no state of its own beyond the
    ''' fields set in InitializeClass.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Hands the organisation and unit identifiers to the base unchanged; this class never reads
    ''' them itself.
    ''' </summary>
    Public Sub New(OrgId As String, OrgUnitId As String)
        MyBase.new(OrgId, OrgUnitId)
    End Sub
    ''' <summary>
    ''' Hands a name and parent object to the base. InitializeClass only sets a default when Name is
    ''' empty, so a non-empty name that reaches Name is kept.
    ''' </summary>
    Public Sub New(Name As String, ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub
    ''' <summary>
    ''' Deserialization constructor that the Serializable attribute on the class needs; info and
    ''' context go to the base untouched.
    ''' </summary>
    Public Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
        MyBase.new(info, context)
    End Sub

    ''' <summary>
    ''' Sets the identity fields that the rest of the class and InitializeSchema depend on. The
    ''' order of assignments matters: each concrete type is resolved from the interface field set
    ''' just before it.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
        ' Only an empty name is replaced. A caller-supplied name such as "Billings" stays, while
        ' "" becomes "UserDefinedMelsalinTempProjectbillings".
        If Name.Length = 0 Then Name = "UserDefinedMelsalinTempProjectbillings"

        CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
        _ListInterface = GetType(IUserDefinedMelsalinTempProjectbillings)
        ' The concrete list class comes from a lookup, not from this file, so whatever
        ' [Global].App maps to the interface is the type used.
        _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedMelsalinTempProjectbilling)
        ' The item class is resolved the same way. CreateNew casts what the base builds to the
        ' item interface, so the mapped type must implement it.
        _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    ''' <summary>
    ''' Returns Nothing for an out-of-range index instead of throwing. With three items, indexes 0
    ''' to 2 return items, and 3 or -1 return Nothing. Both comparisons are always evaluated because
    ''' And does not short-circuit, which is harmless here. DirectCast throws if a stored item does
    ''' not implement the item interface.
    ''' </summary>
    Default ReadOnly Property Item(nIndex As Integer) As IUserDefinedMelsalinTempProjectbilling Implements IUserDefinedMelsalinTempProjectbillings.Item
        Get
            If (nIndex >= 0) And (nIndex < Items.Count) Then Return DirectCast(MyBase.Item(nIndex), IUserDefinedMelsalinTempProjectbilling) Else Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Loads the rows matching one full key. The filter entries use the schema property names
    ''' "RunId", "TimeSlipId" and "ProjectId", not the column names, so renaming a property in
    ''' InitializeSchema means changing these strings too.
    ''' </summary>
    Public Overridable Overloads Sub Fill(RunId As String, TimeSlipId As Long, ProjectId As Long) Implements IUserDefinedMelsalinTempProjectbillings.Fill
        ' The filter is cleared first so it is rebuilt from scratch for this key on every call.
        Filter.Reset()
        Filter.Add("RunId", RunId)
        ' The Long key values are turned into strings because Filter.Add takes strings here. For
        ' example, TimeSlipId 1234567 becomes "1234567", with no grouping separators.
        Filter.Add("TimeSlipId", CType(TimeSlipId, String))
        Filter.Add("ProjectId", CType(ProjectId, String))
        ' Calls the inherited parameterless Fill, which runs with the filter built just above.
        Fill()
    End Sub

    ''' <summary>
    ''' Returns Count - 1 after the base add, which is the index of the last item. If the collection
    ''' held 2 items, it now holds 3 and 2 is returned. AddNew relies on this index to find the new
    ''' item.
    ''' </summary>
    Public Overridable Overloads Function Add(Item As IUserDefinedMelsalinTempProjectbilling) As Integer Implements IUserDefinedMelsalinTempProjectbillings.Add
        MyBase.Add(Item)
        Return Count - 1
    End Function

    ''' <summary>
    ''' Chains CreateNew, Add and the indexer. On an empty collection, Add returns 0 and Item(0)
    ''' hands back the object just created, so the caller gets the same instance that is now in the
    ''' list.
    ''' </summary>
    Public Overridable Overloads Function AddNew() As IUserDefinedMelsalinTempProjectbilling Implements IUserDefinedMelsalinTempProjectbillings.AddNew
        Return Item(Add(CreateNew()))
    End Function

    ''' <summary>
    ''' Builds an item but does not put it in the collection. A caller must pass it to Add, or use
    ''' AddNew, for it to appear in the list.
    ''' </summary>
    Overloads Function CreateNew() As IUserDefinedMelsalinTempProjectbilling Implements IUserDefinedMelsalinTempProjectbillings.CreateNew
        ' DirectCast throws InvalidCastException if the base creates an object that does not
        ' implement IUserDefinedMelsalinTempProjectbilling.
        Dim oItem As IUserDefinedMelsalinTempProjectbilling = DirectCast(BaseCreateNew(), IUserDefinedMelsalinTempProjectbilling)
        ' Uses local time, not UTC, taken fresh for each item. This overwrites the schema's
        ' AddedOn default, which is fixed once when InitializeSchema runs.
        oItem.AddedOn = DateTime.Now
        Return oItem
    End Function

    ''' <summary>
    ''' Delegates to the base; no extra bookkeeping is done here.
    ''' </summary>
    Public Overridable Overloads Sub Remove(Item As IUserDefinedMelsalinTempProjectbilling) Implements IUserDefinedMelsalinTempProjectbillings.Remove
        MyBase.Remove(Item)
    End Sub


    ' Schema definition
    Protected Overrides Sub InitializeSchema()
        ' A single schema object collects every column below; it is registered only at the end,
        ' after all properties are added.
        Dim oSchema As ISchema = New Schema
        ' Depends on _ListInterface, which InitializeClass sets; if that has not run, this line
        ' throws a NullReferenceException.
        oSchema.Name = _ListInterface.FullName
        oSchema.ItemCaption = "Melsalin Temp Project Billing"
        oSchema.TableName = "USR_MELSALIN_TEMP_PROJECTBILLING"
        oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        ' Declared as the shared base type so one variable serves every column. Each block creates
        ' a specific subclass and then uses CType to reach type-specific members such as MaxLength
        ' or MinValue. The New and the CType in a block must name the same class, or the cast
        ' throws InvalidCastException.
        Dim oProperty As ValuePropertyInfo

        oProperty = New StringValuePropertyInfo()
        With oProperty
            ' Name is the property name that Fill uses in its filter, and ColumnName is the
            ' database column. The two are mapped explicitly, so they need not match; for example,
            ' RunId maps to RUN_ID.
            .Name = "RunId"
            .ColumnName = "RUN_ID"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Run Id"
            .Description = "Run Id"
            .IsValueType = True
            .IsRequired = True
            ' Unicode is False on every column in this schema, string or not.
            .Unicode = False
            .KeyPosition = 1
            .AccessModifier = AccessModifiers.Public
            ' RunId allows up to 8000 characters, the same limit as the free-text columns, while
            ' the customer ID columns allow only 12.
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        ' Second key part. Values must lie from 0 to 999999999999, twelve nines, and the default
        ' of 0 is inside that range.
        oProperty = New LongValuePropertyInfo()
        With oProperty
            .Name = "TimeSlipId"
            .ColumnName = "TIME_SLIP_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Time Slip Id"
            .Description = "Time Slip Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.LongValuePropertyInfo).DefaultValue = 0
            CType(oProperty, Core.LongValuePropertyInfo).MinValue = 0
            ' This twelve-digit literal is larger than Integer allows, so it is typed as Long and
            ' matches the Long column without a narrowing conversion under Option Strict.
            CType(oProperty, Core.LongValuePropertyInfo).MaxValue = 999999999999
        End With
        oSchema.Add(oProperty)

        ' Third key part, with the same Long range and default as TimeSlipId, so both numeric keys
        ' accept identical values.
        oProperty = New LongValuePropertyInfo()
        With oProperty
            .Name = "ProjectId"
            .ColumnName = "PROJECT_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Id"
            .Description = "Project Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 3
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.LongValuePropertyInfo).DefaultValue = 0
            CType(oProperty, Core.LongValuePropertyInfo).MinValue = 0
            CType(oProperty, Core.LongValuePropertyInfo).MaxValue = 999999999999
        End With
        oSchema.Add(oProperty)

        ' The first non-key column. KeyPosition 0 marks a plain data column, and IsRequired False
        ' lets it stay empty. The four customer ID columns all cap at 12 characters.
        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "ProjectCustomerId"
            .ColumnName = "PROJECT_CUS_ID"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Cus Id"
            .Description = "Project Cus Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 12
        End With
        oSchema.Add(oProperty)

        ' The project name and address lines share the 8000-character limit and are optional.
        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "ProjectName"
            .ColumnName = "PROJECT_NAME"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Name"
            .Description = "Project Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "ProjectAddress1"
            .ColumnName = "PROJECT_ADDRESS_1"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Address 1"
            .Description = "Project Address 1"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "ProjectAddress2"
            .ColumnName = "PROJECT_ADDRESS_2"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Address 2"
            .Description = "Project Address 2"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "ProjectCityStateZip"
            .ColumnName = "PROJECT_CITY_STATE_ZIP"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project City State Zip"
            .Description = "Project City State Zip"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "BillCustomerId"
            .ColumnName = "BILL_CUS_ID"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Bill Cus Id"
            .Description = "Bill Cus Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 12
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "BillName"
            .ColumnName = "BILL_NAME"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Bill Name"
            .Description = "Bill Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "BillAddress1"
            .ColumnName = "BILL_ADDRESS_1"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Bill Address 1"
            .Description = "Bill Address 1"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "BillAddress2"
            .ColumnName = "BILL_ADDRESS_2"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Bill Address 2"
            .Description = "Bill Address 2"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "BillCityStateZip"
            .ColumnName = "BILL_CITY_STATE_ZIP"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Bill City State Zip"
            .Description = "Bill City State Zip"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "AttnCustomerId"
            .ColumnName = "ATTN_CUS_ID"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Attn Cus Id"
            .Description = "Attn Cus Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 12
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "AttnName"
            .ColumnName = "ATTN_NAME"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Attn Name"
            .Description = "Attn Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        ' Code, type, status, staff role and category columns are all capped at 24 characters. The
        ' description column below allows 500.
        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "ProjectCode"
            .ColumnName = "PROJECT_CODE"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Code"
            .Description = "Project Code"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 24
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "ProjectType"
            .ColumnName = "PROJECT_TYPE"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Type"
            .Description = "Project Type"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 24
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "ProjectDescription"
            .ColumnName = "PROJECT_DESCR"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Descr"
            .Description = "Project Descr"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 500
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "ProjectStatus"
            .ColumnName = "PROJECT_STATUS"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Status"
            .Description = "Project Status"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 24
        End With
        oSchema.Add(oProperty)

        ' Date columns here have no DefaultValue. Only AddedOn sets one, so a new item's project
        ' dates start at whatever the item class gives them.
        oProperty = New DateValuePropertyInfo()
        With oProperty
            .Name = "ProjectStartDate"
            .ColumnName = "PROJECT_START_DATE"
            .Type = GetType(DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Start Date"
            .Description = "Project Start Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
        End With
        oSchema.Add(oProperty)

        oProperty = New DateValuePropertyInfo()
        With oProperty
            .Name = "ProjectEndDate"
            .ColumnName = "PROJECT_END_DATE"
            .Type = GetType(DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project End Date"
            .Description = "Project End Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
        End With
        oSchema.Add(oProperty)

        ' Capped at 20 characters, the same width as the AddedBy and ChangedBy audit columns.
        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "ProjectOwner"
            .ColumnName = "PROJECT_OWNER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Owner"
            .Description = "Project Owner"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 20
        End With
        oSchema.Add(oProperty)

        ' A non-key Long with the same 0 to 999999999999 range and default of 0 as the key IDs;
        ' negative thresholds fall outside the declared range.
        oProperty = New LongValuePropertyInfo()
        With oProperty
            .Name = "RMAThreshold"
            .ColumnName = "RMA_THRESHOLD"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Rma Threshold"
            .Description = "Rma Threshold"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.LongValuePropertyInfo).DefaultValue = 0
            CType(oProperty, Core.LongValuePropertyInfo).MinValue = 0
            CType(oProperty, Core.LongValuePropertyInfo).MaxValue = 999999999999
        End With
        oSchema.Add(oProperty)

        ' The billed order number is a short string of up to 10 characters, while the order line
        ' below is numeric.
        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "BilledOrderNumber"
            .ColumnName = "BILLED_ORDER_NO"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Billed Order No"
            .Description = "Billed Order No"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 10
        End With
        oSchema.Add(oProperty)

        ' The decimal columns allow a symmetric range of plus or minus 999999999999999999,
        ' eighteen nines, with a default of 0. Unlike the Long columns, negative values are
        ' allowed.
        oProperty = New DecimalValuePropertyInfo()
        With oProperty
            .Name = "BilledOrderLine"
            .ColumnName = "BILLED_ORDER_LINE"
            .Type = GetType(Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Billed Order Line"
            .Description = "Billed Order Line"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.DecimalValuePropertyInfo).DefaultValue = 0
            ' The D suffix makes the literal a Decimal, so it matches the Decimal property without
            ' a conversion.
            CType(oProperty, Core.DecimalValuePropertyInfo).MinValue = -999999999999999999D
            CType(oProperty, Core.DecimalValuePropertyInfo).MaxValue = 999999999999999999D
        End With
        oSchema.Add(oProperty)

        oProperty = New DateValuePropertyInfo()
        With oProperty
            .Name = "OrderDate"
            .ColumnName = "ORDER_DATE"
            .Type = GetType(DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Order Date"
            .Description = "Order Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
        End With
        oSchema.Add(oProperty)

        ' Time-slip customer ID uses the same 12-character width as the project, bill and
        ' attention customer IDs.
        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "TimeSlipCustomerId"
            .ColumnName = "TIME_SLIP_CUS_ID"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Time Slip Cus Id"
            .Description = "Time Slip Cus Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 12
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "TimeSlipName"
            .ColumnName = "TIME_SLIP_NAME"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Time Slip Name"
            .Description = "Time Slip Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        oProperty = New DateValuePropertyInfo()
        With oProperty
            .Name = "TimeSlipDate"
            .ColumnName = "TIME_SLIP_DATE"
            .Type = GetType(DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Time Slip Date"
            .Description = "Time Slip Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "TimeSlipDescription"
            .ColumnName = "TIME_SLIP_DESCR"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Time Slip Descr"
            .Description = "Time Slip Descr"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "PrivilegedInfo"
            .ColumnName = "PRIVILEGED_INFO"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Privileged Info"
            .Description = "Privileged Info"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "TimeSlipContact"
            .ColumnName = "TIME_SLIP_CONTACT"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Time Slip Contact"
            .Description = "Time Slip Contact"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        ' Reported hours, billable hours, rate used and extended rate are independent Decimal
        ' columns. This schema declares no relation between them, so any value derived from
        ' another is set by the code that fills the item.
        oProperty = New DecimalValuePropertyInfo()
        With oProperty
            .Name = "ReportedHours"
            .ColumnName = "REPORTED_HOURS"
            .Type = GetType(Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Reported Hours"
            .Description = "Reported Hours"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.DecimalValuePropertyInfo).DefaultValue = 0
            CType(oProperty, Core.DecimalValuePropertyInfo).MinValue = -999999999999999999D
            CType(oProperty, Core.DecimalValuePropertyInfo).MaxValue = 999999999999999999D
        End With
        oSchema.Add(oProperty)

        oProperty = New DecimalValuePropertyInfo()
        With oProperty
            .Name = "BillableHours"
            .ColumnName = "BILLABLE_HOURS"
            .Type = GetType(Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Billable Hours"
            .Description = "Billable Hours"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.DecimalValuePropertyInfo).DefaultValue = 0
            CType(oProperty, Core.DecimalValuePropertyInfo).MinValue = -999999999999999999D
            CType(oProperty, Core.DecimalValuePropertyInfo).MaxValue = 999999999999999999D
        End With
        oSchema.Add(oProperty)

        oProperty = New DecimalValuePropertyInfo()
        With oProperty
            .Name = "RateUsed"
            .ColumnName = "RATE_USED"
            .Type = GetType(Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Rate Used"
            .Description = "Rate Used"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.DecimalValuePropertyInfo).DefaultValue = 0
            CType(oProperty, Core.DecimalValuePropertyInfo).MinValue = -999999999999999999D
            CType(oProperty, Core.DecimalValuePropertyInfo).MaxValue = 999999999999999999D
        End With
        oSchema.Add(oProperty)

        oProperty = New DecimalValuePropertyInfo()
        With oProperty
            .Name = "ExtendedRate"
            .ColumnName = "EXTENDED_RATE"
            .Type = GetType(Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Extended Rate"
            .Description = "Extended Rate"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.DecimalValuePropertyInfo).DefaultValue = 0
            CType(oProperty, Core.DecimalValuePropertyInfo).MinValue = -999999999999999999D
            CType(oProperty, Core.DecimalValuePropertyInfo).MaxValue = 999999999999999999D
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "StaffRole"
            .ColumnName = "STAFF_ROLE"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Staff Role"
            .Description = "Staff Role"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 24
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "StaffName"
            .ColumnName = "STAFF_NAME"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Staff Name"
            .Description = "Staff Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 8000
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            .Name = "Category"
            .ColumnName = "CATEGORY"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Category"
            .Description = "Category"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 24
        End With
        oSchema.Add(oProperty)

        ' The three flag columns default to False, so a new item starts with every flag cleared
        ' unless set explicitly.
        oProperty = New BooleanValuePropertyInfo()
        With oProperty
            .Name = "RMAUsedFlag"
            .ColumnName = "RMA_USED_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Rma Used Flag"
            .Description = "Rma Used Flag"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.BooleanValuePropertyInfo).DefaultValue = False
        End With
        oSchema.Add(oProperty)

        oProperty = New BooleanValuePropertyInfo()
        With oProperty
            .Name = "BilledFlag"
            .ColumnName = "BILLED_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Billed Flag"
            .Description = "Billed Flag"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.BooleanValuePropertyInfo).DefaultValue = False
        End With
        oSchema.Add(oProperty)

        oProperty = New BooleanValuePropertyInfo()
        With oProperty
            .Name = "CrossoverFlag"
            .ColumnName = "CROSSOVER_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Crossover Flag"
            .Description = "Crossover Flag"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.BooleanValuePropertyInfo).DefaultValue = False
        End With
        oSchema.Add(oProperty)

        ' auditing
        oProperty = New StringValuePropertyInfo()
        With oProperty
            ' Required audit column capped at 20 characters. Its column name ADDOPER does not
            ' follow the pattern of the other column names, which is why the mapping is spelled
            ' out.
            .Name = "AddedBy"
            .ColumnName = "ADDOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 20
        End With
        oSchema.Add(oProperty)

        oProperty = New DateValuePropertyInfo()
        With oProperty
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            ' AddedOn is required, and CreateNew always stamps it, so items from CreateNew or
            ' AddNew meet this rule without caller action.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            ' DateTime.Now is evaluated once, when InitializeSchema runs, so this default is a
            ' fixed moment rather than the time each row is made.
            CType(oProperty, Core.DateValuePropertyInfo).DefaultValue = DateTime.Now
        End With
        oSchema.Add(oProperty)

        oProperty = New StringValuePropertyInfo()
        With oProperty
            ' Unlike AddedBy and AddedOn, the change audit columns are optional, so a row that was
            ' never modified can leave them empty.
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.StringValuePropertyInfo).MaxLength = 20
        End With
        oSchema.Add(oProperty)

        oProperty = New DateValuePropertyInfo()
        With oProperty
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
        End With
        oSchema.Add(oProperty)

        oProperty = New LongValuePropertyInfo()
        With oProperty
            ' Required Long with default 0 and the same range as the key IDs. Nothing in this
            ' class reads or changes it after the schema is defined.
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            CType(oProperty, Core.LongValuePropertyInfo).DefaultValue = 0
            CType(oProperty, Core.LongValuePropertyInfo).MinValue = 0
            CType(oProperty, Core.LongValuePropertyInfo).MaxValue = 999999999999
        End With
        oSchema.Add(oProperty)

        ' Registers the finished schema. The column order is the order of the oSchema.Add calls
        ' above.
        Schemas.Add(oSchema)
    End Sub

    ''' <summary>
    ''' Shared, so it needs no collection instance and does not depend on InitializeClass. It
    ''' resolves the item class through [Global].App and asks that class for its own descriptor
    ''' list, falling back to reflection-based discovery when the class offers none.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim oType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinTempProjectbilling))
        ' FlattenHierarchy lets a public static PropertyDescriptors declared on a base class of
        ' the item type be found too. GetMethod throws AmbiguousMatchException if more than one
        ' public static overload of that name exists.
        Dim PD As System.Reflection.MethodInfo = oType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.FlattenHierarchy Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static)
        If PD Is Nothing Then
            ' Fallback when the item class has no such method: the standard TypeDescriptor lists
            ' the type's public properties.
            Return System.ComponentModel.TypeDescriptor.GetProperties(oType)
        Else
            ' Invokes the method as a static call with no arguments. Invoke throws
            ' TargetParameterCountException if the found method expects parameters, and DirectCast
            ' throws if it returns something other than a PropertyDescriptorCollection.
            Return DirectCast(PD.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function

End Class
End Namespace

' Provides a typed collection of customer current-membership snapshot items mapped to the
' USR_SIR_CUS_CURRENT_MEMBERSHIP_INFO_SNAPSHOT table, built on BusinessObjectCollection.
' InitializeClass records the collection's name and namespace, plus the list and item interfaces
' and the concrete types that [Global].App returns for them. InitializeSchema reads
' _ListInterface, so it depends on InitializeClass having run first. It then describes every table
' column as an ordered list of property-info objects in one Schema. Item, Add, AddNew, CreateNew
' and Remove cast between the item interface and IBusinessObject and leave storage to the base
' class, and Option Strict On is why every such cast is an explicit CType. The Shared
' PropertyDescriptors function gives callers the item type's property descriptors without an
' instance.
Option Strict On

Imports CALNENIX.API.Base
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Enumerations
Imports System.Runtime.Serialization

#Region "UserDefinedSirCustomerCurrentMembershipInfoSnapshots - Generated User class for UserDefinedSirCustomerCurrentMembershipInfoSnapshots - Created 2/19/2012 9:15:00 AM"
Namespace UserDefinedInfo
	''' <summary>
	''' Represents the List of UserDefinedSirCustomerCurrentMembershipInfoSnapshots object.
	''' </summary>
	<Serializable()> Public Class UserDefinedSirCustomerCurrentMembershipInfoSnapshots
	    Inherits BusinessObjectCollection
	    Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshots


#Region "Generated Code"

#Region "Constructors"
        ''' <summary>
        ''' Adds no setup of its own; Visual Basic implicitly runs the base class's parameterless
        ''' constructor first. The other constructors pass their arguments straight to the matching
        ''' base constructors: organization ids for a top-level list, a name and parent for a child
        ''' list, or serialization data for deserialization.
        ''' </summary>
        Public Sub New()
        End Sub

        '*******************************************************************************
        ' Summary: Parameterized constructor for top-level (non parented) object.
        '*******************************************************************************
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            ' Call base class constructor
            MyBase.New(OrgId, OrgUnitId)

        End Sub

        '*******************************************************************************
        ' Summary: Parameterized constructor for child object.
        '*******************************************************************************
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            ' Call base class constructor
            MyBase.New(Name, ParentObject)

        End Sub

        '*******************************************************************************
        ' Summary: De-serialization constructor for .NET serialization.
        '*******************************************************************************
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Call base class constructor
            MyBase.New(info, context)

        End Sub

		'*******************************************************************************
        ' Summary: Initialize the collection's name, namespace and list/item types.
        '*******************************************************************************
        Protected Overrides Sub InitializeClass()
            ' Initialize member variables
            If Me.Name.Length = 0 Then
                ' A non-empty Name is kept, and only a zero-length Name falls back to the class's
                ' own name, so a name supplied earlier is not overwritten here.
                Me.Name = "UserDefinedSirCustomerCurrentMembershipInfoSnapshots"
            End If
            ' The namespace value uses the same identifier that InitializeSchema writes as the
            ' schema's caption and table name.
            Me.CALNENIXNamespace = NamespaceEnum.USR_SIR_CUS_CURRENT_MEMBERSHIP_INFO_SNAPSHOT
            ' _ListInterface must be set before InitializeSchema runs, because the schema takes
            ' its Name from _ListInterface.FullName.
            Me._ListInterface = GetType(IUserDefinedSirCustomerCurrentMembershipInfoSnapshots)
            ' The list type is not fixed in this class; it is whatever [Global].App returns for
            ' the list interface, so a different type registered for that interface changes what
            ' is recorded here.
            Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
            ' The item interface and its type are resolved the same way. CreateNew, AddNew and
            ' PropertyDescriptors all work in terms of this item interface, and
            ' PropertyDescriptors repeats the lookup itself because, being Shared, it cannot read
            ' these instance fields.
            Me._ItemInterface = GetType(IUserDefinedSirCustomerCurrentMembershipInfoSnapshot)
            Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)

        End Sub

        '*******************************************************************************
		' Summary: The indexer for the collection.
		'*******************************************************************************
	    Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshots.Item
            Get
                ' An out-of-range index returns Nothing instead of raising an exception. With
                ' three items, indexes 0 to 2 return items, while -1 or 3 return Nothing. The
                ' non-short-circuit And evaluates both comparisons, which has no effect here
                ' because neither comparison has side effects.
                If nIndex >= 0 And nIndex < Items.Count Then
                    ' The base indexer returns the stored object. CType narrows it to the item
                    ' interface, which Option Strict requires, and throws InvalidCastException if
                    ' the stored object does not implement that interface.
                    Return CType(MyBase.Item(nIndex), IUserDefinedSirCustomerCurrentMembershipInfoSnapshot)
                Else
                    ' Callers must test the result for Nothing, because this path is the only
                    ' signal that the index was invalid.
                    Return Nothing
                End If
            End Get
        End Property

        '*******************************************************************************
        ' Summary: Add an Item to this List.
        '*******************************************************************************
        Public Overridable Shadows Function Add(ByVal Item As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot) As Integer Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshots.Add
            ' The item is widened to IBusinessObject so the base collection stores it, and any
            ' value the base call returns is discarded.
            MyBase.Add(CType(Item, IBusinessObject))

            ' The returned index is Count minus one after the add, which names the last position.
            ' Adding to an empty collection gives a Count of 1 and returns 0. The result points at
            ' the added item only when the base Add appends at the end and raises Count by exactly
            ' one.
            Return Me.Count - 1
        End Function

        '*******************************************************************************
        ' Summary: Returns the newly added Item.
        '*******************************************************************************
        Public Overridable Function AddNew() As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshots.AddNew
            ' Chains three steps: CreateNew builds an item, Add stores it and returns its index,
            ' and indexing Me at that index fetches it back as the item interface. On an empty
            ' collection, one item is created, Add returns 0, and the item at position 0 is
            ' returned.
            Return CType(Me(Me.Add(Me.CreateNew())), IUserDefinedSirCustomerCurrentMembershipInfoSnapshot)
        End Function

        '*******************************************************************************
        ' Summary: Creates a new Item by calling BaseCreateNew
        '*******************************************************************************
        Public Function CreateNew() As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshots.CreateNew
            ' Creation is delegated to BaseCreateNew, and this method only casts the result to the
            ' item interface. It does not store the item, so callers who want it in the list must
            ' use AddNew or call Add themselves.
            Return CType(Me.BaseCreateNew, IUserDefinedSirCustomerCurrentMembershipInfoSnapshot)
        End Function

        '*******************************************************************************
        ' Summary: Remove an Item from this collection.
        '*******************************************************************************
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot) Implements IUserDefinedSirCustomerCurrentMembershipInfoSnapshots.Remove
            ' Call base
            MyBase.Remove(CType(Item, IBusinessObject))
        End Sub


        '*******************************************************************************
        ' Summary: Initialize the schema object and add it to the Schemas collection.
        '*******************************************************************************
        Protected Overrides Sub InitializeSchema()
            ' One Schema is built and completely filled before being added to Schemas at the end.
            ' Each column gets a property-info class matching its .NET type: DateValuePropertyInfo
            ' for DateTime, IntegerValuePropertyInfo for Int32, LongValuePropertyInfo for Int64,
            ' DecimalValuePropertyInfo for Decimal and StringValuePropertyInfo for String.
            Dim Schema As API.Core.ISchema = New API.Core.Schema

            'Set Schema identity
            Schema.Name = MyBase._ListInterface.FullName
            ' Caption and table name are both the literal table identifier, while the schema Name
            ' comes from the list interface's full name, tying the schema to the interface rather
            ' than to this class's Name.
            Schema.ItemCaption = "USR_SIR_CUS_CURRENT_MEMBERSHIP_INFO_SNAPSHOT"
            Schema.TableName = "USR_SIR_CUS_CURRENT_MEMBERSHIP_INFO_SNAPSHOT"
            ' The schema describes a database table, as opposed to any other kind of object in
            ' DatabaseObjectTypeEnum.
            Schema.DatabaseObjectType = API.Core.DatabaseObjectTypeEnum.Table

            ' Each entry maps a property Name used by code to a ColumnName used by the table. In
            ' every entry in this method KeyPosition is 0 and IsRequired is False, so no column is
            ' declared as a key part and none is mandatory in this schema.
            Dim SnapshotDatePropertyInfo As DateValuePropertyInfo = New DateValuePropertyInfo

            With SnapshotDatePropertyInfo
                .Name = "SnapshotDate"
                .ColumnName = "SNAPSHOT_DATE"
                .Type = GetType(System.DateTime)
                ' Every entry in this method is a DataProperty with a Public access modifier; only
                ' the type-specific settings such as ranges, lengths and defaults vary.
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Snapshot Date"
                .Description = "Snapshot Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            ' Entries are added to PropertyInfoList one at a time in the order written here,
            ' starting with SnapshotDate and ending with SnapshotMonthSort.
            Schema.PropertyInfoList.Add(SnapshotDatePropertyInfo)

            ' Integer columns without a narrower range, such as SnapshotYear, are bounded to
            ' nine-digit values from -999999999 to 999999999 and get no DefaultValue.
            ' SnapshotMonth, RelativeTerm, PreviousTerm, NextTerm and SnapshotMonthSort use the
            ' same bounds.
            Dim SnapshotYearPropertyInfo As IntegerValuePropertyInfo = New IntegerValuePropertyInfo

            With SnapshotYearPropertyInfo
                .Name = "SnapshotYear"
                .ColumnName = "SNAPSHOT_YEAR"
                .Type = GetType(System.Int32)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Snapshot Year"
                .Description = "Snapshot Year"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' A year such as 2012 lies well inside these bounds; they only cap the number of
                ' digits and do not limit the value to a plausible calendar year.
                .MinValue = -999999999
                .MaxValue = 999999999
            End With
            Schema.PropertyInfoList.Add(SnapshotYearPropertyInfo)

            Dim SnapshotMonthPropertyInfo As IntegerValuePropertyInfo = New IntegerValuePropertyInfo

            With SnapshotMonthPropertyInfo
                .Name = "SnapshotMonth"
                .ColumnName = "SNAPSHOT_MONTH"
                .Type = GetType(System.Int32)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Snapshot Month"
                .Description = "Snapshot Month"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' The month is a plain integer with the same wide bounds, so a value such as 13 or
                ' -1 is not excluded by this entry.
                .MinValue = -999999999
                .MaxValue = 999999999
            End With
            Schema.PropertyInfoList.Add(SnapshotMonthPropertyInfo)

            ' String columns set MaxLength instead of MinValue and MaxValue. The limit is 8000 for
            ' SnapshotMonthDescription, LabelName, SnapshotTerm and Status, while identifier
            ' columns use much shorter limits.
            Dim SnapshotMonthDescriptionPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With SnapshotMonthDescriptionPropertyInfo
                .Name = "SnapshotMonthDescription"
                .ColumnName = "SNAPSHOT_MONTH_DESCR"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Snapshot Month Descr"
                .Description = "Snapshot Month Descr"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 8000
            End With
            Schema.PropertyInfoList.Add(SnapshotMonthDescriptionPropertyInfo)

            ' MasterCustomerId is capped at 12 characters, the same limit used for
            ' BillMasterCustomerId and the three NationalLevel columns.
            Dim MasterCustomerIdPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With MasterCustomerIdPropertyInfo
                .Name = "MasterCustomerId"
                .ColumnName = "MASTER_CUSTOMER_ID"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Master Customer Id"
                .Description = "Master Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 12
            End With
            Schema.PropertyInfoList.Add(MasterCustomerIdPropertyInfo)

            ' SubcustomerId departs from the general integer bounds: it defaults to 0 and is
            ' limited to 0 through 999, so 999 is within range but 1000 or any negative value is
            ' not. BillSubcustomerId repeats this range.
            Dim SubcustomerIdPropertyInfo As IntegerValuePropertyInfo = New IntegerValuePropertyInfo

            With SubcustomerIdPropertyInfo
                .Name = "SubcustomerId"
                .ColumnName = "SUB_CUSTOMER_ID"
                .Type = GetType(System.Int32)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Sub Customer Id"
                .Description = "Sub Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' The default of 0 equals MinValue, so a new item's default already satisfies the
                ' declared range.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            Schema.PropertyInfoList.Add(SubcustomerIdPropertyInfo)

            ' Organization id and organization unit id are each limited to 8 characters and, like
            ' every entry here, are ordinary non-key, non-required data columns.
            Dim OrganizationIdPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With OrganizationIdPropertyInfo
                .Name = "OrganizationId"
                .ColumnName = "ORG_ID"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Org Id"
                .Description = "Org Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 8
            End With
            Schema.PropertyInfoList.Add(OrganizationIdPropertyInfo)

            Dim OrganizationUnitIdPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With OrganizationUnitIdPropertyInfo
                .Name = "OrganizationUnitId"
                .ColumnName = "ORG_UNIT_ID"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Org Unit Id"
                .Description = "Org Unit Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 8
            End With
            Schema.PropertyInfoList.Add(OrganizationUnitIdPropertyInfo)

            ' The billing columns mirror the customer columns. BillMasterCustomerId has the same
            ' 12-character limit as MasterCustomerId, and BillSubcustomerId below has the same 0
            ' to 999 range with default 0.
            Dim BillMasterCustomerIdPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With BillMasterCustomerIdPropertyInfo
                .Name = "BillMasterCustomerId"
                .ColumnName = "BILL_MASTER_CUSTOMER_ID"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Bill Master Customer Id"
                .Description = "Bill Master Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 12
            End With
            Schema.PropertyInfoList.Add(BillMasterCustomerIdPropertyInfo)

            Dim BillSubcustomerIdPropertyInfo As IntegerValuePropertyInfo = New IntegerValuePropertyInfo

            With BillSubcustomerIdPropertyInfo
                .Name = "BillSubcustomerId"
                .ColumnName = "BILL_SUB_CUSTOMER_ID"
                .Type = GetType(System.Int32)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Bill Sub Customer Id"
                .Description = "Bill Sub Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' As with SubcustomerId, the default of 0 sits at the lower bound of the 0 to 999
                ' range.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            Schema.PropertyInfoList.Add(BillSubcustomerIdPropertyInfo)

            Dim LabelNamePropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With LabelNamePropertyInfo
                .Name = "LabelName"
                .ColumnName = "LABEL_NAME"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Label Name"
                .Description = "Label Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 8000
            End With
            Schema.PropertyInfoList.Add(LabelNamePropertyInfo)

            ' BillLabelName is capped at 80 characters, far below the 8000 allowed for LabelName,
            ' so the two label columns accept different lengths.
            Dim BillLabelNamePropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With BillLabelNamePropertyInfo
                .Name = "BillLabelName"
                .ColumnName = "BILL_LABEL_NAME"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Bill Label Name"
                .Description = "Bill Label Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 80
            End With
            Schema.PropertyInfoList.Add(BillLabelNamePropertyInfo)

            ' MemberGroup holds up to 24 characters, the same limit as NationalRateStructure,
            ' NationalRateCode and FulfillStatusCode.
            Dim MemberGroupPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With MemberGroupPropertyInfo
                .Name = "MemberGroup"
                .ColumnName = "MEMBER_GROUP"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Member Group"
                .Description = "Member Group"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 24
            End With
            Schema.PropertyInfoList.Add(MemberGroupPropertyInfo)

            ' The property MembershipGroupDescription maps to the shorter column name
            ' MBR_GROUP_DESCR, and its captions follow the column spelling; the value is limited
            ' to 50 characters.
            Dim MembershipGroupDescriptionPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With MembershipGroupDescriptionPropertyInfo
                .Name = "MembershipGroupDescription"
                .ColumnName = "MBR_GROUP_DESCR"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Mbr Group Descr"
                .Description = "Mbr Group Descr"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 50
            End With
            Schema.PropertyInfoList.Add(MembershipGroupDescriptionPropertyInfo)

            ' Date columns set no MinValue, MaxValue or DefaultValue, only the name, column, type
            ' and flags. This holds for every DateValuePropertyInfo in this method.
            Dim OrderDatePropertyInfo As DateValuePropertyInfo = New DateValuePropertyInfo

            With OrderDatePropertyInfo
                .Name = "OrderDate"
                .ColumnName = "ORDER_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Order Date"
                .Description = "Order Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            Schema.PropertyInfoList.Add(OrderDatePropertyInfo)

            ' Batch, NationalOrderNumber, InvoiceNumber and NationalOriginalOrderNumber each allow
            ' 10 characters.
            Dim BatchPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With BatchPropertyInfo
                .Name = "Batch"
                .ColumnName = "BATCH"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Batch"
                .Description = "Batch"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 10
            End With
            Schema.PropertyInfoList.Add(BatchPropertyInfo)

            Dim NationalOrderNumberPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With NationalOrderNumberPropertyInfo
                .Name = "NationalOrderNumber"
                .ColumnName = "NATIONAL_ORDER_NO"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "National Order No"
                .Description = "National Order No"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 10
            End With
            Schema.PropertyInfoList.Add(NationalOrderNumberPropertyInfo)

            ' The order line number is typed Decimal rather than Integer, with default 0 and
            ' bounds of eighteen nines in each direction. The D suffix makes those literals
            ' Decimal, matching the property's type.
            Dim NationalOrderLineNumberPropertyInfo As DecimalValuePropertyInfo = New DecimalValuePropertyInfo

            With NationalOrderLineNumberPropertyInfo
                .Name = "NationalOrderLineNumber"
                .ColumnName = "NATIONAL_ORDER_LINE_NO"
                .Type = GetType(System.Decimal)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "National Order Line No"
                .Description = "National Order Line No"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                ' A line number such as 1 lies inside these bounds, and negative values down to
                ' the lower bound are also accepted even though the default is 0.
                .MinValue = -999999999999999999D
                .MaxValue = 999999999999999999D
            End With
            Schema.PropertyInfoList.Add(NationalOrderLineNumberPropertyInfo)

            ' The three national level columns share a 12-character limit and differ only in name
            ' and column.
            Dim NationalLevel1PropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With NationalLevel1PropertyInfo
                .Name = "NationalLevel1"
                .ColumnName = "NATIONAL_LEVEL1"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "National Level1"
                .Description = "National Level1"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 12
            End With
            Schema.PropertyInfoList.Add(NationalLevel1PropertyInfo)

            Dim NationalLevel2PropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With NationalLevel2PropertyInfo
                .Name = "NationalLevel2"
                .ColumnName = "NATIONAL_LEVEL2"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "National Level2"
                .Description = "National Level2"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 12
            End With
            Schema.PropertyInfoList.Add(NationalLevel2PropertyInfo)

            Dim NationalLevel3PropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With NationalLevel3PropertyInfo
                .Name = "NationalLevel3"
                .ColumnName = "NATIONAL_LEVEL3"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "National Level3"
                .Description = "National Level3"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 12
            End With
            Schema.PropertyInfoList.Add(NationalLevel3PropertyInfo)

            ' NationalDescription allows 500 characters, more than the short code columns but far
            ' less than the 8000-character text columns.
            Dim NationalDescriptionPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With NationalDescriptionPropertyInfo
                .Name = "NationalDescription"
                .ColumnName = "NATIONAL_DESCR"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "National Descr"
                .Description = "National Descr"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 500
            End With
            Schema.PropertyInfoList.Add(NationalDescriptionPropertyInfo)

            ' NationalProductId is an Int64 column bounded to 0 through twelve nines with default
            ' 0, so a negative product id falls outside the declared range. ConcurrencyId uses the
            ' same bounds.
            Dim NationalProductIdPropertyInfo As LongValuePropertyInfo = New LongValuePropertyInfo

            With NationalProductIdPropertyInfo
                .Name = "NationalProductId"
                .ColumnName = "NATIONAL_PRODUCT_ID"
                .Type = GetType(System.Int64)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "National Product Id"
                .Description = "National Product Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                ' This upper bound exceeds the Int32 maximum of 2147483647, so it can only be
                ' represented because the property is Int64.
                .MaxValue = 999999999999
            End With
            Schema.PropertyInfoList.Add(NationalProductIdPropertyInfo)

            Dim NationalRateStructurePropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With NationalRateStructurePropertyInfo
                .Name = "NationalRateStructure"
                .ColumnName = "NATIONAL_RATE_STRUCTURE"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "National Rate Structure"
                .Description = "National Rate Structure"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 24
            End With
            Schema.PropertyInfoList.Add(NationalRateStructurePropertyInfo)

            Dim NationalRateCodePropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With NationalRateCodePropertyInfo
                .Name = "NationalRateCode"
                .ColumnName = "NATIONAL_RATE_CODE"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "National Rate Code"
                .Description = "National Rate Code"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 24
            End With
            Schema.PropertyInfoList.Add(NationalRateCodePropertyInfo)

            Dim InvoiceNumberPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With InvoiceNumberPropertyInfo
                .Name = "InvoiceNumber"
                .ColumnName = "INVOICE_NO"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Invoice No"
                .Description = "Invoice No"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 10
            End With
            Schema.PropertyInfoList.Add(InvoiceNumberPropertyInfo)

            ' InvoiceDate follows the same pattern as the other date columns, with no bounds or
            ' default, alongside the 10-character InvoiceNumber above.
            Dim InvoiceDatePropertyInfo As DateValuePropertyInfo = New DateValuePropertyInfo

            With InvoiceDatePropertyInfo
                .Name = "InvoiceDate"
                .ColumnName = "INVOICE_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Invoice Date"
                .Description = "Invoice Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            Schema.PropertyInfoList.Add(InvoiceDatePropertyInfo)

            ' CycleBeginDate and CycleEndDate are separate entries, and nothing in this schema
            ' requires the begin date to come before the end date.
            Dim CycleBeginDatePropertyInfo As DateValuePropertyInfo = New DateValuePropertyInfo

            With CycleBeginDatePropertyInfo
                .Name = "CycleBeginDate"
                .ColumnName = "CYCLE_BEGIN_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Cycle Begin Date"
                .Description = "Cycle Begin Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            Schema.PropertyInfoList.Add(CycleBeginDatePropertyInfo)

            Dim CycleEndDatePropertyInfo As DateValuePropertyInfo = New DateValuePropertyInfo

            With CycleEndDatePropertyInfo
                .Name = "CycleEndDate"
                .ColumnName = "CYCLE_END_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Cycle End Date"
                .Description = "Cycle End Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            Schema.PropertyInfoList.Add(CycleEndDatePropertyInfo)

            ' GraceDate is likewise an unbounded, optional date with no stated relation to the
            ' cycle dates.
            Dim GraceDatePropertyInfo As DateValuePropertyInfo = New DateValuePropertyInfo

            With GraceDatePropertyInfo
                .Name = "GraceDate"
                .ColumnName = "GRACE_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Grace Date"
                .Description = "Grace Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            Schema.PropertyInfoList.Add(GraceDatePropertyInfo)

            Dim NationalSinceDatePropertyInfo As DateValuePropertyInfo = New DateValuePropertyInfo

            With NationalSinceDatePropertyInfo
                .Name = "NationalSinceDate"
                .ColumnName = "NATIONAL_SINCE_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "National Since Date"
                .Description = "National Since Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            Schema.PropertyInfoList.Add(NationalSinceDatePropertyInfo)

            Dim FulfillStatusCodePropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With FulfillStatusCodePropertyInfo
                .Name = "FulfillStatusCode"
                .ColumnName = "FULFILL_STATUS_CODE"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Fulfill Status Code"
                .Description = "Fulfill Status Code"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 24
            End With
            Schema.PropertyInfoList.Add(FulfillStatusCodePropertyInfo)

            ' The audit columns use property names that differ from their column names: AddedBy
            ' maps to ADDOPER, AddedOn to ADDDATE, ChangedBy to MODOPER and ChangedOn to MODDATE.
            ' The captions keep the column spelling.
            Dim AddedByPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With AddedByPropertyInfo
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Addoper"
                .Description = "Addoper"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' Operator names in AddedBy and ChangedBy are limited to 20 characters each.
                .MaxLength = 20
            End With
            Schema.PropertyInfoList.Add(AddedByPropertyInfo)

            Dim AddedOnPropertyInfo As DateValuePropertyInfo = New DateValuePropertyInfo

            With AddedOnPropertyInfo
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Adddate"
                .Description = "Adddate"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            Schema.PropertyInfoList.Add(AddedOnPropertyInfo)

            Dim ChangedByPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With ChangedByPropertyInfo
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Modoper"
                .Description = "Modoper"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20
            End With
            Schema.PropertyInfoList.Add(ChangedByPropertyInfo)

            Dim ChangedOnPropertyInfo As DateValuePropertyInfo = New DateValuePropertyInfo

            With ChangedOnPropertyInfo
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Moddate"
                .Description = "Moddate"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            Schema.PropertyInfoList.Add(ChangedOnPropertyInfo)

            ' ConcurrencyId is declared like any other data property, with default 0 and range 0
            ' to twelve nines; this entry sets no key or required flag for it.
            Dim ConcurrencyIdPropertyInfo As LongValuePropertyInfo = New LongValuePropertyInfo

            With ConcurrencyIdPropertyInfo
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(System.Int64)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            Schema.PropertyInfoList.Add(ConcurrencyIdPropertyInfo)

            Dim NationalOriginalOrderNumberPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With NationalOriginalOrderNumberPropertyInfo
                .Name = "NationalOriginalOrderNumber"
                .ColumnName = "NATIONAL_ORIG_ORDER_NO"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "National Orig Order No"
                .Description = "National Orig Order No"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 10
            End With
            Schema.PropertyInfoList.Add(NationalOriginalOrderNumberPropertyInfo)

            ' The original order line number mirrors NationalOrderLineNumber: Decimal, default 0
            ' and the same eighteen-nine bounds. It pairs with the 10-character
            ' NationalOriginalOrderNumber above.
            Dim NationalOriginalOrderLineNumberPropertyInfo As DecimalValuePropertyInfo = New DecimalValuePropertyInfo

            With NationalOriginalOrderLineNumberPropertyInfo
                .Name = "NationalOriginalOrderLineNumber"
                .ColumnName = "NATIONAL_ORIG_ORDER_LINE_NO"
                .Type = GetType(System.Decimal)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "National Orig Order Line No"
                .Description = "National Orig Order Line No"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = -999999999999999999D
                .MaxValue = 999999999999999999D
            End With
            Schema.PropertyInfoList.Add(NationalOriginalOrderLineNumberPropertyInfo)

            ' SnapshotTerm is the only entry in this method with Unicode set to True; every other
            ' column, string or not, has Unicode False.
            Dim SnapshotTermPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With SnapshotTermPropertyInfo
                .Name = "SnapshotTerm"
                .ColumnName = "SNAPSHOT_TERM"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Snapshot Term"
                .Description = "Snapshot Term"
                .IsValueType = True
                .IsRequired = False
                .Unicode = True
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 8000
            End With
            Schema.PropertyInfoList.Add(SnapshotTermPropertyInfo)

            ' RelativeTerm, PreviousTerm and NextTerm are plain Int32 columns with the general
            ' nine-digit bounds and no default, unlike SnapshotTerm, which is stored as text.
            Dim RelativeTermPropertyInfo As IntegerValuePropertyInfo = New IntegerValuePropertyInfo

            With RelativeTermPropertyInfo
                .Name = "RelativeTerm"
                .ColumnName = "RELATIVE_TERM"
                .Type = GetType(System.Int32)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Relative Term"
                .Description = "Relative Term"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MinValue = -999999999
                .MaxValue = 999999999
            End With
            Schema.PropertyInfoList.Add(RelativeTermPropertyInfo)

            Dim PreviousTermPropertyInfo As IntegerValuePropertyInfo = New IntegerValuePropertyInfo

            With PreviousTermPropertyInfo
                .Name = "PreviousTerm"
                .ColumnName = "PREVIOUS_TERM"
                .Type = GetType(System.Int32)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Previous Term"
                .Description = "Previous Term"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MinValue = -999999999
                .MaxValue = 999999999
            End With
            Schema.PropertyInfoList.Add(PreviousTermPropertyInfo)

            Dim NextTermPropertyInfo As IntegerValuePropertyInfo = New IntegerValuePropertyInfo

            With NextTermPropertyInfo
                .Name = "NextTerm"
                .ColumnName = "NEXT_TERM"
                .Type = GetType(System.Int32)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Next Term"
                .Description = "Next Term"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MinValue = -999999999
                .MaxValue = 999999999
            End With
            Schema.PropertyInfoList.Add(NextTermPropertyInfo)

            ' Status is free text of up to 8000 characters, and this entry places no list of
            ' allowed values on it.
            Dim StatusPropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo

            With StatusPropertyInfo
                .Name = "Status"
                .ColumnName = "STATUS"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Status"
                .Description = "Status"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 8000
            End With
            Schema.PropertyInfoList.Add(StatusPropertyInfo)

            ' SnapshotMonthSort is an integer column kept beside the SnapshotMonth number and its
            ' text description, with the same general nine-digit bounds.
            Dim SnapshotMonthSortPropertyInfo As IntegerValuePropertyInfo = New IntegerValuePropertyInfo

            With SnapshotMonthSortPropertyInfo
                .Name = "SnapshotMonthSort"
                .ColumnName = "SNAPSHOT_MONTH_SORT"
                .Type = GetType(System.Int32)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Snapshot Month Sort"
                .Description = "Snapshot Month Sort"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MinValue = -999999999
                .MaxValue = 999999999
            End With
            ' This is the final entry. The completed schema is added to Schemas only after it, so
            ' Schemas never receives a partly filled schema from this method.
            Schema.PropertyInfoList.Add(SnapshotMonthSortPropertyInfo)

            'Add schema object to collection
            Me.Schemas.Add(Schema)

        End Sub

        ''' <summary>
        ''' Shared, so callers can get the item type's property descriptors without creating this
        ''' collection. Because it cannot read _ItemType, it repeats the interface-to-type lookup
        ''' itself.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            ' The same item interface used in InitializeClass is resolved to its concrete type
            ' through [Global].App.
            Dim Type As System.Type = ([Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirCustomerCurrentMembershipInfoSnapshot)))
            ' Reflection searches that type for a public Shared method named PropertyDescriptors.
            ' FlattenHierarchy lets it also find a public static method declared on a base class.
            ' If several overloads share the name, GetMethod throws AmbiguousMatchException.
            Dim PropertyDescriptorsMethod As System.Reflection.MethodInfo = Type.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.[Static] Or System.Reflection.BindingFlags.[Public] Or System.Reflection.BindingFlags.FlattenHierarchy)
            ' When no such method exists, the fallback is the standard component-model set from
            ' TypeDescriptor.GetProperties for the type.
            If PropertyDescriptorsMethod Is Nothing Then
                Return System.ComponentModel.TypeDescriptor.GetProperties(Type)
            Else
                ' Invoke receives Nothing as the target because the method is static, and Nothing
                ' as its arguments, so the method found must take no parameters. The result is
                ' cast to PropertyDescriptorCollection, and the cast throws if the method returns
                ' another type.
                Return CType(PropertyDescriptorsMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function
#End Region


	#End Region

	End Class
End Namespace
#End Region

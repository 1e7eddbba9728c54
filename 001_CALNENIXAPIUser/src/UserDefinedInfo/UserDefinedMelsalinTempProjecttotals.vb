' Keeps a typed list of project-total rows on top of BusinessObjectCollection, which does the
' storage, loading and removal. InitializeClass ties the list and item interfaces to concrete
' types resolved through [Global].App, and InitializeSchema builds the column map whose two key
' columns, RunId and ProjectId, are the same two filters that Fill(RunId, ProjectId) sets before
' calling the base Fill. A new row goes through CreateNew, which stamps AddedOn, then Add, which
' appends it and returns its index, then the indexer, which reads it back; AddNew runs that whole
' chain in one call. The indexer returns Nothing for an out-of-range index instead of throwing.
' The shared PropertyDescriptors gives the item type's property descriptors without needing an
' instance.
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Namespace UserDefinedInfo
''' <summary>
''' The Serializable attribute works together with the SerializationInfo constructor below, so that
''' .NET serialization can rebuild an instance through the base class.
''' </summary>
<System.Serializable()> _
Public Class UserDefinedMelsalinTempProjecttotals
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedMelsalinTempProjecttotals
    ''' <summary>
    ''' Parameterless overload; every constructor here only forwards its arguments to the matching
    ''' BusinessObjectCollection constructor and adds no state of its own.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Scopes the collection to an organization and an organization unit, passing both identifiers
    ''' unchanged to the base constructor.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Creates the list under a parent business object with an explicit name; InitializeClass
    ''' replaces the name only when it is empty, so a non-empty name set here is kept.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' This signature is the one .NET serialization calls for custom deserialization, and both
    ''' arguments go straight to the base class.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Sets the list's identity and the concrete types that the base collection uses to create and
    ''' cast items. InitializeSchema reads _ListInterface.FullName, so it depends on the field set
    ''' here not being Nothing.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
        ' Falls back to the class name only when no name is set; an empty string counts as unset,
        ' and any other name is left as it is.
        If Name.Length = 0 Then Name = "UserDefinedMelsalinTempProjecttotals"
        CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
        _ListInterface = GetType(IUserDefinedMelsalinTempProjecttotals)
        ' The interface must be assigned on the line above first, because the concrete list type
        ' is resolved from it; the same order holds for the item interface and item type below.
        _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedMelsalinTempProjecttotal)
        _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    ''' <summary>
    ''' Default indexer that casts the stored base item to the item interface. For example, with
    ''' Count 3, indexes 0 to 2 return rows, while 3 or -1 return Nothing instead of raising an
    ''' out-of-range error, so callers must check for Nothing.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinTempProjecttotal Implements IUserDefinedMelsalinTempProjecttotals.Item
        Get
            ' Both bounds are tested against Items.Count; because no side effects are involved,
            ' the non-short-circuit And gives the same result as AndAlso.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinTempProjecttotal)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Loads the rows for one run and one project. The filter names match the schema Names RunId
    ''' and ProjectId, and these are the only two columns with a non-zero KeyPosition.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal RunId As String, ByVal ProjectId As Long) Implements IUserDefinedMelsalinTempProjecttotals.Fill
        ' Reset clears any filters left by an earlier Fill. Without it, each call would add RunId
        ' and ProjectId again on top of the old criteria.
        Filter.Reset()
        Filter.Add("RunId", RunId)
        ' The filter takes strings, so the Long is converted with CStr; for example, ProjectId 42
        ' is passed as "42".
        Filter.Add("ProjectId", CStr(ProjectId))
        ' Calls the base parameterless Fill, which runs with the Filter entries that were just
        ' set.
        Fill()
    End Sub
    ''' <summary>
    ''' Appends through the base class and returns the new item's position as Count - 1 after the
    ''' add. For example, a list that held 2 rows returns 2, and AddNew relies on that value.
    ''' </summary>
    Public Overridable Function Add(ByVal Item As IUserDefinedMelsalinTempProjecttotal) As Integer Implements IUserDefinedMelsalinTempProjecttotals.Add
        MyBase.Add(Item)
        return me.Count - 1
    End Function

    ''' <summary>
    ''' Runs the three steps in order: CreateNew builds and stamps the row, Add appends it and gives
    ''' its index, and the indexer returns it typed. The result is the same object that is now in
    ''' the list.
    ''' </summary>
    Public Overridable Function AddNew() As IUserDefinedMelsalinTempProjecttotal Implements IUserDefinedMelsalinTempProjecttotals.AddNew
        Return Me.Item(Add(CreateNew()))
    End Function

    ''' <summary>
    ''' Builds an item of the resolved _ItemType through BaseCreateNew and casts it to the item
    ''' interface. It does not add the item to the list, so a caller using CreateNew directly must
    ''' still call Add.
    ''' </summary>
    Public Function CreateNew() As IUserDefinedMelsalinTempProjecttotal Implements IUserDefinedMelsalinTempProjecttotals.CreateNew
        Dim NewItem As IUserDefinedMelsalinTempProjecttotal = CType(MyBase.BaseCreateNew(), IUserDefinedMelsalinTempProjecttotal)
        ' AddedOn is set to local time at creation. AddedBy, which the schema also marks required,
        ' is not set here and must be filled in before the row counts as complete.
        NewItem.AddedOn = System.DateTime.Now
        Return NewItem
    End Function

    ''' <summary>
    ''' Typed pass-through to the base Remove, so callers can only pass this item interface.
    ''' </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMelsalinTempProjecttotal) Implements IUserDefinedMelsalinTempProjecttotals.Remove
        MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' Describes table USR_MELSALIN_TEMP_PROJECTTOTAL. Each property's Name is what code and Fill
    ''' filters use, and its ColumnName is the database column. The schema is registered only at the
    ''' end, after every column has been added.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        ' Built as a local and filled column by column; the Name comes from the list interface's
        ' full type name, so it depends on InitializeClass having set _ListInterface.
        Dim aSchema As CALNENIX.API.Core.ISchema
        aSchema = New CALNENIX.API.Core.Schema()
        aSchema.Name = _ListInterface.FullName
        aSchema.ItemCaption = "Melsalin Temp Project Total"
        aSchema.TableName = "USR_MELSALIN_TEMP_PROJECTTOTAL"
        ' Declares the source as a table. The TableName above is the physical name, and the Name
        ' is the key the schema is stored under.
        aSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

        Dim RunId As CALNENIX.API.Core.StringValuePropertyInfo
        RunId = New CALNENIX.API.Core.StringValuePropertyInfo()
        With RunId
            .Name = "RunId"
            .ColumnName = "RUN_ID"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Run Id"
            .Description = "Run Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' RunId is the first key column. It is required and not Unicode, with a 8000-character
            ' limit; together with ProjectId's KeyPosition it identifies the rows that Fill
            ' selects.
            .KeyPosition = 1
            .AccessModifier = AccessModifiers.IsPublic
            .MaxLength = 8000
        End With
        aSchema.Add(RunId)


        ' Every one of the 16 decimal columns in this schema repeats this same pattern: optional,
        ' default 0, KeyPosition 0, and bounded to plus or minus 999999999999999999 (eighteen
        ' nines), so a new row starts with all amounts and hours at zero.
        Dim ProjectPriorHoursBilled As CALNENIX.API.Core.DecimalValuePropertyInfo
        ProjectPriorHoursBilled = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With ProjectPriorHoursBilled
            .Name = "ProjectPriorHoursBilled"
            .ColumnName = "PROJECT_PRIOR_HOURS_BILLED"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Prior Hours Billed"
            .Description = "Project Prior Hours Billed"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            ' The D suffix makes these bounds Decimal literals, so they match the column's
            ' System.Decimal type; without it, the eighteen-digit value would be a Long and would
            ' need converting.
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(ProjectPriorHoursBilled)

        Dim ProjectPriorRMAHours As CALNENIX.API.Core.DecimalValuePropertyInfo
        ProjectPriorRMAHours = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With ProjectPriorRMAHours
            .Name = "ProjectPriorRMAHours"
            .ColumnName = "PROJECT_PRIOR_RMA_HOURS"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Prior Rma Hours"
            .Description = "Project Prior Rma Hours"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(ProjectPriorRMAHours)

        Dim ProjectPriorInvoiced As CALNENIX.API.Core.DecimalValuePropertyInfo
        ProjectPriorInvoiced = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With ProjectPriorInvoiced
            .Name = "ProjectPriorInvoiced"
            .ColumnName = "PROJECT_PRIOR_INVOICED"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Prior Invoiced"
            .Description = "Project Prior Invoiced"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(ProjectPriorInvoiced)

        Dim ProjectCurrentHours As CALNENIX.API.Core.DecimalValuePropertyInfo
        ProjectCurrentHours = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With ProjectCurrentHours
            .Name = "ProjectCurrentHours"
            .ColumnName = "PROJECT_CURRENT_HOURS"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Current Hours"
            .Description = "Project Current Hours"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(ProjectCurrentHours)

        Dim ProjectCurrentFreeHours As CALNENIX.API.Core.DecimalValuePropertyInfo
        ProjectCurrentFreeHours = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With ProjectCurrentFreeHours
            .Name = "ProjectCurrentFreeHours"
            .ColumnName = "PROJECT_CURRENT_FREE_HOURS"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Current Free Hours"
            .Description = "Project Current Free Hours"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(ProjectCurrentFreeHours)

        Dim ProjectCurrentRMAHours As CALNENIX.API.Core.DecimalValuePropertyInfo
        ProjectCurrentRMAHours = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With ProjectCurrentRMAHours
            .Name = "ProjectCurrentRMAHours"
            .ColumnName = "PROJECT_CURRENT_RMA_HOURS"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Current Rma Hours"
            .Description = "Project Current Rma Hours"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(ProjectCurrentRMAHours)

        Dim ProjectCurrentBillHours As CALNENIX.API.Core.DecimalValuePropertyInfo
        ProjectCurrentBillHours = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With ProjectCurrentBillHours
            .Name = "ProjectCurrentBillHours"
            .ColumnName = "PROJECT_CURRENT_BILL_HOURS"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Current Bill Hours"
            .Description = "Project Current Bill Hours"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(ProjectCurrentBillHours)

        Dim ProjectCurrentInvoiced As CALNENIX.API.Core.DecimalValuePropertyInfo
        ProjectCurrentInvoiced = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With ProjectCurrentInvoiced
            .Name = "ProjectCurrentInvoiced"
            .ColumnName = "PROJECT_CURRENT_INVOICED"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Current Invoiced"
            .Description = "Project Current Invoiced"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(ProjectCurrentInvoiced)

        Dim ProjectCurrentAdjusted As CALNENIX.API.Core.DecimalValuePropertyInfo
        ProjectCurrentAdjusted = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With ProjectCurrentAdjusted
            .Name = "ProjectCurrentAdjusted"
            .ColumnName = "PROJECT_CURRENT_ADJUSTED"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Current Adjusted"
            .Description = "Project Current Adjusted"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(ProjectCurrentAdjusted)

        Dim ProjectCurrentGross As CALNENIX.API.Core.DecimalValuePropertyInfo
        ProjectCurrentGross = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With ProjectCurrentGross
            .Name = "ProjectCurrentGross"
            .ColumnName = "PROJECT_CURRENT_GROSS"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Current Gross"
            .Description = "Project Current Gross"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(ProjectCurrentGross)

        Dim ProjectTotalBilledHours As CALNENIX.API.Core.DecimalValuePropertyInfo
        ProjectTotalBilledHours = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With ProjectTotalBilledHours
            .Name = "ProjectTotalBilledHours"
            .ColumnName = "PROJECT_TOTAL_BILLED_HOURS"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Total Billed Hours"
            .Description = "Project Total Billed Hours"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(ProjectTotalBilledHours)

        Dim ProjectTotalRMAHours As CALNENIX.API.Core.DecimalValuePropertyInfo
        ProjectTotalRMAHours = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With ProjectTotalRMAHours
            .Name = "ProjectTotalRMAHours"
            .ColumnName = "PROJECT_TOTAL_RMA_HOURS"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Total Rma Hours"
            .Description = "Project Total Rma Hours"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(ProjectTotalRMAHours)

        Dim ProjectTotalInvoiced As CALNENIX.API.Core.DecimalValuePropertyInfo
        ProjectTotalInvoiced = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With ProjectTotalInvoiced
            .Name = "ProjectTotalInvoiced"
            .ColumnName = "PROJECT_TOTAL_INVOICED"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Total Invoiced"
            .Description = "Project Total Invoiced"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(ProjectTotalInvoiced)

        Dim ProjectTotalHours As CALNENIX.API.Core.DecimalValuePropertyInfo
        ProjectTotalHours = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With ProjectTotalHours
            .Name = "ProjectTotalHours"
            .ColumnName = "PROJECT_TOTAL_HOURS"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Total Hours"
            .Description = "Project Total Hours"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(ProjectTotalHours)

        ' The estimate columns use the same optional, zero-default decimal settings as the project
        ' totals above.
        Dim EstimatedDollars As CALNENIX.API.Core.DecimalValuePropertyInfo
        EstimatedDollars = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With EstimatedDollars
            .Name = "EstimatedDollars"
            .ColumnName = "ESTIMATED_DOLLARS"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Estimated Dollars"
            .Description = "Estimated Dollars"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(EstimatedDollars)

        Dim EstimatedHours As CALNENIX.API.Core.DecimalValuePropertyInfo
        EstimatedHours = New CALNENIX.API.Core.DecimalValuePropertyInfo()
        With EstimatedHours
            .Name = "EstimatedHours"
            .ColumnName = "ESTIMATED_HOURS"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Estimated Hours"
            .Description = "Estimated Hours"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        aSchema.Add(EstimatedHours)

        Dim AddedBy As CALNENIX.API.Core.StringValuePropertyInfo
        AddedBy = New CALNENIX.API.Core.StringValuePropertyInfo()
        With AddedBy
            .Name = "AddedBy"
            ' The property Name AddedBy maps to the shorter column ADDOPER. Code and filters use
            ' the Name, while SQL uses the column.
            .ColumnName = "ADDOPER"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            ' Required, with a limit of 20 characters and no default value; CreateNew does not
            ' fill it, unlike AddedOn.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .MaxLength = 20
        End With
        aSchema.Add(AddedBy)

        Dim AddedOn As CALNENIX.API.Core.DateValuePropertyInfo
        AddedOn = New CALNENIX.API.Core.DateValuePropertyInfo()
        With AddedOn
            .Name = "AddedOn"
            ' Maps to ADDDATE and is required; its default and the stamp set in CreateNew both
            ' come from DateTime.Now.
            .ColumnName = "ADDDATE"
            .Type = GetType(System.DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn
            ' to the time each row is created.
            .DefaultValue = System.DateTime.Now
        End With
        aSchema.Add(AddedOn)

        ' The two change-tracking columns are optional and have no default, so a newly created row
        ' leaves ChangedBy and ChangedOn empty.
        Dim ChangedBy As CALNENIX.API.Core.StringValuePropertyInfo
        ChangedBy = New CALNENIX.API.Core.StringValuePropertyInfo()
        With ChangedBy
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            ' Uses the same 20-character limit as AddedBy, so the two operator columns can hold
            ' values of the same length.
            .MaxLength = 20
        End With
        aSchema.Add(ChangedBy)

        ' Unlike AddedOn, this column has no DefaultValue, and CreateNew does not stamp it.
        Dim ChangedOn As CALNENIX.API.Core.DateValuePropertyInfo
        ChangedOn = New CALNENIX.API.Core.DateValuePropertyInfo()
        With ChangedOn
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(System.DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
        End With
        aSchema.Add(ChangedOn)

        ' Required Long, starting at 0 and limited to 0 through 999999999999 (twelve nines); no
        ' code in this collection changes it.
        Dim ConcurrencyId As CALNENIX.API.Core.LongValuePropertyInfo
        ConcurrencyId = New CALNENIX.API.Core.LongValuePropertyInfo()
        With ConcurrencyId
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(System.Int64)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = 0L
            .MaxValue = 999999999999L
        End With
        aSchema.Add(ConcurrencyId)

        ' Second key column and the other Fill filter. It uses the same 0 to 999999999999 range as
        ' ConcurrencyId, so a negative ProjectId falls outside the declared MinValue.
        Dim ProjectId As CALNENIX.API.Core.LongValuePropertyInfo
        ProjectId = New CALNENIX.API.Core.LongValuePropertyInfo()
        With ProjectId
            .Name = "ProjectId"
            .ColumnName = "PROJECT_ID"
            .Type = GetType(System.Int64)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Project Id"
            .Description = "Project Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' The key positions used are 1 for RunId and 23 here, and every other column is 0;
            ' KeyPosition is read here as marking a key column.
            .KeyPosition = 23
            .AccessModifier = AccessModifiers.IsPublic
            .DefaultValue = 0
            .MinValue = 0L
            .MaxValue = 999999999999L
        End With
        aSchema.Add(ProjectId)

        ' Registers the finished schema with the collection's Schemas list.
        Schemas.Add(aSchema)
    End Sub

    ''' <summary>
    ''' Shared, so it needs no instance. It resolves the concrete item type from the item interface,
    ''' the same way InitializeClass resolves _ItemType.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim retType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinTempProjecttotal))
        Dim retMethod As System.Reflection.MethodInfo
        ' Looks for a public static PropertyDescriptors method, and FlattenHierarchy lets a static
        ' method inherited from a base class of the item type be found too.
        retMethod = retType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
        If retMethod Is Nothing Then
            ' If the item type has no such method, this falls back to the standard component-model
            ' descriptors, which are read by reflection from retType.
            Return System.ComponentModel.TypeDescriptor.GetProperties(retType)
        Else
            ' The first Nothing means a static call with no instance, and the second means no
            ' arguments; the result is cast back to PropertyDescriptorCollection.
            Return CType(retMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function
End Class

End Namespace

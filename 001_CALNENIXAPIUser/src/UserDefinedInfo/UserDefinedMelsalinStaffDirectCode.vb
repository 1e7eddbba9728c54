' Connects a user and a project type pair to the USR_MELSALIN_STAFF_DIRECT_CODE table. A
' collection class declares the table, columns and two-part key (UserId then ProjectType), and an
' item class exposes each column through the base Getter and Setter, keyed by the schema property
' names. InitializeClass looks up the concrete list and item types from their interfaces, and
' InitializeSchema registers the column mapping that the base collection uses to load rows.
' Fill(UserId, ProjectType) replaces any earlier filter with those two key values and then runs
' the base load. AddNew chains CreateNew, Add and Item, so a new item gets its AddedOn time before
' it joins the collection.
Option Strict On
Option Explicit On

Imports System.Reflection
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
''' <summary>
''' Collection of staff direct-coded project types per user, stored in USR_MELSALIN_STAFF_DIRECT_CODE.
''' </summary>
<Serializable()>
Public Class UserDefinedMelsalinStaffDirectCodes
    Inherits BusinessObjectCollection
    Implements IUserDefinedMelsalinStaffDirectCodes


#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Used when the collection belongs to a parent business object; Name identifies it, and
    ''' InitializeClass keeps a name that was given here.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' The deserialization constructor, which forwards to the base for runtime serialization.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.new(info, context)
    End Sub

    ''' <summary>
    ''' Sets up list and item metadata; it runs before InitializeSchema, which reads
    ''' _ListInterface.FullName.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
        ' Gives the default collection name only when no name was supplied, so the name from the
        ' Name and ParentObject constructor is kept.
        If Name.Length = 0 Then Name = "UserDefinedMelsalinStaffDirectCodes"
        CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
        _ListInterface = GetType(IUserDefinedMelsalinStaffDirectCodes)
        ' The concrete types come from App.GetAPITypeForInterface instead of being fixed to these
        ' classes, so whichever type App maps to each interface is the one created and listed.
        _ListType = App.GetAPITypeForInterface(_ListInterface)

        _ItemInterface = GetType(IUserDefinedMelsalinStaffDirectCode)
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    ''' <summary>
    ''' Shadows the base indexer with a typed version that returns Nothing for an index out of range
    ''' instead of throwing; with 3 items, index 3 or -1 gives Nothing.
    ''' </summary>
    Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinStaffDirectCode Implements IUserDefinedMelsalinStaffDirectCodes.Item
        Get
            ' And, not AndAlso, evaluates both comparisons; both are plain integer tests, so the
            ' result is the same.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return DirectCast(MyBase.Item(nIndex), IUserDefinedMelsalinStaffDirectCode)
            Else
                Return Nothing
            End If
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Loads the rows whose UserId and ProjectType equal the given values; these are the two key
    ''' columns of the schema.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal UserId As String, ByVal ProjectType As String) Implements IUserDefinedMelsalinStaffDirectCodes.Fill
        ' Reset clears criteria left from an earlier Fill, so the two conditions below are the
        ' only filter in use.
        Filter.Reset()
        Filter.Add("UserId", UserId)
        Filter.Add("ProjectType", ProjectType)
        ' The parameterless base Fill runs the query with the Filter just built.
        Fill()
    End Sub

    ''' <summary>
    ''' Returns the new item's index on the assumption that the base appends at the end: with 2
    ''' items, adding one makes Count 3 and returns 2.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMelsalinStaffDirectCode) As Integer Implements IUserDefinedMelsalinStaffDirectCodes.Add
        MyBase.Add(Item)
        Return Count - 1
    End Function

    Public Overridable Overloads Function AddNew() As IUserDefinedMelsalinStaffDirectCode Implements IUserDefinedMelsalinStaffDirectCodes.AddNew
        ' Creates an item, adds it, and returns it through the typed Item at the index Add
        ' reported.
        Return Item(Me.Add(CreateNew()))
    End Function

    ''' <summary>
    ''' Builds the item through the base factory, which uses the registered item type, and stamps
    ''' AddedOn with the current time.
    ''' </summary>
    Public Overloads Function CreateNew() As IUserDefinedMelsalinStaffDirectCode Implements IUserDefinedMelsalinStaffDirectCodes.CreateNew
        Dim newItem As IUserDefinedMelsalinStaffDirectCode = CType(BaseCreateNew(), IUserDefinedMelsalinStaffDirectCode)
        newItem.AddedOn = DateTime.Now
        Return newItem
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMelsalinStaffDirectCode) Implements IUserDefinedMelsalinStaffDirectCodes.Remove
        MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' Builds the table mapping. KeyPosition 1 and 2 mark UserId and ProjectType as the composite
    ''' key, and 0 marks a column that is not part of the key.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        Dim schema As ISchema = New Schema()

        With schema
            ' The schema is named after the list interface's full name, not after this class.
            .Name = _ListInterface.FullName
            .ItemCaption = "Melsalin Staff Direct Coded Project Type"
            ' Columns are read from a table, not a view or procedure, as DatabaseObjectType
            ' states.
            .TableName = "USR_MELSALIN_STAFF_DIRECT_CODE"
            .DatabaseObjectType = DatabaseObjectTypeEnum.Table

            ' Property names differ from column names here and below, for example AddedBy maps to
            ' ADDOPER and ChangedOn to MODDATE. MaxLength 20 limits UserId, and Unicode False
            ' marks it as non-Unicode text.
            .Add(New CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "UserId", .ColumnName = "USER_ID", .Type = GetType([String]), .PropertyType = PropertyTypeEnum.DataProperty, .Caption = "User Id", .Description = "User Id", .IsValueType = True, .IsRequired = True, .Unicode = False, .KeyPosition = 1, .AccessModifier = CALNENIX.Enumerations.AccessModifiers.All, .MaxLength = 20})
            ' ProjectType allows up to 24 characters, more than UserId's 20.
            .Add(New CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "ProjectType", .ColumnName = "PROJECT_TYPE", .Type = GetType([String]), .PropertyType = PropertyTypeEnum.DataProperty, .Caption = "Project Type", .Description = "Project Type", .IsValueType = True, .IsRequired = True, .Unicode = False, .KeyPosition = 2, .AccessModifier = CALNENIX.Enumerations.AccessModifiers.All, .MaxLength = 24})
            ' BeginDate and EndDate are optional (IsRequired False), so a row may lack either one.
            .Add(New CALNENIX.API.Core.DateValuePropertyInfo() With {.Name = "BeginDate", .ColumnName = "BEGIN_DATE", .Type = GetType(DateTime), .PropertyType = PropertyTypeEnum.DataProperty, .Caption = "Begin Date", .Description = "Begin Date", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = CALNENIX.Enumerations.AccessModifiers.All})
            .Add(New CALNENIX.API.Core.DateValuePropertyInfo() With {.Name = "EndDate", .ColumnName = "END_DATE", .Type = GetType(DateTime), .PropertyType = PropertyTypeEnum.DataProperty, .Caption = "End Date", .Description = "End Date", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = CALNENIX.Enumerations.AccessModifiers.All})
            ' AddedBy is required while ChangedBy and ChangedOn below are optional, since a row
            ' that has never been modified has no change data.
            .Add(New CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "AddedBy", .ColumnName = "ADDOPER", .Type = GetType([String]), .PropertyType = PropertyTypeEnum.DataProperty, .Caption = "Added By", .Description = "Added By", .IsValueType = True, .IsRequired = True, .Unicode = False, .KeyPosition = 0, .AccessModifier = CALNENIX.Enumerations.AccessModifiers.All, .MaxLength = 20})
            ' DateTime.Now is read when InitializeSchema runs, not when a row is created, so
            ' CreateNew sets AddedOn on each new item when it is created.
            .Add(New CALNENIX.API.Core.DateValuePropertyInfo() With {.Name = "AddedOn", .ColumnName = "ADDDATE", .Type = GetType(DateTime), .PropertyType = PropertyTypeEnum.DataProperty, .Caption = "Added On", .Description = "Added On", .IsValueType = True, .IsRequired = True, .Unicode = False, .KeyPosition = 0, .AccessModifier = CALNENIX.Enumerations.AccessModifiers.All, .DefaultValue = DateTime.Now})
            .Add(New CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "ChangedBy", .ColumnName = "MODOPER", .Type = GetType([String]), .PropertyType = PropertyTypeEnum.DataProperty, .Caption = "Modified By", .Description = "Modified By", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = CALNENIX.Enumerations.AccessModifiers.All, .MaxLength = 20})
            .Add(New CALNENIX.API.Core.DateValuePropertyInfo() With {.Name = "ChangedOn", .ColumnName = "MODDATE", .Type = GetType(DateTime), .PropertyType = PropertyTypeEnum.DataProperty, .Caption = "Modified On", .Description = "Modified On", .IsValueType = True, .IsRequired = False, .Unicode = False, .KeyPosition = 0, .AccessModifier = CALNENIX.Enumerations.AccessModifiers.All})
            ' ConcurrencyId is required, starts at 0 and must stay between 0 and 999999999999
            ' (twelve nines).
            .Add(New CALNENIX.API.Core.LongValuePropertyInfo() With {.Name = "ConcurrencyId", .ColumnName = "CONCURRENCY_ID", .Type = GetType(Long), .PropertyType = PropertyTypeEnum.DataProperty, .Caption = "Concurrency Id", .Description = "Concurrency Id", .IsValueType = True, .IsRequired = True, .Unicode = False, .KeyPosition = 0, .AccessModifier = CALNENIX.Enumerations.AccessModifiers.All, .DefaultValue = 0, .MinValue = 0, .MaxValue = 999999999999})
        End With

        ' The base collection uses this registered schema to map rows to items.
        Schemas.Add(schema)
    End Sub

    ''' <summary>
    ''' Shared, so designers and binding code can get the item's property list without an instance
    ''' of the collection.
    ''' </summary>
    Public Overloads Shared Function PropertyDescriptors() As ComponentModel.PropertyDescriptorCollection
        Dim itemType As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinStaffDirectCode))
        ' Searches the registered item type for a public static PropertyDescriptors method,
        ' including inherited ones because of FlattenHierarchy.
        Dim pdc As MethodInfo = itemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
        If pdc Is Nothing Then
            ' With no such method, falls back to the standard TypeDescriptor reflection over the
            ' item type.
            Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
        Else
            ' Invokes the static method with no target object and no arguments and casts its
            ' result to a PropertyDescriptorCollection.
            Return CType(pdc.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function
End Class

''' <summary>
''' One row of the staff direct-code table; its field storage and change tracking are handled by
''' BusinessObject.
''' </summary>
<Serializable()>
Public Class UserDefinedMelsalinStaffDirectCode
    Inherits BusinessObject
    Implements IUserDefinedMelsalinStaffDirectCode

    Public Sub New()
        MyBase.new()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Wraps an existing DataRow from the owning collection, which is how loaded rows become items.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.new(info, context)
    End Sub

#Region " Properties"

    ''' <summary>
    ''' The key strings passed to Getter and Setter must match the Name values registered in
    ''' InitializeSchema, such as "UserId", not the column names such as USER_ID.
    ''' </summary>
    Public Overridable Property UserId() As String Implements IUserDefinedMelsalinStaffDirectCode.UserId
        Get
            Return CType(Getter("UserId"), String)
        End Get
        Set(ByVal Value As String)
            Setter("UserId", Value)
        End Set
    End Property

    Public Overridable Property ProjectType() As String Implements IUserDefinedMelsalinStaffDirectCode.ProjectType
        Get
            Return CType(Getter("ProjectType"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ProjectType", Value)
        End Set
    End Property

    ''' <summary>
    ''' BeginDate is optional in the schema; if Getter returns Nothing, CType gives Date's default
    ''' value rather than throwing.
    ''' </summary>
    Public Overridable Property BeginDate() As Date Implements IUserDefinedMelsalinStaffDirectCode.BeginDate
        Get
            Return CType(Getter("BeginDate"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("BeginDate", Value)
        End Set
    End Property

    Public Overridable Property EndDate() As Date Implements IUserDefinedMelsalinStaffDirectCode.EndDate
        Get
            Return CType(Getter("EndDate"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("EndDate", Value)
        End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinStaffDirectCode.AddedBy
        Get
            Return CType(Getter("AddedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property

    ''' <summary>
    ''' CreateNew sets this on new items; rows loaded from the table carry their stored ADDDATE
    ''' value.
    ''' </summary>
    Public Overridable Property AddedOn() As Date Implements IUserDefinedMelsalinStaffDirectCode.AddedOn
        Get
            Return CType(Getter("AddedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinStaffDirectCode.ChangedBy
        Get
            Return CType(Getter("ChangedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedMelsalinStaffDirectCode.ChangedOn
        Get
            Return CType(Getter("ChangedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property

    ''' <summary>
    ''' Maps to CONCURRENCY_ID, which the schema limits to 0 through 999999999999.
    ''' </summary>
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinStaffDirectCode.ConcurrencyId
        Get
            Return CType(Getter("ConcurrencyId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

#End Region

End Class
End Namespace

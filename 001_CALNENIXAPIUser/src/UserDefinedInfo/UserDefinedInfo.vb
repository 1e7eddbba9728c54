' Maps the table USR_SKL_STAFF_SKILL onto a typed collection and its item objects, built on the
' CALNENIX business object base classes. The collection names its list and item interfaces,
' resolves their concrete types through App.GetAPITypeForInterface, and builds a schema of nine
' properties with a three-part key of UserId, TrackId and SkillId. InitializeSchema reads
' _ListInterface, so it relies on InitializeClass having run first. Fill loads rows by key through
' the shared Filter, and AddNew creates, stamps, appends and returns one item. Each item keeps no
' fields of its own; every property reads and writes through Getter and Setter by a name that must
' match a schema property Name.
Namespace UserDefinedInfo
''' <summary>
''' The attribute works together with the (info, context) constructor below, which hands
''' deserialization to the base collection.
''' </summary>
<Serializable()> _
Public Class UserDefinedSklStaffSkills
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedSklStaffSkills

#Region "   Class Factory Methods"

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes the organisation and organisation unit ids straight to the base collection, which
    ''' keeps them.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' The name given here is kept by InitializeClass whenever it is non-empty by the time that
    ''' method runs.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

#End Region
#Region "   Serialization"

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region " Implementation"

    Protected Overrides Sub InitializeClass()
        ' Only an empty name is replaced by the class default, so a caller-supplied name survives
        ' initialization.
        If Me.Name.Length = 0 Then Me.Name = "UserDefinedSklStaffSkills"
        Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
        ' Callers work only with the interfaces; the concrete list and item types are looked up at
        ' run time from them, and the base class uses _ItemType when it makes items.
        _ListInterface = GetType(IUserDefinedSklStaffSkills)
        _ListType = App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedSklStaffSkill)
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub
    ''' <summary>
    ''' An index outside 0 to Count - 1 returns Nothing rather than raising; with three items,
    ''' Item(3) and Item(-1) both give Nothing.
    ''' </summary>
    Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklStaffSkill Implements IUserDefinedSklStaffSkills.Item
        Get
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedSklStaffSkill)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Reset first clears any earlier conditions, so only these three key values apply to the load.
    ''' The filter names must equal the schema property names, and the numeric ids go in as text,
    ''' e.g. TrackId 42 becomes "42".
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal UserId As String, ByVal TrackId As Long, ByVal SkillId As Long) Implements IUserDefinedSklStaffSkills.Fill
        Filter.[Reset]()
        Filter.Add("UserId", UserId)
        Filter.Add("TrackId", CStr(TrackId))
        Filter.Add("SkillId", CStr(SkillId))
        Fill()
    End Sub

    ''' <summary>
    ''' Count - 1 is the index of the last item, which AddNew passes back to Item to return the
    ''' object just added.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSklStaffSkill) As Integer Implements IUserDefinedSklStaffSkills.Add
        MyBase.Add(CType(Item, CALNENIX.API.Core.IBusinessObject))
        Return Me.Count - 1
    End Function

    ''' <summary>
    ''' Chains CreateNew, Add and Item, so the returned object is already in the collection;
    ''' CreateNew on its own leaves it outside.
    ''' </summary>
    Public Overridable Overloads Function AddNew() As IUserDefinedSklStaffSkill Implements IUserDefinedSklStaffSkills.AddNew
        Return Me.Item(Me.Add(Me.CreateNew()))
    End Function

    Public Function CreateNew() As IUserDefinedSklStaffSkill Implements IUserDefinedSklStaffSkills.CreateNew
        Dim NewItem As IUserDefinedSklStaffSkill = CType(MyBase.BaseCreateNew(), IUserDefinedSklStaffSkill)
        NewItem.AddedOn = System.DateTime.Now
        Return NewItem
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSklStaffSkill) Implements IUserDefinedSklStaffSkills.Remove
        MyBase.Remove(CType(Item, CALNENIX.API.Core.IBusinessObject))
    End Sub

    ''' <summary>
    ''' Builds the column map used to load and save rows: each Name is the key that the item
    ''' accessors pass to Getter and Setter, and each ColumnName is the table column it maps to.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        Dim Schema As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema
        Schema.Name = _ListInterface.FullName
        Schema.ItemCaption = "Skill Staff Skill"
        Schema.TableName = "USR_SKL_STAFF_SKILL"
        Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table


        Dim Property_UserId As New CALNENIX.API.Core.StringValuePropertyInfo
        With Property_UserId
            .Name = "UserId"
            .ColumnName = "USER_ID"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.NormalProperty
            .Caption = "User Id"
            .Description = "User Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' KeyPosition 1, 2 and 3 on UserId, TrackId and SkillId give the order of the
            ' composite key; every other property uses 0 and is not part of the key.
            .KeyPosition = 1
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
            ' UserId, AddedBy and ChangedBy each hold at most 20 characters, stored as non-Unicode
            ' text.
            .MaxLength = 20
        End With
        Schema.Add(Property_UserId)

        Dim Property_TrackId As New CALNENIX.API.Core.LongValuePropertyInfo
        With Property_TrackId
            .Name = "TrackId"
            .ColumnName = "TRACK_ID"
            .Type = GetType(System.Int64)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.NormalProperty
            .Caption = "Track Id"
            .Description = "Track Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
            .DefaultValue = 0
            .MinValue = 0
            ' The allowed range is 0 through 999999999999, twelve digits, well inside the Int64
            ' range; SkillId and ConcurrencyId use the same bounds.
            .MaxValue = 999999999999
        End With
        Schema.Add(Property_TrackId)

        Dim Property_SkillId As New CALNENIX.API.Core.LongValuePropertyInfo
        With Property_SkillId
            .Name = "SkillId"
            .ColumnName = "SKILL_ID"
            .Type = GetType(System.Int64)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.NormalProperty
            .Caption = "Skill Id"
            .Description = "Skill Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 3
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        Schema.Add(Property_SkillId)

        Dim Property_DateCompleted As New CALNENIX.API.Core.DateValuePropertyInfo
        With Property_DateCompleted
            .Name = "DateCompleted"
            .ColumnName = "DATE_COMPLETED"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.NormalProperty
            .Caption = "Date Completed"
            .Description = "Date Completed"
            .IsValueType = True
            ' DateCompleted is optional and has no default, unlike the required AddedOn.
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
        End With
        Schema.Add(Property_DateCompleted)


        Dim Property_AddedBy As New CALNENIX.API.Core.StringValuePropertyInfo
        With Property_AddedBy
            .Name = "AddedBy"
            ' The audit columns ADDOPER, ADDDATE, MODOPER and MODDATE have names unlike their
            ' properties, so ColumnName alone links them.
            .ColumnName = "ADDOPER"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.NormalProperty
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            ' AddedBy is required yet has no default in this schema, and CreateNew fills only
            ' AddedOn, so the caller must supply it before the record is complete.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
            .MaxLength = 20
        End With
        Schema.Add(Property_AddedBy)

        Dim Property_AddedOn As New CALNENIX.API.Core.DateValuePropertyInfo
        With Property_AddedOn
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.NormalProperty
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
            ' DateTime.Now is read once, when this schema is built, so every record that takes
            ' this default gets that same moment. CreateNew therefore sets AddedOn to the time
            ' each record is created.
            .DefaultValue = System.DateTime.Now
        End With
        Schema.Add(Property_AddedOn)

        Dim Property_ChangedBy As New CALNENIX.API.Core.StringValuePropertyInfo
        With Property_ChangedBy
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.NormalProperty
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            ' ChangedBy and ChangedOn are optional, so a row that was only added can leave both
            ' unset.
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
            .MaxLength = 20
        End With
        Schema.Add(Property_ChangedBy)

        Dim Property_ChangedOn As New CALNENIX.API.Core.DateValuePropertyInfo
        With Property_ChangedOn
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.NormalProperty
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
        End With
        Schema.Add(Property_ChangedOn)
        Dim Property_ConcurrencyId As New CALNENIX.API.Core.LongValuePropertyInfo
        With Property_ConcurrencyId
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(System.Int64)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.NormalProperty
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            ' ConcurrencyId is required and defaults to 0, so a new record starts at 0 unless
            ' something else sets it.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[ReadOnly]
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        Schema.Add(Property_ConcurrencyId)

        ' Nothing in the schema is used until it is added to Schemas here.
        Schemas.Add(Schema)

    End Sub

#End Region

#Region " Class Property Descriptors"

    ''' <summary>
    ''' Resolves the concrete item type, then looks for a public shared PropertyDescriptors method
    ''' on it or any base class (FlattenHierarchy) and invokes it with no arguments. If no such
    ''' method exists, it falls back to the descriptors TypeDescriptor reports for that type.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

        Dim t As Type = App.GetAPITypeForInterface(GetType(IUserDefinedSklStaffSkill))
        Dim mi As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.FlattenHierarchy Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public)
        If mi Is Nothing Then Return System.ComponentModel.TypeDescriptor.GetProperties(t)
        Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)

    End Function

#End Region

End Class

''' <summary>
''' One row of the table; all its values live in the base object and are read and written by
''' property name.
''' </summary>
<Serializable()> _
Public Class UserDefinedSklStaffSkill
    Inherits CALNENIX.API.Core.BusinessObject
    Implements IUserDefinedSklStaffSkill

#Region "   Class Factory Methods"

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        ' Makes an item bound to a collection but with no data row behind it.
        MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Binds the item to an existing DataRow, so its property values come from that row.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Builds an item from a schema alone, with no container.
    ''' </summary>
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

#End Region
#Region "   Serialization"

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "   Class Property Accessor Methods"

    Public Overridable Property UserId() As String Implements IUserDefinedSklStaffSkill.UserId
        Get
            ' CType on a Nothing value gives Nothing for String, so UserId can come back as
            ' Nothing.
            Return CType(Getter("UserId"), System.String)
        End Get
        Set(ByVal Value As String)
            Setter("UserId", Value)
        End Set
    End Property

    Public Overridable Property TrackId() As Long Implements IUserDefinedSklStaffSkill.TrackId
        Get
            ' If Getter returns Nothing, CType yields 0 for a Long, so an unset TrackId reads as
            ' 0.
            Return CType(Getter("TrackId"), System.Int64)
        End Get
        Set(ByVal Value As Long)
            Setter("TrackId", Value)
        End Set
    End Property

    Public Overridable Property SkillId() As Long Implements IUserDefinedSklStaffSkill.SkillId
        Get
            Return CType(Getter("SkillId"), System.Int64)
        End Get
        Set(ByVal Value As Long)
            Setter("SkillId", Value)
        End Set
    End Property

    Public Overridable Property DateCompleted() As Date Implements IUserDefinedSklStaffSkill.DateCompleted
        Get
            ' An unset DateCompleted converts from Nothing to the default Date, midnight on 1
            ' January of year 1, not to an empty value.
            Return CType(Getter("DateCompleted"), System.DateTime)
        End Get
        Set(ByVal Value As Date)
            Setter("DateCompleted", Value)
        End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedSklStaffSkill.AddedBy
        Get
            Return CType(Getter("AddedBy"), System.String)
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property

    Public Overridable Property AddedOn() As Date Implements IUserDefinedSklStaffSkill.AddedOn
        Get
            ' AddedOn holds the time CreateNew stamped, or the value loaded from the row for items
            ' that came from the table.
            Return CType(Getter("AddedOn"), System.DateTime)
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedSklStaffSkill.ChangedBy
        Get
            Return CType(Getter("ChangedBy"), System.String)
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedSklStaffSkill.ChangedOn
        Get
            Return CType(Getter("ChangedOn"), System.DateTime)
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property

    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSklStaffSkill.ConcurrencyId
        Get
            ' ConcurrencyId reads as 0 both when it was never set and when it was set to its
            ' default of 0.
            Return CType(Getter("ConcurrencyId"), System.Int64)
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

#End Region

End Class
End Namespace

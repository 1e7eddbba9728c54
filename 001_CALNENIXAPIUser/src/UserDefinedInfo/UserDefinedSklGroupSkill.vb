' Maps rows of the table USR_SKL_GROUP_SKILL to a typed collection class and an item class, each
' holding a skill entry keyed by group, track and skill. The collection's InitializeClass resolves
' its list and item types through [Global].App.GetAPITypeForInterface, and InitializeSchema builds
' the schema that ties each property name to a column, a type, a key position and limits.
' Fill(GroupId, TrackId, SkillId) turns its three ids into filter entries and then runs the
' inherited Fill, so loading depends on the Filter state set just before. The item class stores no
' fields of its own: every property reads and writes by name through Getter and Setter, so those
' names must match the Name strings registered in the schema.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
    ''' <summary>
    ''' Typed collection of group-skill items; most members cast between the generic IBusinessObject
    ''' base API and IUserDefinedSklGroupSkill.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSklGroupSkills
        Inherits BusinessObjectCollection
        Implements IUserDefinedSklGroupSkills

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, _
               ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Deserialization constructor that passes the serialized state straight to the base
        ''' collection.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Initialization Code"

        ''' <summary>
        ''' Runs during base construction to fix the collection's name, namespace and the list and
        ''' item types the base uses when it creates and holds objects.
        ''' </summary>
        Protected Overrides Sub InitializeClass()

            ' Only an empty name is replaced, so a name passed in through the (Name, ParentObject)
            ' constructor is kept.
            If Name.Length = 0 Then Name = "UserDefinedSklGroupSkills"
            CALNENIXNamespace = NamespaceEnum.User_Defined_Info

            _ListInterface = GetType(IUserDefinedSklGroupSkills)
            ' The concrete types are looked up from the interfaces instead of naming
            ' UserDefinedSklGroupSkill directly, so created items are whatever type the
            ' application maps to IUserDefinedSklGroupSkill.
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)

            _ItemInterface = GetType(IUserDefinedSklGroupSkill)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

        End Sub

#End Region

#Region "Interface Properties"

        ''' <summary>
        ''' Gives Nothing instead of throwing when the index is out of range; with three items,
        ''' index 2 returns the last item, while index 3 or -1 returns Nothing.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklGroupSkill Implements IUserDefinedSklGroupSkills.Item
            Get
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedSklGroupSkill)
                Else
                    Return Nothing
                End If
            End Get
        End Property

#End Region

#Region "Interface Methods"

        ''' <summary>
        ''' Filter.Reset clears earlier criteria first, so a second call replaces the three ids
        ''' instead of adding to them; each Long is turned into text, so GroupId 42 becomes the
        ''' filter value "42".
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal GroupId As Long, ByVal TrackId As Long, ByVal SkillId As Long) Implements IUserDefinedSklGroupSkills.Fill
            Filter.Reset()
            Filter.Add("GroupId", CStr(GroupId))
            Filter.Add("TrackId", CStr(TrackId))
            Filter.Add("SkillId", CStr(SkillId))
            ' The parameterless Fill loads the collection using the filter built above.
            Fill()
        End Sub

        ''' <summary>
        ''' Returns the new item's index by reading Count after the base add; with two items already
        ''' present, Count becomes 3 and 2 is returned.
        ''' </summary>
        Public Overridable Function Add(ByVal Item As IUserDefinedSklGroupSkill) As Integer Implements IUserDefinedSklGroupSkills.Add
            MyBase.Add(CType(Item, IBusinessObject))
            Return Count - 1
        End Function

        ''' <summary>
        ''' Creates an item, adds it and then returns it through the indexer at the index Add
        ''' reported, so the caller gets the same object that is now in the collection.
        ''' </summary>
        Public Overridable Function AddNew() As IUserDefinedSklGroupSkill Implements IUserDefinedSklGroupSkills.AddNew
            Return Item(Add(CreateNew()))
        End Function

        ''' <summary>
        ''' Builds the item through BaseCreateNew and stamps AddedOn with the current local time;
        ''' the item is not placed in the collection here, so callers use Add or AddNew for that.
        ''' </summary>
        Public Function CreateNew() As IUserDefinedSklGroupSkill Implements IUserDefinedSklGroupSkills.CreateNew
            Dim newItem As IUserDefinedSklGroupSkill = CType(BaseCreateNew(), IUserDefinedSklGroupSkill)
            newItem.AddedOn = Date.Now
            Return newItem
        End Function

        ''' <summary>
        ''' Removes the item through the base collection after casting it back to IBusinessObject.
        ''' </summary>
        Public Overridable Sub Remove(ByVal Item As IUserDefinedSklGroupSkill) Implements IUserDefinedSklGroupSkills.Remove
            MyBase.Remove(CType(Item, IBusinessObject))
        End Sub

#End Region

#Region "Schema Definition"

        ''' <summary>
        ''' Builds the only schema this collection registers; its name is the full name of the list
        ''' interface, and each property below is added in the order shown.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim sch As ISchema
            sch = New Schema()
            sch.Name = _ListInterface.FullName
            sch.ItemCaption = "Group Skill"
            sch.TableName = "USR_SKL_GROUP_SKILL"
            sch.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            ' GroupId is the first part of the three-column key (KeyPosition 1), is required and
            ' is limited to 0 through 999999999999.
            Dim namp As New LongValuePropertyInfo With
            {
                .Name = "GroupId",
                .ColumnName = "GROUP_ID",
                .Type = GetType(Long),
                .PropertyType = PropertyTypeEnum.DataProperty,
                .Caption = "Group Id",
                .Description = "Group Id",
                .IsValueType = True,
                .IsRequired = True,
                .Unicode = False,
                .KeyPosition = 1,
                .AccessModifier = AccessModifiers.ReadWrite,
                .DefaultValue = 0,
                .MinValue = 0,
                .MaxValue = 999999999999
            }
            sch.Add(namp)

            ' TrackId is the second key part (KeyPosition 2), with the same required flag and
            ' range as GroupId.
            namp = New LongValuePropertyInfo With
            {
                .Name = "TrackId",
                .ColumnName = "TRACK_ID",
                .Type = GetType(Long),
                .PropertyType = PropertyTypeEnum.DataProperty,
                .Caption = "Track Id",
                .Description = "Track Id",
                .IsValueType = True,
                .IsRequired = True,
                .Unicode = False,
                .KeyPosition = 2,
                .AccessModifier = AccessModifiers.ReadWrite,
                .DefaultValue = 0,
                .MinValue = 0,
                .MaxValue = 999999999999
            }
            sch.Add(namp)

            ' SkillId completes the key at KeyPosition 3; together with GroupId and TrackId it is
            ' the same triple that Fill filters on.
            namp = New LongValuePropertyInfo With
            {
                .Name = "SkillId",
                .ColumnName = "SKILL_ID",
                .Type = GetType(Long),
                .PropertyType = PropertyTypeEnum.DataProperty,
                .Caption = "Skill Id",
                .Description = "Skill Id",
                .IsValueType = True,
                .IsRequired = True,
                .Unicode = False,
                .KeyPosition = 3,
                .AccessModifier = AccessModifiers.ReadWrite,
                .DefaultValue = 0,
                .MinValue = 0,
                .MaxValue = 999999999999
            }
            sch.Add(namp)

            ' ActiveFlag is optional and not part of the key (KeyPosition 0); it defaults to
            ' False.
            Dim nsp As New BooleanValuePropertyInfo With
            {
                .Name = "ActiveFlag",
                .ColumnName = "ACTIVE_FLAG",
                .Type = GetType(Boolean),
                .PropertyType = PropertyTypeEnum.DataProperty,
                .Caption = "Active Flag",
                .Description = "Active Flag",
                .IsValueType = True,
                .IsRequired = False,
                .Unicode = False,
                .KeyPosition = 0,
                .AccessModifier = AccessModifiers.ReadWrite,
                .DefaultValue = False
            }
            sch.Add(nsp)
            ' AddedBy maps to ADDOPER, is required and holds at most 20 characters; unlike AddedOn
            ' it has no default value in the schema.
            Dim sp As New StringValuePropertyInfo With
            {
                .Name = "AddedBy",
                .ColumnName = "ADDOPER",
                .Type = GetType(String),
                .PropertyType = PropertyTypeEnum.DataProperty,
                .Caption = "Added By",
                .Description = "Added By",
                .IsValueType = True,
                .IsRequired = True,
                .Unicode = False,
                .KeyPosition = 0,
                .AccessModifier = AccessModifiers.ReadWrite,
                .MaxLength = 20
            }
            sch.Add(sp)
            ' DefaultValue takes Date.Now once, when InitializeSchema runs, and not for each new
            ' row; CreateNew sets AddedOn itself, so each new item carries its own creation time.
            Dim dp As New DateValuePropertyInfo With
            {
                .Name = "AddedOn",
                .ColumnName = "ADDDATE",
                .Type = GetType(Date),
                .PropertyType = PropertyTypeEnum.DataProperty,
                .Caption = "Added On",
                .Description = "Added On",
                .IsValueType = True,
                .IsRequired = True,
                .Unicode = False,
                .KeyPosition = 0,
                .AccessModifier = AccessModifiers.ReadWrite,
                .DefaultValue = Date.Now
            }
            sch.Add(dp)
            ' ChangedBy maps to MODOPER, is optional and is limited to 20 characters like AddedBy.
            sp = New StringValuePropertyInfo With
            {
                .Name = "ChangedBy",
                .ColumnName = "MODOPER",
                .Type = GetType(String),
                .PropertyType = PropertyTypeEnum.DataProperty,
                .Caption = "Modified By",
                .Description = "Modified By",
                .IsValueType = True,
                .IsRequired = False,
                .Unicode = False,
                .KeyPosition = 0,
                .AccessModifier = AccessModifiers.ReadWrite,
                .MaxLength = 20
            }
            sch.Add(sp)
            ' ChangedOn maps to MODDATE, is optional and has no default, in contrast with AddedOn.
            dp = New DateValuePropertyInfo With
            {
                .Name = "ChangedOn",
                .ColumnName = "MODDATE",
                .Type = GetType(Date),
                .PropertyType = PropertyTypeEnum.DataProperty,
                .Caption = "Modified On",
                .Description = "Modified On",
                .IsValueType = True,
                .IsRequired = False,
                .Unicode = False,
                .KeyPosition = 0,
                .AccessModifier = AccessModifiers.ReadWrite
            }
            sch.Add(dp)
            ' ConcurrencyId is required, defaults to 0 and shares the 0 through 999999999999 range
            ' of the key columns, but it is not part of the key.
            namp = New LongValuePropertyInfo With
            {
                .Name = "ConcurrencyId",
                .ColumnName = "CONCURRENCY_ID",
                .Type = GetType(Long),
                .PropertyType = PropertyTypeEnum.DataProperty,
                .Caption = "Concurrency Id",
                .Description = "Concurrency Id",
                .IsValueType = True,
                .IsRequired = True,
                .Unicode = False,
                .KeyPosition = 0,
                .AccessModifier = AccessModifiers.ReadWrite,
                .DefaultValue = 0,
                .MinValue = 0,
                .MaxValue = 999999999999
            }
            sch.Add(namp)

            ' SkillCategory is a code property of type AppSubcode, stored in SKILL_CATEGORY.
            Dim cdp As New CodePropertyInfo With
            {
                .Name = "SkillCategory",
                .ColumnName = "SKILL_CATEGORY",
                .Type = GetType(AppSubcode),
                .PropertyType = PropertyTypeEnum.CodeProperty,
                .Caption = "Skill Category",
                .Description = "Skill Category",
                .IsValueType = True,
                .IsRequired = False,
                .Unicode = False,
                .KeyPosition = 0,
                .AccessModifier = AccessModifiers.ReadWrite
            }
            ' Three parameters define its code lookup: Subsystem "USR" and Type
            ' "SKILL_ASSESSMENTS" carry False as their third argument, and Code "SKILL_ASSESSMENT"
            ' carries True.
            cdp.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
            cdp.Parameters.Add(New CodeParameter("Type", "SKILL_ASSESSMENTS", False))
            cdp.Parameters.Add(New CodeParameter("Code", "SKILL_ASSESSMENT", True))
            sch.Add(cdp)
            ' SkillAssessment is a code property of type AppCode; it uses the same Subsystem and
            ' Type parameters as SkillCategory but has no Code parameter.
            cdp = New CodePropertyInfo With
            {
                .Name = "SkillAssessment",
                .ColumnName = "SKILL_ASSESSMENT",
                .Type = GetType(AppCode),
                .PropertyType = PropertyTypeEnum.CodeProperty,
                .Caption = "Skill Assessment",
                .Description = "Skill Assessment",
                .IsValueType = True,
                .IsRequired = False,
                .Unicode = False,
                .KeyPosition = 0,
                .AccessModifier = AccessModifiers.ReadWrite
            }
            cdp.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
            cdp.Parameters.Add(New CodeParameter("Type", "SKILL_ASSESSMENTS", False))
            sch.Add(cdp)
            ' SkillName is optional plain text of up to 255 characters.
            sp = New StringValuePropertyInfo With
            {
                .Name = "SkillName",
                .ColumnName = "SKILL_NAME",
                .Type = GetType(String),
                .PropertyType = PropertyTypeEnum.DataProperty,
                .Caption = "Skill Name",
                .Description = "Skill Name",
                .IsValueType = True,
                .IsRequired = False,
                .Unicode = False,
                .KeyPosition = 0,
                .AccessModifier = AccessModifiers.ReadWrite,
                .MaxLength = 255
            }
            sch.Add(sp)
            ' The schema takes effect only once it is added to Schemas; properties added to sch
            ' after this line would not be covered by this step.
            Schemas.Add(sch)

        End Sub

#End Region

#Region "Property Descriptors"

        ''' <summary>
        ''' Finds the concrete item type mapped to the item interface and asks it for its public
        ''' static PropertyDescriptors method, searching base classes as well through
        ''' FlattenHierarchy.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim APIType As Type, mi As Reflection.MethodInfo

            APIType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSklGroupSkill))
            ' The BindingFlags values are distinct single flags, so adding them gives the same
            ' result as combining them with Or.
            mi = APIType.GetMethod("PropertyDescriptors", CType(Reflection.BindingFlags.Static + _
                                  Reflection.BindingFlags.Public + Reflection.BindingFlags.FlattenHierarchy, Reflection.BindingFlags))

            ' When the item type defines no such method, the descriptors come from
            ' TypeDescriptor.GetProperties on that type; otherwise the static method is invoked
            ' with no instance and no arguments.
            If mi Is Nothing Then
                Return System.ComponentModel.TypeDescriptor.GetProperties(APIType)
            Else
                Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function

#End Region

    End Class

    ''' <summary>
    ''' Single group-skill entry whose values live in the base BusinessObject's storage and are read
    ''' and written by schema property name.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSklGroupSkill
        Inherits BusinessObject
        Implements IUserDefinedSklGroupSkill

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Passes Nothing typed as DataRow so that the (Container, Row) base constructor is chosen,
        ''' creating an item with no source row.
        ''' </summary>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container, CType(Nothing, DataRow))
        End Sub

        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region


#Region "Interface Properties"

        ''' <summary>
        ''' Key property; CType turns a Nothing result from Getter into 0.
        ''' </summary>
        Public Overridable Property GroupId() As Long Implements IUserDefinedSklGroupSkill.GroupId
            Get
                Return CType(Getter("GroupId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("GroupId", Value)
            End Set
        End Property

        Public Overridable Property TrackId() As Long Implements IUserDefinedSklGroupSkill.TrackId
            Get
                Return CType(Getter("TrackId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("TrackId", Value)
            End Set
        End Property

        Public Overridable Property SkillId() As Long Implements IUserDefinedSklGroupSkill.SkillId
            Get
                Return CType(Getter("SkillId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("SkillId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag read through Getter; a Nothing result converts to False.
        ''' </summary>
        Public Overridable Property ActiveFlag() As Boolean Implements IUserDefinedSklGroupSkill.ActiveFlag
            Get
                Return CType(Getter("ActiveFlag"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Setter("ActiveFlag", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedSklGroupSkill.AddedBy
            Get
                Return CType(Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        ''' <summary>
        ''' Set by CreateNew when an item is created through the collection; a Nothing result from
        ''' Getter converts to the default Date value.
        ''' </summary>
        Public Overridable Property AddedOn() As System.DateTime Implements IUserDefinedSklGroupSkill.AddedOn
            Get
                Return CType(Getter("AddedOn"), Date)
            End Get
            Set(ByVal Value As System.DateTime)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedSklGroupSkill.ChangedBy
            Get
                Return CType(Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedSklGroupSkill.ChangedOn
            Get
                Return CType(Getter("ChangedOn"), Date)
            End Get
            Set(ByVal Value As System.DateTime)
                Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' Read and written like the other Long properties, through Getter and Setter under the
        ''' name "ConcurrencyId".
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSklGroupSkill.ConcurrencyId
            Get
                Return CType(Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Holds the whole code object; the SkillCategoryString property below works with only its
        ''' Code text.
        ''' </summary>
        Public Overridable Property SkillCategory() As ICode Implements IUserDefinedSklGroupSkill.SkillCategory
            Get
                Return CType(Getter("SkillCategory"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("SkillCategory", Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter returns String.Empty when no category object is present, otherwise its Code.
        ''' </summary>
        Public Overridable Property SkillCategoryString() As String Implements IUserDefinedSklGroupSkill.SkillCategoryString
            Get
                Dim obj As ICode
                obj = CType(Getter("SkillCategory"), ICode)
                If obj Is Nothing Then Return String.Empty
                Return obj.Code
            End Get
            Set(ByVal Value As String)
                ' Finds the matching entry in the list of the current SkillCategory object and
                ' stores it as a code object, so a category object must already be present before
                ' this setter is used.
                Me.SkillCategory = Me.SkillCategory.List.Item(Value).ToCodeObject
            End Set
        End Property

        Public Overridable Property SkillAssessment() As ICode Implements IUserDefinedSklGroupSkill.SkillAssessment
            Get
                Return CType(Getter("SkillAssessment"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("SkillAssessment", Value)
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as SkillCategoryString, applied to SkillAssessment: the getter gives
        ''' String.Empty when no code object is present.
        ''' </summary>
        Public Overridable Property SkillAssessmentString() As String Implements IUserDefinedSklGroupSkill.SkillAssessmentString
            Get
                Dim obj As ICode
                obj = CType(Getter("SkillAssessment"), ICode)
                If obj Is Nothing Then Return String.Empty
                Return obj.Code
            End Get
            Set(ByVal Value As String)
                ' Looks Value up in the current SkillAssessment's list, so this setter also needs
                ' an existing code object to read the list from.
                Me.SkillAssessment = Me.SkillAssessment.List.Item(Value).ToCodeObject()
            End Set
        End Property

        ''' <summary>
        ''' Plain text read and written under "SkillName", which the schema limits to 255
        ''' characters.
        ''' </summary>
        Public Overridable Property SkillName() As String Implements IUserDefinedSklGroupSkill.SkillName
            Get
                Return CType(Getter("SkillName"), String)
            End Get
            Set(ByVal Value As String)
                Setter("SkillName", Value)
            End Set
        End Property

#End Region

    End Class

End Namespace

' Defines a skill-link collection class and its item class, backed by the USR_SKL_SKILL_LINK table
' whose composite key is TrackId, SkillId and LinkId. The collection resolves the concrete list
' and item types through [Global].App, builds one schema describing every column, and loads rows
' by filtering on all three key values before calling the base Fill. New items come from the base
' factory and have AddedOn stamped when they are created. The item class keeps no fields of its
' own: each property reads and writes through Getter and Setter under the same name its schema
' entry declares.
Imports T=CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports System.Collections.Generic

Namespace UserDefinedInfo
#Region "UserDefinedSklSkillLinks"
    ''' <summary>
    ''' Typed wrapper over BusinessObjectCollection that narrows Item, Add, AddNew, CreateNew and
    ''' Remove to IUserDefinedSklSkillLink and supplies the table schema.
    ''' </summary>
    <System.Serializable()> Public Class UserDefinedSklSkillLinks
        Inherits CALNENIX.API.Core.BusinessObjectCollection
        Implements IUserDefinedSklSkillLinks
        'Constructors
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Passes the organisation and organisation unit straight to the base collection.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        ''' <summary>
        ''' Builds the collection under a given name as a child of ParentObject; a non-empty name
        ''' here is kept by InitializeClass.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As T.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        ''' <summary>
        ''' Serialization constructor; the base class restores the collection's state from info.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Protected Overrides Sub InitializeClass()
            ' The default name applies only when no name was already set, so a name given through
            ' the Name/ParentObject constructor survives.
            If Name.Length = 0 Then Name = "UserDefinedSklSkillLinks"
            CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(IUserDefinedSklSkillLinks)
            ' The concrete list and item types come from the application's interface-to-type
            ' mapping rather than from this class, so a registered subclass can take their place.
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedSklSkillLink)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub
        'Properties
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklSkillLink Implements IUserDefinedSklSkillLinks.Item
            Get
                ' An index outside 0 to Count-1 returns Nothing instead of throwing; with 3 items,
                ' indexes -1 and 3 both give Nothing, and callers must check for it.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return DirectCast(MyBase.Item(nIndex), IUserDefinedSklSkillLink)
                Else
                    Return Nothing
                End If
            End Get
        End Property
        'Methods
        Public Overridable Overloads Sub Fill(ByVal TrackId As Long, ByVal SkillId As Long, ByVal LinkId As Long) Implements IUserDefinedSklSkillLinks.Fill
            ' Clearing the filter first stops criteria from an earlier Fill adding to these three.
            Filter.Reset()
            Filter.Add("TrackId", CStr(TrackId))
            Filter.Add("SkillId", CStr(SkillId))
            Filter.Add("LinkId", CStr(LinkId))
            ' The parameterless base Fill runs with the key filter just built; for example,
            ' Fill(7, 12, 3) loads rows where TrackId is "7", SkillId is "12" and LinkId is "3".
            Fill()
        End Sub
        Public Overridable Shadows Function Add(ByVal Item As IUserDefinedSklSkillLink) As Integer Implements IUserDefinedSklSkillLinks.Add
            MyBase.Add(Item)
            ' The returned index assumes the base Add appends at the end: with 2 items before the
            ' call, Count becomes 3 and the method returns 2.
            Return Me.Count - 1
        End Function
        Public Overridable Shadows Function AddNew() As IUserDefinedSklSkillLink Implements IUserDefinedSklSkillLinks.AddNew
            ' Creates the item, appends it, then reads it back through the index Add returned, so
            ' the caller receives the same object now held in the collection.
            Return Me(Add(CreateNew))
        End Function
        Public Shadows Function CreateNew() As IUserDefinedSklSkillLink Implements IUserDefinedSklSkillLinks.CreateNew
            ' The base factory builds the item; the cast requires the type registered for
            ' IUserDefinedSklSkillLink to implement that interface.
            Dim newItem As IUserDefinedSklSkillLink = DirectCast(MyBase.BaseCreateNew, IUserDefinedSklSkillLink)
            ' Stamping the time here gives every new item its own creation time rather than the
            ' single schema default.
            newItem.AddedOn = Date.Now
            Return newItem
        End Function
        Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedSklSkillLink) Implements IUserDefinedSklSkillLinks.Remove
            MyBase.Remove(Item)
        End Sub
        ''' <summary>
        ''' Builds one schema listing every column with its property name, column name, type, limits
        ''' and key position, then registers it in Schemas.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim addedByInfo As T.StringValuePropertyInfo
            Dim addedOnInfo As T.DateValuePropertyInfo
            Dim changedByInfo As T.StringValuePropertyInfo
            Dim changedOnInfo As T.DateValuePropertyInfo
            Dim concurrencyIdInfo As T.LongValuePropertyInfo
            Dim descriptionInfo As T.StringValuePropertyInfo
            Dim linkIdInfo As T.LongValuePropertyInfo
            Dim linkInfo As T.StringValuePropertyInfo
            Dim linkTypeInfo As T.CodePropertyInfo
            Dim theSchema As T.ISchema = New T.Schema
            ' The schema is named after _ListInterface, so InitializeClass must have run before
            ' this method or the lookup of FullName fails.
            theSchema.Name = _ListInterface.FullName
            theSchema.ItemCaption = "Skill Link"
            theSchema.TableName = "USR_SKL_SKILL_LINK"
            theSchema.DatabaseObjectType = T.DatabaseObjectTypeEnum.Table
            Dim skillIdInfo As T.LongValuePropertyInfo
            Dim trackIdInfo As New T.LongValuePropertyInfo
            With trackIdInfo
                .Name = "TrackId"
                .ColumnName = "TRACK_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Track Id"
                .Description = "Track Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' TrackId, SkillId and LinkId take key positions 1, 2 and 3, giving the order of
                ' the composite key; every non-key column here uses 0.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                ' Key and count values are limited to 0 through 999999999999, twelve nines, and
                ' default to 0.
                .MaxValue = 999999999999
            End With
            theSchema.Add(trackIdInfo)
            skillIdInfo = New T.LongValuePropertyInfo
            With skillIdInfo
                .Name = "SkillId"
                .ColumnName = "SKILL_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Skill Id"
                .Description = "Skill Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            theSchema.Add(skillIdInfo)
            linkIdInfo = New T.LongValuePropertyInfo
            With linkIdInfo
                .Name = "LinkId"
                .ColumnName = "LINK_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Link Id"
                .Description = "Link Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = AccessModifiers.Public
                ' LinkId is the only auto-numbered column, so the third key part is expected to be
                ' assigned rather than supplied when an item is added.
                .IsAutoNumbered = True
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            theSchema.Add(linkIdInfo)
            linkTypeInfo = New T.CodePropertyInfo
            With linkTypeInfo
                .Name = "LinkType"
                .ColumnName = "LINK_TYPE"
                ' LinkType is stored as a code object rather than a plain value.
                .Type = GetType(T.AppCode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Link Type"
                .Description = "Link Type"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' The two parameters pick which code list LinkType draws from: subsystem USR, type
                ' SKILL_LINK_TYPE.
                .Parameters.Add(New T.CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New T.CodeParameter("Type", "SKILL_LINK_TYPE", False))
            End With
            theSchema.Add(linkTypeInfo)
            descriptionInfo = New T.StringValuePropertyInfo
            With descriptionInfo
                .Name = "Description"
                .ColumnName = "DESCRIPTION"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Description"
                .Description = "Description"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' Description and Link both allow at most 255 characters and are optional.
                .MaxLength = 255
            End With
            theSchema.Add(descriptionInfo)
            linkInfo = New T.StringValuePropertyInfo
            With linkInfo
                .Name = "Link"
                .ColumnName = "LINK"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Link"
                .Description = "Link"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 255
            End With
            theSchema.Add(linkInfo)
            addedByInfo = New T.StringValuePropertyInfo
            With addedByInfo
                .Name = "AddedBy"
                ' Audit columns map to ADDOPER, ADDDATE, MODOPER and MODDATE; the property names
                ' differ from the column names, so Getter and Setter use the Name values, not
                ' these.
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' AddedBy is required and limited to 20 characters, while ChangedBy below has the
                ' same limit but is optional.
                .MaxLength = 20
            End With
            theSchema.Add(addedByInfo)
            addedOnInfo = New T.DateValuePropertyInfo
            With addedOnInfo
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' Date.Now is read once when this schema is built, so CreateNew sets AddedOn to the
                ' time each item is created.
                .DefaultValue = Date.Now
            End With
            theSchema.Add(addedOnInfo)
            changedByInfo = New T.StringValuePropertyInfo
            With changedByInfo
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20
            End With
            theSchema.Add(changedByInfo)
            changedOnInfo = New T.DateValuePropertyInfo
            With changedOnInfo
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            theSchema.Add(changedOnInfo)
            concurrencyIdInfo = New T.LongValuePropertyInfo
            With concurrencyIdInfo
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                ' ConcurrencyId is required and starts at 0.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            theSchema.Add(concurrencyIdInfo)
            ' Only this one schema is added, so every property the item class reads must appear
            ' above under the same Name.
            Schemas.Add(theSchema)
        End Sub
        ''' <summary>
        ''' Shared so property descriptors can be had without an instance, for example to bind
        ''' columns before any rows load.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim theMethod As System.Reflection.MethodInfo
            Dim theType As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSklSkillLink))
            ' FlattenHierarchy lets a public static PropertyDescriptors method declared on a base
            ' class of the item type be found as well.
            theMethod = theType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
            If theMethod Is Nothing Then
                ' With no such method, the descriptors come from standard type reflection over the
                ' concrete item type.
                Return System.ComponentModel.TypeDescriptor.GetProperties(theType)
            Else
                ' The method is static and takes no arguments, so it is invoked with no target and
                ' no argument list.
                Return DirectCast(theMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function
    End Class
#End Region
#Region "UserDefinedSklSkillLink"
    ''' <summary>
    ''' Business object for one skill link; all values live in the base object's storage and are
    ''' reached by schema property name.
    ''' </summary>
    <System.Serializable()> Public Class UserDefinedSklSkillLink
        Inherits CALNENIX.API.Core.BusinessObject
        Implements IUserDefinedSklSkillLink
        'Constructors
        Public Sub New()
        End Sub
        Public Sub New(ByVal Container As T.IBusinessObjectCollection)
            ' Passing Nothing for the row creates an item bound to the container but not yet
            ' loaded from a data row.
            MyBase.New(Container, Nothing)
        End Sub
        Public Sub New(ByVal Container As T.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            ' Used when loading, so the item's values come from the given data row.
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As T.ISchema)
            ' Builds a standalone item from a schema, with no container.
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        'Properties
        Public Overridable Property TrackId() As Long Implements IUserDefinedSklSkillLink.TrackId
            Get
                ' The string passed to Getter and Setter must match the schema's Name exactly; a
                ' mismatch would reach a property the schema never defined.
                Return Getter("TrackId")
            End Get
            Set(ByVal Value As Long)
                Setter("TrackId", Value)
            End Set
        End Property
        Public Overridable Property SkillId() As Long Implements IUserDefinedSklSkillLink.SkillId
            Get
                Return Getter("SkillId")
            End Get
            Set(ByVal Value As Long)
                Setter("SkillId", Value)
            End Set
        End Property
        Public Overridable Property LinkId() As Long Implements IUserDefinedSklSkillLink.LinkId
            Get
                Return Getter("LinkId")
            End Get
            Set(ByVal Value As Long)
                Setter("LinkId", Value)
            End Set
        End Property
        Public Overridable Property LinkType() As T.ICode Implements IUserDefinedSklSkillLink.LinkType
            Get
                Return Getter("LinkType")
            End Get
            Set(ByVal Value As T.ICode)
                Setter("LinkType", Value)
            End Set
        End Property
        Public Overridable Property LinkTypeString() As String Implements IUserDefinedSklSkillLink.LinkTypeString
            Get
                ' The code object itself is read, not LinkType, and its Code string is returned;
                ' an unset link type gives an empty string instead of Nothing.
                Dim theObj As T.ICode = Getter("LinkType")
                If theObj Is Nothing Then
                    Return String.Empty
                Else
                    Return theObj.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' The string is looked up in the code list reached through the current LinkType
                ' value, and the resulting code object is assigned through the LinkType property
                ' so it goes through Setter.
                LinkType = LinkType.List(Value).ToCodeObject
            End Set
        End Property
        Public Overridable Property Description() As String Implements IUserDefinedSklSkillLink.Description
            Get
                Return Getter("Description")
            End Get
            Set(ByVal Value As String)
                Setter("Description", Value)
            End Set
        End Property
        Public Overridable Property Link() As String Implements IUserDefinedSklSkillLink.Link
            Get
                Return Getter("Link")
            End Get
            Set(ByVal Value As String)
                Setter("Link", Value)
            End Set
        End Property
        Public Overridable Property AddedBy() As String Implements IUserDefinedSklSkillLink.AddedBy
            Get
                Return Getter("AddedBy")
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property
        Public Overridable Property AddedOn() As Date Implements IUserDefinedSklSkillLink.AddedOn
            Get
                ' AddedOn holds the creation time set by CreateNew unless a caller overwrites it.
                Return Getter("AddedOn")
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property
        Public Overridable Property ChangedBy() As String Implements IUserDefinedSklSkillLink.ChangedBy
            Get
                Return Getter("ChangedBy")
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property
        Public Overridable Property ChangedOn() As Date Implements IUserDefinedSklSkillLink.ChangedOn
            Get
                Return Getter("ChangedOn")
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSklSkillLink.ConcurrencyId
            Get
                ' ConcurrencyId is stored like any other column; the class itself never changes
                ' it.
                Return Getter("ConcurrencyId")
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property
    End Class
#End Region
End Namespace

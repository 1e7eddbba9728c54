' Holds a list of special-project tasks and describes their table layout to the base
' BusinessObjectCollection. InitializeClass names the list and resolves its interface and
' implementation types. InitializeSchema then registers one column entry per item property, giving
' each its database column, key position, limits and defaults. Tasks are loaded through Fill,
' which narrows the filter to one ProjectId and TaskId pair before loading. They are created
' through AddNew, which goes through CreateNew to stamp AddedOn and then appends the item.
' PropertyDescriptors gives binding code the item's property list without needing an instance.
Imports System.Collections.Generic
Imports System.Linq
Imports CALNENIX.API.Core
Imports System.Reflection
Imports CALNENIX.Enumerations
Imports System.ComponentModel
Namespace UserDefinedInfo
#Region "Class UserDefinedPelvinexSpecTasks"

''' <summary>
''' Collection of special-project tasks stored in USR_PELVINEX_SPEC_TASK. A row is identified by
''' ProjectId and TaskId together, as set by the key positions in InitializeSchema.
''' </summary>
<Serializable()> _
Public Class UserDefinedPelvinexSpecTasks
    Inherits BusinessObjectCollection
    Implements IUserDefinedPelvinexSpecTasks

#Region " Constructors "

    '------------------------------------------------------------------------
    Public Sub New()
        MyBase.New()
    End Sub
    '------------------------------------------------------------------------
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub
    '------------------------------------------------------------------------
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub
    '------------------------------------------------------------------------
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

    ''' <summary>
    ''' InitializeSchema reads _ListInterface for the schema name, so this method has to run before
    ''' it. Otherwise Schema.Name would be read from Nothing.
    ''' </summary>
    Protected Overloads Overrides Sub InitializeClass()
        ' A default name is filled in only when none is set, so a name passed to the
        ' Name/ParentObject constructor is kept.
        If Me.Name.Length = 0 Then Me.Name = "UserDefinedPelvinexSpecTasks"
        CALNENIXNamespace = Enumerations.NamespaceEnum.User_UserDefinedInfo ' 33 
        _ListInterface = GetType(IUserDefinedPelvinexSpecTasks)
        ' The concrete list and item types are looked up from their interfaces through App rather
        ' than fixed to these classes.
        _ListType = App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedPelvinexSpecTask)
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub
    '------------------------------------------------------------------------------
    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexSpecTask Implements IUserDefinedPelvinexSpecTasks.Item
        Get
            ' Out-of-range indexes return Nothing instead of throwing. With three items, indexes 0
            ' to 2 return items, while -1 and 3 both return Nothing. A stored item that does not
            ' implement the interface would make the CType throw InvalidCastException.
            If nIndex >= 0 And nIndex < Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedPelvinexSpecTask)
            Else
                Return Nothing
            End If
        End Get
    End Property

    '------------------------------------------------------------------------------
    Public Overridable Overloads Sub Fill(ByVal ProjectId As Long, ByVal TaskId As Long) Implements IUserDefinedPelvinexSpecTasks.Fill
        ' Reset runs first so that only the two criteria added here make up the filter. Both key
        ' values are passed as text, so Fill(12, 3) filters on ProjectId "12" and TaskId "3".
        Me.Filter.Reset()
        Me.Filter.Add("ProjectId", CStr(ProjectId))
        Me.Filter.Add("TaskId", CStr(TaskId))
        ' This calls the parameterless Fill overload, which uses the filter just built. Because
        ' ProjectId and TaskId together form the key, this targets a single task rather than every
        ' task of a project.
        Me.Fill()
    End Sub
    '------------------------------------------------------------------------------
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedPelvinexSpecTask) As Integer Implements IUserDefinedPelvinexSpecTasks.Add
        MyBase.Add(Item)
        ' The method returns Count - 1 after the base add, which is the new item's index as long
        ' as the base appends at the end of the list. AddNew relies on this index.
        Return Me.Count - 1
    End Function
    '--------------------------------------------------------------------------------------------------
    Public Overridable Shadows Function AddNew() As IUserDefinedPelvinexSpecTask Implements IUserDefinedPelvinexSpecTasks.AddNew
        ' CreateNew runs first, so AddedOn is stamped before the item joins the list. The index
        ' that Add returns then goes through the default Item property, which returns the stored
        ' item typed as the interface.
        Return Me(Me.Add(Me.CreateNew))
    End Function
    '------------------------------------------------------------------------------
    Public Shadows Function CreateNew() As IUserDefinedPelvinexSpecTask Implements IUserDefinedPelvinexSpecTasks.CreateNew
        ' Shadows hides the base CreateNew so callers get a typed item. The cast throws
        ' InvalidCastException if the instance from BaseCreateNew does not implement the
        ' interface.
        Dim NewItem As IUserDefinedPelvinexSpecTask = CType(MyBase.BaseCreateNew, IUserDefinedPelvinexSpecTask)
        ' Every new item gets the local clock time of its creation, whatever default the schema
        ' holds. Date.Now is local time, not UTC.
        NewItem.AddedOn = Date.Now
        Return NewItem
    End Function
    '------------------------------------------------------------------------------
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedPelvinexSpecTask) Implements IUserDefinedPelvinexSpecTasks.Remove
        ' This only forwards to the base, so that the interface's typed Remove is implemented.
        MyBase.Remove(Item)
    End Sub
    ''' <summary>
    ''' Builds the column map for USR_PELVINEX_SPEC_TASK. Each Name must match the string the item
    ''' class passes to Getter and Setter. KeyPosition 0 marks a column outside the key.
    ''' </summary>
    Protected Overloads Overrides Sub InitializeSchema()
        Dim Schema As ISchema = New Schema
        Schema.Name = _ListInterface.FullName
        Schema.ItemCaption = "Pelvinex Special Project Task"
        Schema.TableName = "USR_PELVINEX_SPEC_TASK"
        Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        Dim ProjectIdProperty As New LongValuePropertyInfo
        With ProjectIdProperty
            .Name = "ProjectId"
            .ColumnName = "PROJECT_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Project Id"
            .Description = "Project Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 1
            .AccessModifier = AccessModifiers.Public
            .DefaultValue = 0
            .MinValue = 0
            ' The range 0 to 999999999999 declares ids of up to twelve digits and no negative ids,
            ' well inside the limits of Long.
            .MaxValue = 999999999999
        End With
        Schema.Add(ProjectIdProperty)

        Dim TaskIdProperty As New LongValuePropertyInfo
        With TaskIdProperty
            .Name = "TaskId"
            .ColumnName = "TASK_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Task Id"
            .Description = "Task Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = AccessModifiers.Public
            ' TaskId is the only column marked auto-numbered. ProjectId, the first key part,
            ' carries no such flag.
            .IsAutoNumbered = True
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        Schema.Add(TaskIdProperty)

        Dim TaskProperty As New StringValuePropertyInfo
        With TaskProperty
            .Name = "Task"
            .ColumnName = "TASK"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Task"
            .Description = "Task"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            ' MaxLength sets the declared text limit: 50 for Task, 255 for Note and 20 for the two
            ' user-name columns.
            .MaxLength = 50
        End With
        Schema.Add(TaskProperty)

        Dim DateCompleteProperty As New DateValuePropertyInfo
        With DateCompleteProperty
            .Name = "DateComplete"
            .ColumnName = "DATE_COMPLETE"
            .Type = GetType(Date)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Date Complete"
            .Description = "Date Complete"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
        End With
        Schema.Add(DateCompleteProperty)

        Dim NoteProperty As New StringValuePropertyInfo
        With NoteProperty
            .Name = "Note"
            .ColumnName = "NOTE"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Note"
            .Description = "Note"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            .MaxLength = 255
        End With
        Schema.Add(NoteProperty)

        Dim AddedByProperty As New StringValuePropertyInfo
        With AddedByProperty
            .Name = "AddedBy"
            ' From here on, property names and column names differ (AddedBy maps to ADDOPER,
            ' ChangedOn to MODDATE), so any lookup must go through this map rather than assume
            ' matching names.
            .ColumnName = "ADDOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            .MaxLength = 20
        End With
        Schema.Add(AddedByProperty)

        Dim AddedOnProperty As New DateValuePropertyInfo
        With AddedOnProperty
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(Date)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to the
            ' time each task is created.
            .DefaultValue = Date.Now
        End With
        Schema.Add(AddedOnProperty)

        Dim ChangedByProperty As New StringValuePropertyInfo
        With ChangedByProperty
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            .MaxLength = 20
        End With
        Schema.Add(ChangedByProperty)

        Dim ChangedOnProperty As New DateValuePropertyInfo
        With ChangedOnProperty
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(Date)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
        End With
        Schema.Add(ChangedOnProperty)

        Dim ConcurrencyIdProperty As New LongValuePropertyInfo
        With ConcurrencyIdProperty
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Public
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        Schema.Add(ConcurrencyIdProperty)

        ' The schema is registered only after every column has been added, so the collection is
        ' given the schema with all its columns in place.
        Me.Schemas.Add(Schema)
    End Sub
    '------------------------------------------------------------------------------
    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
        Dim DescriptorsMethod As MethodInfo
        ' The method is Shared, so it works without an instance. It resolves the item type through
        ' App the same way InitializeClass does.
        Dim ItemType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedPelvinexSpecTask))
        ' FlattenHierarchy lets the search also find a public static PropertyDescriptors declared
        ' on a base class of the item type.
        DescriptorsMethod = ItemType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
        If DescriptorsMethod Is Nothing Then
            ' If no such method exists, the code falls back to the standard TypeDescriptor list of
            ' the item type's properties.
            Return TypeDescriptor.GetProperties(ItemType)
        Else
            ' The method is invoked with no target and no arguments, as a static parameterless
            ' method, and its result is cast to PropertyDescriptorCollection.
            Return CType(DescriptorsMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End If
    End Function
   
End Class

#End Region

End Namespace

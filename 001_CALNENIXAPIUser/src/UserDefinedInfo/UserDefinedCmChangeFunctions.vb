' Maps change-function records to the USR_CM_CHANGE_FUNCTION table as a typed collection on top of
' BusinessObjectCollection. InitializeClass records the list and item interfaces and resolves
' their concrete types through [Global].App. InitializeSchema then uses those types to build one
' schema. The schema lists every column with its limits and defaults, plus seven child collections
' joined on ChangeId. Fill(ChangeId) narrows the inherited Filter to one change before running the
' base Fill, and AddNew chains CreateNew, Add and the indexer so a new record arrives already in
' the list.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

  ''' <summary>
  ''' Marked Serializable so the collection can go through .NET serialization; the SerializationInfo
  ''' constructor below is the matching path for reading it back.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedCmChangeFunctions
    Inherits BusinessObjectCollection
    Implements IUserDefinedCmChangeFunctions

#Region " Constructors "

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Forwards the organisation and organisation-unit identifiers to the base class, which keeps
    ''' them; nothing here reads them.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Forwards a name and owning object to the base. When the name is empty, InitializeClass later
    ''' replaces it with the class name.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Deserialization constructor with the standard (SerializationInfo, StreamingContext) shape;
    ''' all restoring of state is left to the base.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " IList Interface Property "

    'Default property for the IList
    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCmChangeFunction Implements IUserDefinedCmChangeFunctions.Item
      Get
        ' The indexer returns Nothing for an index out of range instead of throwing. With 3 items,
        ' indexes 0 to 2 return items, while 3 or -1 return Nothing, so callers must check the
        ' result.
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          ' The base indexer returns an untyped item; the cast gives callers the interface type
          ' without needing to know the concrete class.
          Return CType(MyBase.Item(nIndex), IUserDefinedCmChangeFunction)
        Else
          Return Nothing
        End If
      End Get
    End Property

#End Region

#Region " IBusinessObject Interface Methods "

#End Region

#Region " IBusinessObjectCollection Interface Methods "

    ''' <summary>
    ''' Loads only the rows of one change: the criterion is set on the inherited Filter and then the
    ''' parameterless Fill runs the query with it.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal ChangeId As Long) Implements IUserDefinedCmChangeFunctions.Fill
      ' Reset runs before Add so that no criterion left from an earlier Fill is combined with this
      ' ChangeId.
      Filter.Reset()
      ' The filter takes string values, so the Long is converted with CStr; ChangeId 42 is added
      ' as "42".
      Filter.Add("ChangeId", CStr(ChangeId))

      Fill()
    End Sub

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCmChangeFunction) As Integer Implements IUserDefinedCmChangeFunctions.Add
      MyBase.Add(Item)
      ' Count - 1 is returned as the index of the item just added. For example, with two items
      ' before the call, Count becomes 3 and 2 is returned. This holds only when MyBase.Add
      ' appends at the end.
      Return (Count - 1)
    End Function

    Public Overridable Overloads Function AddNew() As IUserDefinedCmChangeFunction Implements IUserDefinedCmChangeFunctions.AddNew
      ' Reads inside out: CreateNew builds the record, Add appends it and returns its index, and
      ' the indexer fetches it back by that index.
      Return Item(Add(CreateNew()))
    End Function

    Public Overloads Function CreateNew() As IUserDefinedCmChangeFunction Implements IUserDefinedCmChangeFunctions.CreateNew
      ' BaseCreateNew builds the new item from the type state that InitializeClass set up; the
      ' cast narrows it to this collection's item interface.
      Dim newItem As IUserDefinedCmChangeFunction = CType(MyBase.BaseCreateNew(), IUserDefinedCmChangeFunction)
      ' Stamps the creation time on the object itself, so AddedOn holds the moment this call ran
      ' rather than the schema's stored default.
      newItem.AddedOn = System.DateTime.Now
      Return newItem
    End Function

    ''' <summary>
    ''' Shadows hides the base Remove by name, so callers holding this class see only this typed
    ''' overload. Overridable still lets subclasses replace it.
    ''' </summary>
    Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedCmChangeFunction) Implements IUserDefinedCmChangeFunctions.Remove
      MyBase.Remove(Item)
    End Sub

#End Region

#Region " ILoadSave Interface Methods "

#End Region

#Region " Functions "

#End Region

#Region " Sub New() "

#End Region

#Region " Initialization and Clean up Methods "

    Protected Overrides Sub InitializeClass()
      ' Supplies a default name only when none was given, so a name passed to the (Name,
      ' ParentObject) constructor is kept.
      If Name.Length = 0 Then Name = "UserDefinedCmChangeFunctions"
      Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.SystemManagement
      ' _ListInterface must be set before InitializeSchema runs, because the schema's Name is read
      ' from _ListInterface.FullName.
      _ListInterface = GetType(IUserDefinedCmChangeFunctions)
      ' The concrete class is looked up from the interface at run time rather than named here, so
      ' this collection never refers to the implementing type directly.
      _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedCmChangeFunction)
      ' The item interface and type resolved here are what CreateNew and PropertyDescriptors rely
      ' on to build and describe items.
      _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub

#End Region

#Region " IOwnableInterface Methods "

    ''' <summary>
    ''' Builds the single schema for this collection. Each property entry ties a property name to a
    ''' column and sets its caption, whether it is required, and its limits. Entries are added to s
    ''' one by one, and s is registered with the base only at the end.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim s As ISchema
      s = New Schema
      With s
        ' The schema is named after the list interface's full name, not after the table.
        .Name = _ListInterface.FullName
        .ItemCaption = "Change Function"
        .TableName = "USR_CM_CHANGE_FUNCTION"
        .DatabaseObjectType = DatabaseObjectTypeEnum.Table
      End With

      Dim changeIdInfo As LongValuePropertyInfo
      changeIdInfo = New LongValuePropertyInfo
      With changeIdInfo
        .Name = "ChangeId"
        .ColumnName = "CHANGE_ID"
        .Type = GetType(Long)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Change Id"
        .Description = "Change Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' ChangeId is the only entry with a nonzero KeyPosition, so it alone makes up the key. It
        ' is also auto-numbered and defaults to 0.
        .KeyPosition = 1
        .AccessModifier = AccessModifiers.Friend
        .IsAutoNumbered = True
        .DefaultValue = 0
        .MinValue = 0
        ' The bound has twelve digits, which is past the Integer range, so the column is typed as
        ' Long.
        .MaxValue = 999999999999
      End With
      s.Add(changeIdInfo)

      Dim changeNameInfo As StringValuePropertyInfo
      changeNameInfo = New StringValuePropertyInfo
      With changeNameInfo
        .Name = "ChangeName"
        .ColumnName = "CHANGE_NAME"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Change Name"
        .Description = "Change Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        ' MaxLength caps text per column: 50 here, 4000 for ChangeDescription and 20 for the
        ' operator-name columns.
        .MaxLength = 50
      End With
      s.Add(changeNameInfo)

      Dim changeDescriptionInfo As StringValuePropertyInfo
      changeDescriptionInfo = New StringValuePropertyInfo
      With changeDescriptionInfo
        .Name = "ChangeDescription"
        .ColumnName = "CHANGE_DESCR"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Change Descr"
        .Description = "Change Descr"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        .MaxLength = 4000
      End With
      s.Add(changeDescriptionInfo)

      Dim changeTypeInfo As CodePropertyInfo
      changeTypeInfo = New CodePropertyInfo
      With changeTypeInfo
        .Name = "ChangeType"
        .ColumnName = "CHANGE_TYPE"
        ' Coded values are typed as AppCode and marked RefCode, so the column holds a reference
        ' code rather than free text.
        .Type = GetType(AppCode)
        .PropertyType = PropertyTypeEnum.RefCode
        .Caption = "Change Type"
        .Description = "Change Type"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        ' The two parameters pick the code set for lookups: subsystem USR and type CM_CHANGE_TYPE.
        ' ChangeStatus below uses the same subsystem with type CM_STATUS.
        .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New CodeParameter("Type", "CM_CHANGE_TYPE", False))
      End With
      s.Add(changeTypeInfo)

      Dim originatorInfo As StringValuePropertyInfo
      originatorInfo = New StringValuePropertyInfo
      With originatorInfo
        .Name = "Originator"
        .ColumnName = "ORIGINATOR"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Originator"
        .Description = "Originator"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        .MaxLength = 20
      End With
      s.Add(originatorInfo)

      Dim primaryDevInfo As StringValuePropertyInfo
      primaryDevInfo = New StringValuePropertyInfo
      With primaryDevInfo
        .Name = "PrimaryDev"
        .ColumnName = "PRIMARY_DEV"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Primary Dev"
        .Description = "Primary Dev"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        .MaxLength = 20
      End With
      s.Add(primaryDevInfo)

      Dim requestDateInfo As DateValuePropertyInfo
      requestDateInfo = New DateValuePropertyInfo
      With requestDateInfo
        .Name = "RequestDate"
        .ColumnName = "REQUEST_DATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Request Date"
        .Description = "Request Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
      End With
      s.Add(requestDateInfo)

      Dim liveDateInfo As DateValuePropertyInfo
      liveDateInfo = New DateValuePropertyInfo
      With liveDateInfo
        .Name = "LiveDate"
        .ColumnName = "LIVE_DATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Live Date"
        .Description = "Live Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
      End With
      s.Add(liveDateInfo)

      Dim approvedByInfo As StringValuePropertyInfo
      approvedByInfo = New StringValuePropertyInfo
      With approvedByInfo
        .Name = "ApprovedBy"
        .ColumnName = "APPROVED_BY"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Approved By"
        .Description = "Approved By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        .MaxLength = 20
      End With
      s.Add(approvedByInfo)

      Dim addedByInfo As StringValuePropertyInfo
      addedByInfo = New StringValuePropertyInfo
      With addedByInfo
        .Name = "AddedBy"
        .ColumnName = "ADDOPER"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        ' AddedBy and AddedOn are required, whereas ChangedBy and ChangedOn are optional, since a
        ' record that was never modified has no modifier.
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        .MaxLength = 20
      End With
      s.Add(addedByInfo)

      Dim addedOnInfo As DateValuePropertyInfo
      addedOnInfo = New DateValuePropertyInfo
      With addedOnInfo
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Added On"
        .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to the
        ' time each record is created.
        .DefaultValue = System.DateTime.Now
      End With
      s.Add(addedOnInfo)

      Dim changedByInfo As StringValuePropertyInfo
      changedByInfo = New StringValuePropertyInfo
      With changedByInfo
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Modified By"
        .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        .MaxLength = 20
      End With
      s.Add(changedByInfo)

      Dim changedOnInfo As DateValuePropertyInfo
      changedOnInfo = New DateValuePropertyInfo
      With changedOnInfo
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Modified On"
        .Description = "Modified On"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
      End With
      s.Add(changedOnInfo)

      Dim concurrencyIdInfo As LongValuePropertyInfo
      concurrencyIdInfo = New LongValuePropertyInfo
      With concurrencyIdInfo
        ' ConcurrencyId is required and starts at 0 for new records, sharing the same twelve-digit
        ' upper bound as ChangeId.
        .Name = "ConcurrencyId"
        .ColumnName = "CONCURRENCY_ID"
        .Type = GetType(Long)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      s.Add(concurrencyIdInfo)

      Dim changeStatusInfo As CodePropertyInfo
      changeStatusInfo = New CodePropertyInfo
      With changeStatusInfo
        .Name = "ChangeStatus"
        .ColumnName = "CHANGE_STATUS"
        .Type = GetType(AppCode)
        .PropertyType = PropertyTypeEnum.RefCode
        .Caption = "Change Status"
        .Description = "Change Status"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
        ' The only difference from ChangeType's parameters is the Type value, CM_STATUS.
        .Parameters.Add(New CodeParameter("Type", "CM_STATUS", False))
      End With
      s.Add(changeStatusInfo)

      Dim prodFlagInfo As BooleanValuePropertyInfo
      prodFlagInfo = New BooleanValuePropertyInfo
      With prodFlagInfo
        .Name = "ProdFlag"
        .ColumnName = "PROD_FLAG"
        .Type = GetType(System.Boolean)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Deployed to Production"
        .Description = "Deployed to Production"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        ' Each of the four Boolean flags in this schema defaults to False, so a new record starts
        ' with all of them cleared.
        .DefaultValue = False
      End With
      s.Add(prodFlagInfo)

      Dim testFlagInfo As BooleanValuePropertyInfo
      testFlagInfo = New BooleanValuePropertyInfo
      With testFlagInfo
        .Name = "TestFlag"
        .ColumnName = "TEST_FLAG"
        .Type = GetType(System.Boolean)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Deployed to Test"
        .Description = "Deployed to Test"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        .DefaultValue = False
      End With
      s.Add(testFlagInfo)

      Dim devFlagInfo As BooleanValuePropertyInfo
      devFlagInfo = New BooleanValuePropertyInfo
      With devFlagInfo
        .Name = "DevFlag"
        .ColumnName = "DEV_FLAG"
        .Type = GetType(System.Boolean)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Deployed to Dev"
        .Description = "Deployed to Dev"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        .DefaultValue = False
      End With
      s.Add(devFlagInfo)

      Dim originalGapNumberInfo As IntegerValuePropertyInfo
      originalGapNumberInfo = New IntegerValuePropertyInfo
      With originalGapNumberInfo
        .Name = "OriginalGapNumber"
        .ColumnName = "ORIG_GAP_NO"
        .Type = GetType(Integer)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Orig Gap No"
        .Description = "Orig Gap No"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        ' The bounds of plus or minus 999999999 have nine digits and so fit within Integer, whose
        ' limit is 2147483647.
        .MinValue = -999999999
        .MaxValue = 999999999
      End With
      s.Add(originalGapNumberInfo)

      Dim touchOnUpdateFlagInfo As BooleanValuePropertyInfo
      touchOnUpdateFlagInfo = New BooleanValuePropertyInfo
      With touchOnUpdateFlagInfo
        .Name = "TouchOnUpdateFlag"
        .ColumnName = "TOUCH_ON_UPDATE_FLAG"
        .Type = GetType(System.Boolean)
        .PropertyType = PropertyTypeEnum.DataValue
        .Caption = "Touch On Update"
        .Description = "Touch On Update"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Friend
        .DefaultValue = False
      End With
      s.Add(touchOnUpdateFlagInfo)

      ' The seven child lists from here to the end share one pattern: a ChildList typed by its
      ' collection interface, with a Composition relationship keyed on ChangeId.
      Dim changeNotesInfo As ListPropertyInfo
      changeNotesInfo = New ListPropertyInfo
      With changeNotesInfo
        .Name = "UserDefinedChangeNotes"
        .Type = GetType(IUserDefinedChangeNotes)
        .PropertyType = PropertyTypeEnum.ChildList
        .IsValueType = False
        ' TargetCollectionInterface names the interface, not a class, leaving the concrete child
        ' collection to be resolved elsewhere in the same way the list and item types are.
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedChangeNotes)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        ' Pairs this record's ChangeId with the child's ChangeId, with the propagation flag Set,
        ' so the children are tied to their change through that column.
        .Relationship.Add(New RelationshipPair("ChangeId", "ChangeId", True, ValuePropogationFlags.Set))
        .Relationship.RelationshipType = RelationshipTypeEnum.Composition
        .AccessModifier = AccessModifiers.Friend
      End With
      s.Add(changeNotesInfo)

      Dim changeIssuesInfo As ListPropertyInfo
      changeIssuesInfo = New ListPropertyInfo
      With changeIssuesInfo
        .Name = "UserDefinedCmChangeIssues"
        .Type = GetType(IUserDefinedCmChangeIssues)
        .PropertyType = PropertyTypeEnum.ChildList
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedCmChangeIssues)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ChangeId", "ChangeId", True, ValuePropogationFlags.Set))
        .Relationship.RelationshipType = RelationshipTypeEnum.Composition
        .AccessModifier = AccessModifiers.Friend
      End With
      s.Add(changeIssuesInfo)

      Dim changeUpdatesInfo As ListPropertyInfo
      changeUpdatesInfo = New ListPropertyInfo
      With changeUpdatesInfo
        .Name = "UserDefinedCmChangeUpdates"
        .Type = GetType(IUserDefinedCmChangeUpdates)
        .PropertyType = PropertyTypeEnum.ChildList
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedCmChangeUpdates)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ChangeId", "ChangeId", True, ValuePropogationFlags.Set))
        .Relationship.RelationshipType = RelationshipTypeEnum.Composition
        .AccessModifier = AccessModifiers.Friend
      End With
      s.Add(changeUpdatesInfo)

      Dim componentsInfo As ListPropertyInfo
      componentsInfo = New ListPropertyInfo
      With componentsInfo
        .Name = "UserDefinedCmComponents"
        .Type = GetType(IUserDefinedCmComponents)
        .PropertyType = PropertyTypeEnum.ChildList
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedCmComponents)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ChangeId", "ChangeId", True, ValuePropogationFlags.Set))
        .Relationship.RelationshipType = RelationshipTypeEnum.Composition
        .AccessModifier = AccessModifiers.Friend
      End With
      s.Add(componentsInfo)

      Dim stakeholdersInfo As ListPropertyInfo
      stakeholdersInfo = New ListPropertyInfo
      With stakeholdersInfo
        .Name = "UserDefinedCmStakeholders"
        .Type = GetType(IUserDefinedCmStakeholders)
        .PropertyType = PropertyTypeEnum.ChildList
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedCmStakeholders)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ChangeId", "ChangeId", True, ValuePropogationFlags.Set))
        .Relationship.RelationshipType = RelationshipTypeEnum.Composition
        .AccessModifier = AccessModifiers.Friend
      End With
      s.Add(stakeholdersInfo)

      Dim attachedDocsInfo As ListPropertyInfo
      attachedDocsInfo = New ListPropertyInfo
      With attachedDocsInfo
        ' The property name matches the interface name exactly, as it does for every child list
        ' here, and is kept with its spelling as written.
        .Name = "UserDefinedObnoraViewCmAttacheddoces"
        .Type = GetType(IUserDefinedObnoraViewCmAttacheddoces)
        .PropertyType = PropertyTypeEnum.ChildList
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedObnoraViewCmAttacheddoces)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ChangeId", "ChangeId", True, ValuePropogationFlags.Set))
        .Relationship.RelationshipType = RelationshipTypeEnum.Composition
        .AccessModifier = AccessModifiers.Friend
      End With
      s.Add(attachedDocsInfo)

      Dim searchScreensInfo As ListPropertyInfo
      searchScreensInfo = New ListPropertyInfo
      With searchScreensInfo
        .Name = "UserDefinedObnoraViewCmSearchscreens"
        .Type = GetType(IUserDefinedObnoraViewCmSearchscreens)
        .PropertyType = PropertyTypeEnum.ChildList
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedObnoraViewCmSearchscreens)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ChangeId", "ChangeId", True, ValuePropogationFlags.Set))
        .Relationship.RelationshipType = RelationshipTypeEnum.Composition
        .AccessModifier = AccessModifiers.Friend
      End With
      s.Add(searchScreensInfo)

      ' The schema is registered only after every entry has been added, so the base collection
      ' never sees it partly built.
      MyBase.Schemas.Add(s)
    End Sub

    ''' <summary>
    ''' Shared, so callers can get the item properties without creating a collection or an item.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

      Dim ObjType As Type
      ' Resolves the concrete item class the same way InitializeClass does, but independently,
      ' since a Shared method cannot read the instance fields.
      ObjType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedCmChangeFunction))

      Dim mi As System.Reflection.MethodInfo
      ' FlattenHierarchy together with Public and Static also finds a public shared
      ' PropertyDescriptors declared on a base class of the item type.
      mi = ObjType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.FlattenHierarchy Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static)
      If Not mi Is Nothing Then
        ' When the item type provides its own PropertyDescriptors, it is invoked with no instance
        ' and no arguments, and its result is used as is.
        Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      Else
        ' Otherwise the standard TypeDescriptor reflection over the item type supplies the
        ' properties.
        Return System.ComponentModel.TypeDescriptor.GetProperties(ObjType)
      End If
    End Function

#End Region

#Region " ILoadSave interface "

#End Region

  End Class

End Namespace

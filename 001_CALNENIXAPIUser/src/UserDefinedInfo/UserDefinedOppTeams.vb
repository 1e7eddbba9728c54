' Provides a typed collection of opportunity-team rows mapped to the USR_OPP_TEAM table, built on
' the framework's BusinessObjectCollection. InitializeClass names the collection and resolves the
' concrete list and item types from their interfaces through App. InitializeSchema then describes
' each column with its property name, type, key position, length or range limits and code lookups.
' Fill resets the shared Filter, adds the four key values and hands off to the base Fill. AddNew
' chains CreateNew, which stamps AddedOn, into Add, whose returned index feeds the typed Item
' indexer.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports System.ComponentModel

Namespace UserDefinedInfo

'Collection class for UserDefinedOppTeams implementation

  <Serializable()> Public Class UserDefinedOppTeams
    Inherits BusinessObjectCollection
    Implements IUserDefinedOppTeams

#Region " Public Interface "

    ' Constructors
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Scopes the collection to an organization and organization unit; all handling is left to the
    ''' base class.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.new(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Creates the collection as a named child of ParentObject, for use when it hangs off another
    ''' business object.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.new(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Deserialization constructor that the runtime calls for this Serializable type; state
    ''' restoration is left to the base class.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

    ' Initialize object
    Protected Overrides Sub InitializeClass()
      ' Only fills in a default name when none is set, so a name already assigned, such as one
      ' passed to the Name/ParentObject constructor, is kept.
      If Name.Length = 0 Then Name = "UserDefinedOppTeams"
      CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
      ' Both the list and item interfaces are mapped to concrete API types through App rather than
      ' named directly. InitializeSchema reads _ListInterface.FullName, so this method must have
      ' run before the schema is built.
      _ListInterface = GetType(IUserDefinedOppTeams)
      _ListType = App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedOppTeam)
      _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    'ICalnenix implementation
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOppTeam Implements IUserDefinedOppTeams.Item
      Get
        ' An out-of-range index returns Nothing instead of throwing. With three items, indexes 0
        ' to 2 return items, while -1 or 3 return Nothing, so callers must check the result.
        If nIndex >= 0 And nIndex < Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedOppTeam)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' <summary>
    ''' Reset clears any earlier criteria, so repeated calls replace the query rather than add to
    ''' it. The numeric keys are turned into strings with CStr, so (MasterCustomerId "A1", 0, 42, 7)
    ''' gives the filter values "A1", "0", "42" and "7". The parameterless base Fill then loads the
    ''' rows.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal OpportunityId As Long, ByVal TeamId As Long) Implements IUserDefinedOppTeams.Fill
      Filter.Reset()
      Filter.Add("MasterCustomerId", MasterCustomerId)
      Filter.Add("SubcustomerId", CStr(SubcustomerId))
      Filter.Add("OpportunityId", CStr(OpportunityId))
      Filter.Add("TeamId", CStr(TeamId))
      Fill()
    End Sub

    ''' <summary>
    ''' Returns Count - 1, the last position, as the new item's index. A collection holding two
    ''' items returns 2 after the add.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedOppTeam) As Integer Implements IUserDefinedOppTeams.Add
      MyBase.Add(Item)
      Return Count - 1
    End Function

    Public Overridable Overloads Function AddNew() As IUserDefinedOppTeam Implements IUserDefinedOppTeams.AddNew
      ' CreateNew builds and stamps the item, Add appends it and returns its index, and the
      ' indexer returns that same item typed as IUserDefinedOppTeam.
      Return Me.Item(Add(CreateNew))
    End Function

    Public Function CreateNew() As IUserDefinedOppTeam Implements IUserDefinedOppTeams.CreateNew
      ' BaseCreateNew supplies the instance, which is cast to the item interface. AddedOn is then
      ' set to the current local time at the moment of creation.
      Dim newItem As IUserDefinedOppTeam = CType(BaseCreateNew(), IUserDefinedOppTeam)
      newItem.AddedOn = DateTime.Now
      Return newItem
    End Function

    ''' <summary>
    ''' Delegates straight to the base Remove.
    ''' </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedOppTeam) Implements IUserDefinedOppTeams.Remove
      MyBase.Remove(Item)
    End Sub

#End Region

#Region "Private Interface"

    Protected Overrides Sub InitializeSchema()
      ' The schema is keyed by the list interface's full name and maps to a table rather than
      ' another database object type.
      Dim mySchema As ISchema = New Schema
      mySchema.Name = _ListInterface.FullName
      mySchema.ItemCaption = "Opp Team"
      mySchema.TableName = "USR_OPP_TEAM"
      mySchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

      Dim propInfoString = New StringValuePropertyInfo

      'begin property MasterCustomerId
      With propInfoString
        .Name = "MasterCustomerId"
        .ColumnName = "MASTER_CUSTOMER_ID"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Master Customer Id"
        .Description = "Master Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' KeyPositions 1 to 4 make up a composite key in the order MasterCustomerId,
        ' SubcustomerId, OpportunityId, TeamId. Columns with KeyPosition 0 are not part of the
        ' key.
        .KeyPosition = 1
        .AccessModifier = AccessModifiers.Assembly_Level
        ' Master customer values longer than 12 characters exceed this column's declared limit.
        .MaxLength = 12
      End With
      mySchema.Add(propInfoString)
      'end property MasterCustomerId
      Dim propInfoInteger = New IntegerValuePropertyInfo

      'begin property SubcustomerId
      With propInfoInteger
        .Name = "SubcustomerId"
        .ColumnName = "SUB_CUSTOMER_ID"
        .Type = GetType(System.Int32)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Sub Customer Id"
        .Description = "Sub Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = AccessModifiers.Assembly_Level
        .DefaultValue = 0
        ' The % suffix makes these Integer literals, bounding SubcustomerId to the range 0 through
        ' 999, with 0 as its default.
        .MinValue = 0%
        .MaxValue = 999%
      End With
      mySchema.Add(propInfoInteger)
      'end property SubcustomerId
      Dim propInfoLong = New LongValuePropertyInfo

      'begin property OpportunityId
      With propInfoLong
        .Name = "OpportunityId"
        .ColumnName = "OPPORTUNITY_ID"
        .Type = GetType(System.Int64)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Opportunity Id"
        .Description = "Opportunity Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 3
        .AccessModifier = AccessModifiers.Assembly_Level
        .DefaultValue = 0
        .MinValue = 0
        ' The twelve-digit ceiling fits easily in Int64. OpportunityId, TeamId and ConcurrencyId
        ' all use this same range.
        .MaxValue = 999999999999
      End With
      mySchema.Add(propInfoLong)
      'end property OpportunityId
      propInfoLong = New LongValuePropertyInfo

      'begin property TeamId
      With propInfoLong
        .Name = "TeamId"
        .ColumnName = "TEAM_ID"
        .Type = GetType(System.Int64)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Team Id"
        .Description = "Team Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 4
        .AccessModifier = AccessModifiers.Assembly_Level
        ' TeamId is the only auto-numbered column, yet it is still the fourth key part and one of
        ' the four values that Fill filters on.
        .IsAutoNumbered = True
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      mySchema.Add(propInfoLong)
      'end property TeamId
      propInfoString = New StringValuePropertyInfo

      'begin property UserId
      With propInfoString
        .Name = "UserId"
        .ColumnName = "USER_ID"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "User Id"
        .Description = "User Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' UserId is required but is not part of the key, so it can repeat across rows.
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Assembly_Level
        .MaxLength = 20
      End With
      mySchema.Add(propInfoString)
      'end property UserId
      propInfoString = New StringValuePropertyInfo

      'begin property UserName
      With propInfoString
        .Name = "UserName"
        .ColumnName = "USER_NAME"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "User Name"
        .Description = "User Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Assembly_Level
        ' UserName is optional and allows up to 80 characters, which is longer than the 20 allowed
        ' for UserId.
        .MaxLength = 80
      End With
      mySchema.Add(propInfoString)
      'end property UserName
      Dim propInfoCode = New CodePropertyInfo

      'begin property TeamRole
      With propInfoCode
        .Name = "TeamRole"
        .ColumnName = "TEAM_ROLE"
        ' TeamRole is a code property typed as AppCode rather than a plain string. Its allowed
        ' values are selected by the Subsystem "USR" and Type "TEAM ROLE" parameters.
        .Type = GetType(AppCode)
        .PropertyType = PropertyTypeEnum.CodeProperty
        .Caption = "Team Role"
        .Description = "Team Role"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Assembly_Level
        .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New CodeParameter("Type", "TEAM ROLE", False))
      End With
      mySchema.Add(propInfoCode)
      'end property TeamRole
      propInfoCode = New CodePropertyInfo

      'begin property SecurityType
      With propInfoCode
        .Name = "SecurityType"
        .ColumnName = "SECURITY_TYPE"
        ' SecurityType follows the TeamRole pattern, with its lookup narrowed by Type "SECURITY
        ' TYPE" under the same "USR" subsystem.
        .Type = GetType(AppCode)
        .PropertyType = PropertyTypeEnum.CodeProperty
        .Caption = "Security Type"
        .Description = "Security Type"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Assembly_Level
        .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New CodeParameter("Type", "SECURITY TYPE", False))
      End With
      mySchema.Add(propInfoCode)
      'end property SecurityType
      Dim propInfoDate = New DateValuePropertyInfo

      'begin property StartDate
      With propInfoDate
        ' StartDate and EndDate are optional and have no default, and nothing in this schema ties
        ' one to the other.
        .Name = "StartDate"
        .ColumnName = "START_DATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Start Date"
        .Description = "Start Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Assembly_Level
      End With
      mySchema.Add(propInfoDate)
      'end property StartDate
      propInfoDate = New DateValuePropertyInfo

      'begin property EndDate
      With propInfoDate
        .Name = "EndDate"
        .ColumnName = "END_DATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "End Date"
        .Description = "End Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Assembly_Level
      End With
      mySchema.Add(propInfoDate)
      'end property EndDate
      propInfoString = New StringValuePropertyInfo

      'begin property AddedBy
      With propInfoString
        .Name = "AddedBy"
        ' The audit columns use names (ADDOPER, ADDDATE, MODOPER, MODDATE) that differ from their
        ' property names, so ColumnName carries the mapping between them.
        .ColumnName = "ADDOPER"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        ' AddedBy is required, and CreateNew does not set it, so callers must supply it on new
        ' rows.
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Assembly_Level
        .MaxLength = 20
      End With
      mySchema.Add(propInfoString)
      'end property AddedBy
      propInfoDate = New DateValuePropertyInfo

      'begin property AddedOn
      With propInfoDate
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Added On"
        .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Assembly_Level
        ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to each
        ' new row's own creation time.
        .DefaultValue = DateTime.Now
      End With
      mySchema.Add(propInfoDate)
      'end property AddedOn
      propInfoString = New StringValuePropertyInfo

      'begin property ChangedBy
      With propInfoString
        ' ChangedBy and ChangedOn are optional, unlike their AddedBy and AddedOn counterparts.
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
        .AccessModifier = AccessModifiers.Assembly_Level
        .MaxLength = 20
      End With
      mySchema.Add(propInfoString)
      'end property ChangedBy
      propInfoDate = New DateValuePropertyInfo

      'begin property ChangedOn
      With propInfoDate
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
        .AccessModifier = AccessModifiers.Assembly_Level
      End With
      mySchema.Add(propInfoDate)
      'end property ChangedOn
      propInfoLong = New LongValuePropertyInfo

      'begin property ConcurrencyId
      With propInfoLong
        ' ConcurrencyId is required, has a default of 0 and is not part of the key.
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
        .AccessModifier = AccessModifiers.Assembly_Level
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      mySchema.Add(propInfoLong)
      'end property ConcurrencyId
      Schemas.Add(mySchema)
    End Sub

    ''' <summary>
    ''' Descriptors come from the concrete item type that App maps to IUserDefinedOppTeam, not from
    ''' this collection.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
      Dim apiType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedOppTeam))
      ' FlattenHierarchy lets a public shared PropertyDescriptors method declared on a base class
      ' of the item type be found as well.
      Dim method As System.Reflection.MethodInfo = apiType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)
      If method Is Nothing Then
        ' When the item type defines no such method, the standard TypeDescriptor lookup on that
        ' type is used instead.
        Return TypeDescriptor.GetProperties(apiType)
      Else
        ' The method is shared, so it is invoked with no instance and no arguments.
        Return CType(method.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
      End If
    End Function

#End Region

  End Class
End Namespace

' Holds a typed list of opportunity relationship records stored in the USR_OPP_RELATIONSHIP table,
' built on the shared BusinessObjectCollection base. InitializeClass resolves the concrete list
' and item classes from their interfaces through [Global].App, and InitializeSchema describes
' every column with its key position, range and length, then registers that schema with the
' collection. Fill loads rows by setting a filter on the four key columns before handing off to
' the base Fill. CreateNew, AddNew, Add, Remove and Item wrap the untyped base members with casts
' to IUserDefinedOppRelationship, and the shared PropertyDescriptors reaches the item class by
' reflection.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
  ''' <summary>
  ''' Marked serializable and paired with the SerializationInfo constructor below, so a serialized
  ''' collection can be rebuilt through the base class.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedOppRelationships
    Inherits BusinessObjectCollection
    Implements IUserDefinedOppRelationships

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Scopes the collection to an organization and organization unit, which the base class
    ''' receives unchanged.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Creates the collection as a named child of another business object; the name reaches
    ''' InitializeClass, which only fills in a default when it is empty.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Deserialization constructor; the base class restores the collection's state from the stream.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Sets the collection's identity and resolves its types; InitializeSchema names its schema
    ''' from _ListInterface, which is assigned here.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
      If Name.Length = 0 Then Name = "UserDefinedOppRelationships"
      CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
      _ListInterface = GetType(IUserDefinedOppRelationships)
      ' The concrete classes come from whatever the application has registered for each interface,
      ' so swapping the registered type changes what this collection builds without touching this
      ' class.
      _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedOppRelationship)
      _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    ''' <summary>
    ''' An index outside 0 to Count - 1 returns Nothing instead of raising, so with three items both
    ''' index 3 and -1 yield Nothing and callers must check for it.
    ''' </summary>
    Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOppRelationship Implements IUserDefinedOppRelationships.Item
      Get
        If nIndex >= 0 And nIndex < Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedOppRelationship)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' <summary>
    ''' Matches on all four key columns (key positions 1 to 4). Reset clears earlier criteria first
    ''' so a previous Fill cannot leak into this one, and the numbers are passed as strings, for
    ''' example SubcustomerId 0 becomes "0".
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal OpportunityId As Long, ByVal RelId As Long) Implements IUserDefinedOppRelationships.Fill
      Filter.Reset()
      Filter.Add("MasterCustomerId", MasterCustomerId)
      Filter.Add("SubcustomerId", CStr(SubcustomerId))
      Filter.Add("OpportunityId", CStr(OpportunityId))
      Filter.Add("RelId", CStr(RelId))
      Fill()
    End Sub

    ''' <summary>
    ''' Reports the new item's index as Count - 1, the last position, so adding to a list of four
    ''' items returns 4.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedOppRelationship) As Integer Implements IUserDefinedOppRelationships.Add
      MyBase.Add(CType(Item, IBusinessObject))
      Return Count - 1
    End Function

    ''' <summary>
    ''' Creates an item, appends it, then reads it back through the typed Item property using the
    ''' index Add returned.
    ''' </summary>
    Public Overridable Overloads Function AddNew() As IUserDefinedOppRelationship Implements IUserDefinedOppRelationships.AddNew
      Return Me(Add(CreateNew()))
    End Function

    ''' <summary>
    ''' Builds an item without adding it to the collection; AddNew is the call that does both.
    ''' AddedOn is stamped with the current time at creation.
    ''' </summary>
    Public Function CreateNew() As IUserDefinedOppRelationship Implements IUserDefinedOppRelationships.CreateNew
      Dim NewItem As IUserDefinedOppRelationship = CType(MyBase.BaseCreateNew(), IUserDefinedOppRelationship)
      NewItem.AddedOn = DateTime.Now
      Return NewItem
    End Function

    ''' <summary>
    ''' Casts to IBusinessObject so the base removal logic handles the item.
    ''' </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedOppRelationship) Implements IUserDefinedOppRelationships.Remove
      MyBase.Remove(CType(Item, IBusinessObject))
    End Sub

    ''' <summary>
    ''' Builds the single schema that maps item properties to table columns. The four fields with
    ''' KeyPosition 1 to 4 form the record key in that order, and every other field has KeyPosition
    ''' 0, outside the key.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim MasterCustomerIdProperty As StringValuePropertyInfo
      Dim SubcustomerIdProperty As IntegerValuePropertyInfo
      Dim OpportunityIdProperty As LongValuePropertyInfo
      Dim RelIdProperty As LongValuePropertyInfo
      Dim RelTypeProperty As CodePropertyInfo
      Dim RelMcidProperty As StringValuePropertyInfo
      Dim RelScidProperty As IntegerValuePropertyInfo
      Dim RelNameProperty As StringValuePropertyInfo
      Dim AddedByProperty As StringValuePropertyInfo
      Dim AddedOnProperty As DateValuePropertyInfo
      Dim ChangedByProperty As StringValuePropertyInfo
      Dim ChangedOnProperty As DateValuePropertyInfo
      Dim ConcurrencyIdProperty As LongValuePropertyInfo
      Dim StrengthsProperty As StringValuePropertyInfo
      Dim WeaknessesProperty As StringValuePropertyInfo
      Dim CommentsProperty As StringValuePropertyInfo
      Dim s As ISchema = New Schema()

      s.Name = _ListInterface.FullName
      s.ItemCaption = "Opp Relationship"
      ' The schema points at a table rather than another kind of database object.
      s.TableName = "USR_OPP_RELATIONSHIP"
      s.DatabaseObjectType = DatabaseObjectTypeEnum.Table

      MasterCustomerIdProperty = New StringValuePropertyInfo()
      With MasterCustomerIdProperty
        .Name = "MasterCustomerId"
        .ColumnName = "MASTER_CUSTOMER_ID"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Master Customer Id"
        .Description = "Master Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' First key part; values are limited to 12 characters.
        .KeyPosition = 1
        .AccessModifier = AccessModifiers.Protected
        .MaxLength = 12
      End With
      s.Add(MasterCustomerIdProperty)

      SubcustomerIdProperty = New IntegerValuePropertyInfo()
      With SubcustomerIdProperty
        .Name = "SubcustomerId"
        .ColumnName = "SUB_CUSTOMER_ID"
        .Type = GetType(System.Int32)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Sub Customer Id"
        .Description = "Sub Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = AccessModifiers.Protected
        .DefaultValue = 0
        .MinValue = 0
        ' Second key part, limited to 0 to 999 and defaulting to 0.
        .MaxValue = 999
      End With
      s.Add(SubcustomerIdProperty)

      OpportunityIdProperty = New LongValuePropertyInfo()
      With OpportunityIdProperty
        .Name = "OpportunityId"
        .ColumnName = "OPPORTUNITY_ID"
        .Type = GetType(System.Int64)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Opportunity Id"
        .Description = "Opportunity Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 3
        .AccessModifier = AccessModifiers.Protected
        .DefaultValue = 0
        .MinValue = 0
        ' Third key part, allowing up to twelve digits (0 to 999999999999).
        .MaxValue = 999999999999
      End With
      s.Add(OpportunityIdProperty)

      RelIdProperty = New LongValuePropertyInfo()
      With RelIdProperty
        .Name = "RelId"
        .ColumnName = "REL_ID"
        .Type = GetType(System.Int64)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Rel Id"
        .Description = "Rel Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 4
        .AccessModifier = AccessModifiers.Protected
        ' Fourth key part and the only field marked auto-numbered; it starts at the default 0 on a
        ' new item.
        .IsAutoNumbered = True

        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      s.Add(RelIdProperty)

      RelTypeProperty = New CodePropertyInfo()
      With RelTypeProperty
        .Name = "RelType"
        .ColumnName = "REL_TYPE"
        .Type = GetType(AppCode)
        .PropertyType = PropertyTypeEnum.Code
        .Caption = "Rel Type"
        .Description = "Rel Type"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        ' These two parameters restrict RelType to codes of subsystem USR and type OPP
        ' RELATIONSHIP.
        .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New CodeParameter("Type", "OPP RELATIONSHIP", False))
      End With
      s.Add(RelTypeProperty)

      RelMcidProperty = New StringValuePropertyInfo()
      With RelMcidProperty
        .Name = "RelMcid"
        ' Uses the same 12-character limit as MasterCustomerId, and RelScid below uses the same 0
        ' to 999 range as SubcustomerId.
        .ColumnName = "REL_MCID"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Rel McId"
        .Description = "Rel McId"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        .MaxLength = 12
      End With
      s.Add(RelMcidProperty)

      RelScidProperty = New IntegerValuePropertyInfo()
      With RelScidProperty
        .Name = "RelScid"
        .ColumnName = "REL_SCID"
        .Type = GetType(System.Int32)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Rel Scid"
        .Description = "Rel Scid"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999
      End With
      s.Add(RelScidProperty)

      RelNameProperty = New StringValuePropertyInfo()
      With RelNameProperty
        .Name = "RelName"
        .ColumnName = "REL_NAME"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Rel Name"
        .Description = "Rel Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        ' Free text up to 8000 characters and not required, like Strengths, Weaknesses and
        ' Comments.
        .MaxLength = 8000
      End With
      s.Add(RelNameProperty)

      AddedByProperty = New StringValuePropertyInfo()
      With AddedByProperty
        .Name = "AddedBy"
        ' Required and stored in column ADDOPER, limited to 20 characters; ChangedBy below is the
        ' optional counterpart in MODOPER.
        .ColumnName = "ADDOPER"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        .MaxLength = 20
      End With
      s.Add(AddedByProperty)

      AddedOnProperty = New DateValuePropertyInfo()
      With AddedOnProperty
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Added On"
        .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to each
        ' item's own creation time.
        .DefaultValue = DateTime.Now
      End With
      s.Add(AddedOnProperty)

      ChangedByProperty = New StringValuePropertyInfo()
      With ChangedByProperty
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Modified By"
        .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        .MaxLength = 20
      End With
      s.Add(ChangedByProperty)

      ChangedOnProperty = New DateValuePropertyInfo()
      With ChangedOnProperty
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Modified On"
        .Description = "Modified On"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
      End With
      s.Add(ChangedOnProperty)

      ConcurrencyIdProperty = New LongValuePropertyInfo()
      With ConcurrencyIdProperty
        .Name = "ConcurrencyId"
        ' Required, defaulting to 0, with the same twelve-digit range as the long key fields.
        .ColumnName = "CONCURRENCY_ID"
        .Type = GetType(System.Int64)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      s.Add(ConcurrencyIdProperty)

      StrengthsProperty = New StringValuePropertyInfo()
      With StrengthsProperty
        .Name = "Strengths"
        .ColumnName = "STRENGTHS"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Strengths"
        .Description = "Strengths"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        .MaxLength = 8000
      End With
      s.Add(StrengthsProperty)

      WeaknessesProperty = New StringValuePropertyInfo()
      With WeaknessesProperty
        .Name = "Weaknesses"
        .ColumnName = "WEAKNESSES"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Weaknesses"
        .Description = "Weaknesses"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        .MaxLength = 8000
      End With
      s.Add(WeaknessesProperty)

      CommentsProperty = New StringValuePropertyInfo()
      With CommentsProperty
        .Name = "Comments"
        .ColumnName = "COMMENTS"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Data
        .Caption = "Comments"
        .Description = "Comments"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        .MaxLength = 8000
      End With
      s.Add(CommentsProperty)

      ' The schema only takes effect once it is added to the collection's Schemas list.
      Me.Schemas.Add(s)

    End Sub

    ''' <summary>
    ''' Gets a collection of globally defined display attribute information for Opp Relationship items
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      ' Returns display descriptors for the registered item class without an instance.
      Dim ItemType As System.Type
      Dim Method As System.Reflection.MethodInfo

      ItemType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedOppRelationship))

      ' Looks for a public static PropertyDescriptors method on the item class, including ones
      ' inherited from base classes through FlattenHierarchy.
      Method = ItemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
      If Method Is Nothing Then
        ' When the item class has no such method, the standard TypeDescriptor properties of the
        ' class are used instead.
        Return TypeDescriptor.GetProperties(ItemType)
      Else
        ' The method is static, so it is invoked with no target and no arguments, and its result
        ' is cast to a descriptor collection.
        Return CType(Method.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If
    End Function

  End Class
End Namespace

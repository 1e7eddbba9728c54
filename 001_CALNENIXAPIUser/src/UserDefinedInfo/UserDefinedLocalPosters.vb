' Holds a list of local poster records and describes how they map to the USR_LOCAL_POSTER table.
' InitializeClass fixes the list and item interfaces and resolves their concrete types through
' [Global].App. InitializeSchema then builds the column schema and names it after the list
' interface set there. Fill loads rows by resetting the inherited Filter and adding one criterion
' per key column before calling the base Fill. Add, AddNew, CreateNew and Remove wrap the untyped
' base members with the poster interface, and PropertyDescriptors gives the item's bindable
' properties without an instance.
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Reflection
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedLocalPosters
  Inherits BusinessObjectCollection
  Implements IUserDefinedLocalPosters

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub

  Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub

#Region " Serialization "
  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
  End Sub
#End Region

  Protected Overrides Sub InitializeClass()
    ' Only supplies the default when Name is still empty, so a non-empty name set earlier is kept.
    If Name.Length = 0 Then Name = "UserDefinedLocalPosters"
    Me.CALNENIXNamespace = Enumerations.NamespaceEnum.USR
    _ListInterface = GetType(IUserDefinedLocalPosters)
    ' The concrete list and item types are looked up from their interfaces at run time rather than
    ' named here; PropertyDescriptors repeats the same lookup for the item interface.
    _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
    _ItemInterface = GetType(IUserDefinedLocalPoster)
    _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
  End Sub

#Region "Public Properties"
  ''' <summary>
  ''' Shadows the untyped base indexer with one typed to IUserDefinedLocalPoster. An index below 0,
  ''' or at or beyond Items.Count, returns Nothing instead of throwing: with 3 items, Item(3) and
  ''' Item(-1) both give Nothing.
  ''' </summary>
  Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedLocalPoster Implements IUserDefinedLocalPosters.Item
    Get
      If nIndex >= 0 And nIndex < Items.Count Then
        Return CType(MyBase.Item(nIndex), IUserDefinedLocalPoster)
      Else
        Return Nothing
      End If
    End Get
  End Property
#End Region

#Region "Public Methods"
  Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal Language As String, ByVal PosterType As String, ByVal Municipality As String, ByVal StartDate As Date) Implements IUserDefinedLocalPosters.Fill
    ' Reset comes first so criteria from an earlier Fill do not carry into this one. The six names
    ' added are the same six columns that have a positive KeyPosition in InitializeSchema.
    Filter.Reset()
    Filter.Add("MasterCustomerId", MasterCustomerId)
    ' Filter values are strings. CStr(0) gives "0", and CStr of StartDate below formats with the
    ' current culture and drops the time part when it is midnight, so that text depends on the
    ' thread's culture.
    Filter.Add("SubcustomerId", CStr(SubcustomerId))
    Filter.Add("PosterType", PosterType)
    Filter.Add("Municipality", Municipality)
    Filter.Add("StartDate", CStr(StartDate))
    Filter.Add("Language", Language)
    Fill()
  End Sub

  ''' <summary>
  ''' Returns Count - 1 as the new item's index, which holds only while the base Add appends at the
  ''' end of the list.
  ''' </summary>
  Public Overridable Overloads Function Add(ByVal Item As IUserDefinedLocalPoster) As Integer Implements IUserDefinedLocalPosters.Add
    MyBase.Add(CType(Item, IBusinessObject))
    Return (Count - 1)
  End Function

  ''' <summary>
  ''' CreateNew builds the item, Add appends it and returns its index, and Item reads it back by
  ''' that index, so the caller gets the object now held in the list.
  ''' </summary>
  Public Overridable Overloads Function AddNew() As IUserDefinedLocalPoster Implements IUserDefinedLocalPosters.AddNew
    Return Item(Add(CreateNew))
  End Function

  Public Shadows Function CreateNew() As IUserDefinedLocalPoster Implements IUserDefinedLocalPosters.CreateNew
    Dim newItem As IUserDefinedLocalPoster = CType(MyBase.BaseCreateNew(), IUserDefinedLocalPoster)
    newItem.AddedOn = Date.Now
    Return newItem
  End Function

  Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedLocalPoster) Implements IUserDefinedLocalPosters.Remove
    ' The cast selects the base Remove overload that takes IBusinessObject.
    MyBase.Remove(CType(Item, IBusinessObject))
  End Sub
#End Region

#Region "Schema Definition Methods"
  Protected Overrides Sub InitializeSchema()
    ' Builds one Schema for USR_LOCAL_POSTER column by column and adds it to Schemas at the end.
    ' The variables s, n, c, d and l are reused for each property of their kind, and each instance
    ' is added before its variable is reassigned.
    Dim src As ISchema = New Schema
    Dim s As StringValuePropertyInfo
    Dim n As IntegerValuePropertyInfo
    Dim c As CodePropertyInfo
    Dim d As DateValuePropertyInfo
    Dim l As LongValuePropertyInfo

    ' Reads _ListInterface, so InitializeClass must already have set it, or FullName would be read
    ' from Nothing.
    src.Name = Me._ListInterface.FullName
    src.ItemCaption = "Local Poster"
    src.TableName = "USR_LOCAL_POSTER"
    src.DatabaseObjectType = DatabaseObjectTypeEnum.Table

    s = New StringValuePropertyInfo
    With s
      .Name = "MasterCustomerId"
      .ColumnName = "MASTER_CUSTOMER_ID"
      .Type = GetType(System.String)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Master Customer Id"
      .Description = "Master Customer Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      ' The key is six columns: MasterCustomerId, SubcustomerId, PosterType, Municipality,
      ' StartDate and Language, at KeyPositions 1, 2, 3, 4, 6 and 13. Every other property has
      ' KeyPosition 0.
      .KeyPosition = 1
      .AccessModifier = AccessModifiers.ReadOnly
      .MaxLength = 12
    End With
    src.Add(s)

    n = New IntegerValuePropertyInfo
    With n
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
      .AccessModifier = AccessModifiers.ReadOnly
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999
    End With
    src.Add(n)

    c = New CodePropertyInfo
    With c
      .Name = "PosterType"
      .ColumnName = "POSTER_TYPE"
      .Type = GetType(AppCode)
      .PropertyType = PropertyTypeEnum.CodeProperty
      .Caption = "Poster Type"
      .Description = "Poster Type"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 3
      .AccessModifier = AccessModifiers.ReadOnly
      ' PosterType and Municipality share the Subsystem USR and Type POSTER_MUNICIPALITY
      ' parameters; PosterType is an AppCode, and Municipality below is an AppSubcode.
      .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
      .Parameters.Add(New CodeParameter("Type", "POSTER_MUNICIPALITY", False))
    End With
    src.Add(c)

    c = New CodePropertyInfo
    With c
      .Name = "Municipality"
      .ColumnName = "MUNICIPALITY"
      .Type = GetType(AppSubcode)
      .PropertyType = PropertyTypeEnum.CodeProperty
      .Caption = "Municipality"
      .Description = "Municipality"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 4
      .AccessModifier = AccessModifiers.ReadOnly
      .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
      .Parameters.Add(New CodeParameter("Type", "POSTER_MUNICIPALITY", False))
      ' Unlike the fixed parameters, this one names another column, POSTER_TYPE. It is also the
      ' only CodeParameter here built with True as its third argument.
      .Parameters.Add(New CodeParameter("Code", "POSTER_TYPE", True))
    End With
    src.Add(c)

    n = New IntegerValuePropertyInfo
    With n
      .Name = "Quantity"
      .ColumnName = "QUANTITY"
      .Type = GetType(System.Int32)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Quantity"
      .Description = "Quantity"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.ReadOnly
      ' Quantity is the only optional integer and may be negative, anywhere within nine digits
      ' either way.
      .MinValue = -999999999
      .MaxValue = 999999999
    End With
    src.Add(n)

    d = New DateValuePropertyInfo
    With d
      .Name = "StartDate"
      .ColumnName = "START_DATE"
      .Type = GetType(System.DateTime)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Start Date"
      .Description = "Start Date"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 6
      .AccessModifier = AccessModifiers.ReadOnly
    End With
    src.Add(d)

    d = New DateValuePropertyInfo
    With d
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
      .AccessModifier = AccessModifiers.ReadOnly
    End With
    src.Add(d)

    s = New StringValuePropertyInfo
    With s
      .Name = "AddedBy"
      .ColumnName = "ADDOPER"
      .Type = GetType(System.String)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Added By"
      .Description = "Added By"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.ReadOnly
      .MaxLength = 20
    End With
    src.Add(s)

    d = New DateValuePropertyInfo
    With d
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
      .AccessModifier = AccessModifiers.ReadOnly
      ' Date.Now is read once, when the schema is built, so CreateNew sets AddedOn to the time
      ' each row is created.
      .DefaultValue = Date.Now
    End With
    src.Add(d)

    s = New StringValuePropertyInfo
    With s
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
      .AccessModifier = AccessModifiers.ReadOnly
      .MaxLength = 20
    End With
    src.Add(s)

    d = New DateValuePropertyInfo
    With d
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
      .AccessModifier = AccessModifiers.ReadOnly
    End With
    src.Add(d)

    l = New LongValuePropertyInfo
    With l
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
      .AccessModifier = AccessModifiers.ReadOnly
      .DefaultValue = 0
      .MinValue = 0
      ' The 12-digit maximum exceeds Int32.MaxValue, so this column needs the Int64 type and the
      ' LongValuePropertyInfo used here.
      .MaxValue = 999999999999
    End With
    src.Add(l)

    c = New CodePropertyInfo
    With c
      .Name = "Language"
      .ColumnName = "LANGUAGE"
      .Type = GetType(AppCode)
      .PropertyType = PropertyTypeEnum.CodeProperty
      .Caption = "Language"
      .Description = "Language"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 13
      .AccessModifier = AccessModifiers.ReadOnly
      .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
      .Parameters.Add(New CodeParameter("Type", "POSTER_LANGUAGE", False))
    End With
    src.Add(c)

    Me.Schemas.Add(src)

  End Sub

#End Region

  ''' <summary>
  ''' Shared, so it works without an instance. It resolves the concrete item type and looks for a
  ''' public static PropertyDescriptors on it or an ancestor, using FlattenHierarchy. If one is
  ''' found, it is invoked with no target and no arguments; otherwise the method falls back to
  ''' TypeDescriptor.GetProperties on that type.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
    Dim mi As MethodInfo
    Dim itemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedLocalPoster))
    mi = itemType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
    If mi Is Nothing Then
      Return TypeDescriptor.GetProperties(itemType)
    Else
      ' If the found method returns something other than a PropertyDescriptorCollection, this
      ' CType throws InvalidCastException.
      Return CType(mi.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
    End If
  End Function

End Class
End Namespace

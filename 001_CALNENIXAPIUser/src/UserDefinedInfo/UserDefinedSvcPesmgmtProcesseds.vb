' Holds and loads a list of user-defined processed records mapped to the USR_SVC_PESMGMT_PROCESSED
' table. InitializeClass names the list and resolves the concrete list and item types from their
' interfaces through App. InitializeSchema then builds the property-to-column map, and because it
' reads _ListInterface, it depends on InitializeClass having run first. Fill narrows a load to one
' three-part key by resetting the shared Filter and adding one criterion per key property before
' calling the parameterless Fill. The typed Item, Add, AddNew, CreateNew and Remove members shadow
' the base ones and cast between IBusinessObject and the item interface; AddNew chains CreateNew,
' Add and Item.
Imports CALNENIX.API.Core
Imports CALNENIX.Shared

Namespace UserDefinedInfo

  <Serializable()> _
  Public Class UserDefinedSvcPesmgmtProcesseds
    Inherits BusinessObjectCollection
    Implements IUserDefinedSvcPesmgmtProcesseds

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' A name given here is kept, because InitializeClass only fills in Name when it is empty.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

#Region "Methods"
    Protected Overrides Sub InitializeClass()

      ' Only an empty Name is replaced, and Length is read on Name directly, so Name must not be
      ' Nothing at this point.
      If Name.Length = 0 Then
        Name = "UserDefinedSvcPesmgmtProcesseds"
      End If
      CALNENIXNamespace = Enumerations.NamespaceEnum.User_UserDefinedInfo
      _ListInterface = GetType(IUserDefinedSvcPesmgmtProcesseds)
      ' The concrete types are looked up from the interfaces rather than named directly, so
      ' whatever type App maps to each interface is the one used.
      _ListType = App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedSvcPesmgmtProcessed)
      _ItemType = App.GetAPITypeForInterface(_ItemInterface)

    End Sub

    ''' <summary>
    ''' Get a IUserDefinedSvcPesmgmtProcessed object from the list by index.
    ''' </summary>
    ''' <param name="nIndex">The requested object index.</param>
    ''' <returns>A IUserDefinedSvcPesmgmtProcessed object.</returns>
    ''' <remarks>The purpose of this method is to make the list object more compatible with
    ''' Microsofts' list class interfaces such as ICollection and IList.</remarks>
    Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSvcPesmgmtProcessed Implements IUserDefinedSvcPesmgmtProcesseds.Item
      Get
        ' Out-of-range indexes return Nothing instead of throwing: with three items, indexes 0 to
        ' 2 return items, while -1 or 3 return Nothing, so callers must check the result.
        If nIndex >= 0 And nIndex < Items.Count Then
          Item = CType(MyBase.Item(nIndex), IUserDefinedSvcPesmgmtProcessed)
        Else
          Item = Nothing
        End If
      End Get
    End Property

    Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ProcessId As Integer) Implements IUserDefinedSvcPesmgmtProcesseds.Fill
      ' Reset drops criteria left by an earlier Fill so they don't combine with the new key; the
      ' three filter names equal the schema property names of the key.
      Filter.Reset()
      Filter.Add("MasterCustomerId", MasterCustomerId)
      ' The integer keys are added as strings, so Fill("ABC", 0, 5) filters on "ABC", "0" and "5".
      Filter.Add("SubcustomerId", CStr(SubcustomerId))
      Filter.Add("ProcessId", CStr(ProcessId))
      Fill()
    End Sub

    ''' <summary>
    ''' Add a new IUserDefinedSvcPesmgmtProcessed object to the collection.
    ''' </summary>
    ''' <returns>The index of the added object</returns>
    Public Overridable Shadows Function Add(ByVal Item As IUserDefinedSvcPesmgmtProcessed) As Integer Implements IUserDefinedSvcPesmgmtProcesseds.Add
      ' Count - 1 is the new index only if the base Add appends at the end; for example, with two
      ' items already present, the new one is reported at index 2.
      MyBase.Add(CType(Item, IBusinessObject))
      Add = Count - 1
    End Function

    ''' <summary>
    ''' Create a new IUserDefinedSvcPesmgmtProcessed object and add it to the collection.
    ''' </summary>
    ''' <returns>A new IUserDefinedSvcPesmgmtProcessed object</returns>
    ''' <remarks>This method creates a new IUserDefinedSvcPesmgmtProcessed object by calling CreateNew then
    ''' adds this object to the collection.</remarks>
    Public Overridable Shadows Function AddNew() As IUserDefinedSvcPesmgmtProcessed Implements IUserDefinedSvcPesmgmtProcesseds.AddNew
      ' Creates the item, appends it, and then fetches it back through Item by the returned index,
      ' so the caller gets the instance as the list holds it.
      AddNew = Item(Add(CreateNew()))
    End Function

    ''' <summary>
    ''' Create a new IUserDefinedSvcPesmgmtProcessed object but don't add it to the collection.
    ''' </summary>
    ''' <returns>A new IUserDefinedSvcPesmgmtProcessed object</returns>
    ''' <remarks>This method is most commonly called when you are creating  a IUserDefinedSvcPesmgmtProcessed object to
    ''' insert into to the middle of the collection.</remarks>
    Public Shadows Function CreateNew() As IUserDefinedSvcPesmgmtProcessed Implements IUserDefinedSvcPesmgmtProcesseds.CreateNew
      ' The CType cast throws InvalidCastException if the object from BaseCreateNew does not
      ' implement the item interface.
      CreateNew = CType(BaseCreateNew(), IUserDefinedSvcPesmgmtProcessed)
      ' This replaces whatever AddedOn value BaseCreateNew gave the new object.
      CreateNew.AddedOn = Date.Now
    End Function

    ''' <summary>
    ''' Remove the selected IUserDefinedSvcPesmgmtProcessed object from the collection.
    ''' </summary>
    ''' <remarks>To mark an object for deletion instead of removal use the 'Delete'
    ''' method instead of the 'Remove' method.</remarks>
    Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedSvcPesmgmtProcessed) Implements IUserDefinedSvcPesmgmtProcesseds.Remove
      MyBase.Remove(CType(Item, IBusinessObject))
    End Sub


#End Region

#Region "Schema"

    Protected Overrides Sub InitializeSchema()
      ' The schema takes the list interface's full name from _ListInterface; if this ran before
      ' InitializeClass, FullName would be read from Nothing.
      Dim _Schema As ISchema = New Schema
      _Schema.Name = Me._ListInterface.FullName
      _Schema.ItemCaption = "SVC PES MGMT Processed"
      ' Each property below pairs a property Name with a ColumnName in this table, for example
      ' MasterCustomerId with MASTER_CUSTOMER_ID.
      _Schema.TableName = "USR_SVC_PESMGMT_PROCESSED"
      _Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

      Dim Item As New StringValuePropertyInfo()
      With Item
        .Name = "MasterCustomerId"
        .ColumnName = "MASTER_CUSTOMER_ID"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Data
        .Caption = "Master Customer Id"
        .Description = "Master Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' KeyPosition 1, 2 and 3 on MasterCustomerId, SubcustomerId and ProcessId order the
        ' three-part key that Fill filters on, and every later property uses 0.
        .KeyPosition = 1
        .AccessModifier = Enumerations.AccessModifiers.Protected
        .MaxLength = 12
      End With
      _Schema.Add(Item)

      Dim Item2 As New IntegerValuePropertyInfo()
      With Item2
        .Name = "SubcustomerId"
        .ColumnName = "SUB_CUSTOMER_ID"
        .Type = GetType(Integer)
        .PropertyType = Enumerations.PropertyTypeEnum.Data
        .Caption = "Sub Customer Id"
        .Description = "Sub Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = Enumerations.AccessModifiers.Protected
        ' SubcustomerId defaults to 0 and is bounded to the range 0 through 999.
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999
      End With
      _Schema.Add(Item2)

      Dim Item3 As New IntegerValuePropertyInfo()
      With Item3
        .Name = "ProcessId"
        .ColumnName = "PROCESS_ID"
        .Type = GetType(Integer)
        .PropertyType = Enumerations.PropertyTypeEnum.Data
        .Caption = "Process Id"
        .Description = "Process Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 3
        .AccessModifier = Enumerations.AccessModifiers.Protected
        ' ProcessId is auto-numbered while still third in the key, and its allowed range runs from
        ' -999999999 to 999999999.
        .IsAutoNumbered = True
        .MinValue = -999999999
        .MaxValue = 999999999
      End With
      _Schema.Add(Item3)

      Dim Item4 As New StringValuePropertyInfo()
      With Item4
        .Name = "OrderNumber"
        .ColumnName = "ORDER_NO"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Data
        .Caption = "Order Number"
        .Description = "Order Number"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Protected
        .MaxLength = 10
      End With
      _Schema.Add(Item4)

      Dim Item5 As New StringValuePropertyInfo()
      With Item5
        .Name = "FailureMessage"
        .ColumnName = "FAILURE_MESSAGE"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Data
        .Caption = "Failure Message"
        .Description = "Failure Message"
        .IsValueType = True
        ' FailureMessage, ChangedBy and ChangedOn are the only properties here with IsRequired set
        ' to False.
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Protected
        .MaxLength = 255
      End With
      _Schema.Add(Item5)

      Dim Item6 As New StringValuePropertyInfo()
      With Item6
        ' AddedBy and ChangedBy map to ADDOPER and MODOPER, and each allows 20 characters.
        .Name = "AddedBy"
        .ColumnName = "ADDOPER"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Data
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Protected
        .MaxLength = 20
      End With
      _Schema.Add(Item6)


      Dim Item7 As New DateValuePropertyInfo()
      With Item7
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(DateTime)
        .PropertyType = Enumerations.PropertyTypeEnum.Data
        .Caption = "Added On"
        .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Protected
        ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to each row's
        ' own insert time.
        .DefaultValue = Date.Now
      End With
      _Schema.Add(Item7)


      Dim Item8 As New StringValuePropertyInfo()
      With Item8
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(System.String)
        .PropertyType = Enumerations.PropertyTypeEnum.Data
        .Caption = "Modified By"
        .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Protected
        .MaxLength = 20
      End With
      _Schema.Add(Item8)


      Dim Item9 As New DateValuePropertyInfo()
      With Item9
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = Enumerations.PropertyTypeEnum.Data
        .Caption = "Modified On"
        .Description = "Modified On"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Protected
      End With
      _Schema.Add(Item9)


      Dim Item10 As New LongValuePropertyInfo()
      With Item10
        .Name = "ConcurrencyId"
        .ColumnName = "CONCURRENCY_ID"
        .Type = GetType(Long)
        .PropertyType = Enumerations.PropertyTypeEnum.Data
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Protected
        .DefaultValue = 0
        .MinValue = 0
        ' The upper bound of 999999999999 exceeds the Integer range, which is why this property
        ' uses the Long type.
        .MaxValue = 999999999999
      End With
      _Schema.Add(Item10)

      ' The schema is added to Schemas only after all ten properties are in it.
      Schemas.Add(_Schema)
    End Sub

    Public Shared Shadows Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      ' oListType holds the concrete item type that App maps to the item interface, not the list
      ' type.
      Dim oListType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedSvcPesmgmtProcessed))
      ' FlattenHierarchy lets the lookup also find a public static PropertyDescriptors declared on
      ' a base class of the item type.
      Dim oMethod As System.Reflection.MethodInfo = oListType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
      ' If the item type has no such method, TypeDescriptor reads the descriptors from the type
      ' itself; otherwise the static method is invoked with no target and no arguments, and its
      ' result is cast.
      If oMethod Is Nothing Then
        Return System.ComponentModel.TypeDescriptor.GetProperties(oListType)
      Else
        Return CType(oMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If
    End Function
#End Region
  End Class


End Namespace

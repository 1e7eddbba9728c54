' Manages a collection of order-detail audit records and describes how they map to the
' USR_ORDER_DETAIL_AUDIT table. InitializeClass runs first and resolves the list and item types
' from their interfaces through [Global].App. InitializeSchema then builds one schema that links
' each property name to a column, key position, and range. The four-argument Fill loads rows by
' resetting the shared Filter, adding all four key parts as strings, and calling the base Fill.
' New items come from CreateNew, which stamps AddedOn. AddNew chains CreateNew, Add, and the typed
' indexer to return the stored item.
Option Explicit On 
Option Strict On

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

<Serializable()> _
Public Class UserDefinedOrderDetailAudits
  Inherits BusinessObjectCollection
  Implements IUserDefinedOrderDetailAudits

#Region " Class Factory "

#Region " Constructors "

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub

  Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
    ' Creates the collection under a given Name, so InitializeClass keeps that name instead of
    ' applying the default.
    MyBase.New(Name, ParentObject)
  End Sub
#End Region

  ' New deserialization constructor
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

  ' InitializeClass
  Protected Overrides Sub InitializeClass()
    ' The default name is applied only when none was given, so a name passed to the Name and
    ' ParentObject constructor survives.
    If Name.Length = 0 Then Name = "UserDefinedOrderDetailAudits"
    CALNENIXNamespace = Enumerations.NamespaceEnum.User_UserDefinedInfo
    _ListInterface = GetType(IUserDefinedOrderDetailAudits)
    ' The concrete list type is looked up from the interface at run time, not fixed here; the item
    ' type is resolved the same way below.
    _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
    _ItemInterface = GetType(IUserDefinedOrderDetailAudit)
    _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
  End Sub

#End Region
  
  ' Indexer casted to proper type
  Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOrderDetailAudit Implements IUserDefinedOrderDetailAudits.Item
    Get
      ' An out-of-range index returns Nothing instead of throwing; with 3 items, index 3 or -1
      ' gives Nothing.
      If (nIndex >= 0 And nIndex < MyBase.Items.Count) Then
        Return CType(MyBase.Item(nIndex), IUserDefinedOrderDetailAudit)
      End If
      Return Nothing
    End Get
  End Property

  ' Overloaded Fill() method
  Public Overridable Overloads Sub Fill(ByVal OrderNumber As String, ByVal OrderLineNumber As Decimal, _
      ByVal ChangeDate As Date, ByVal ChangeOper As String) Implements IUserDefinedOrderDetailAudits.Fill
    ' Reset clears any earlier criteria, so repeated Fill calls do not combine filters from
    ' previous lookups.
    Filter.Reset()
    Filter.Add("OrderNumber", OrderNumber)
    ' CStr turns the decimal and date key parts into text in the current culture's format, because
    ' Filter takes string values.
    Filter.Add("OrderLineNumber", CStr(OrderLineNumber))
    Filter.Add("ChangeDate", CStr(ChangeDate))
    Filter.Add("ChangeOper", ChangeOper)
    ' The parameterless base Fill runs with exactly these four criteria, one for each key column.
    Fill()
  End Sub

  ' Add() method
  Public Overridable Overloads Function Add(ByVal Item As IUserDefinedOrderDetailAudit) As Integer Implements IUserDefinedOrderDetailAudits.Add
    MyBase.Add(Item)
    ' Count - 1 is returned as the new item's position; if the list held 3 items before, this
    ' returns 3.
    Return Count - 1
  End Function

  ' AddNew() method
  Public Overridable Overloads Function AddNew() As IUserDefinedOrderDetailAudit Implements IUserDefinedOrderDetailAudits.AddNew
    ' The item is created, appended, and then read back through the typed indexer at the index Add
    ' returned.
    Return Item(Add(CreateNew()))
  End Function

  ' CreateNew() method
  Public Overloads Function CreateNew() As IUserDefinedOrderDetailAudit Implements IUserDefinedOrderDetailAudits.CreateNew
    ' BaseCreateNew builds an instance of the item type resolved in InitializeClass, which is then
    ' cast to the item interface.
    Dim NewItem As IUserDefinedOrderDetailAudit = CType(MyBase.BaseCreateNew(), IUserDefinedOrderDetailAudit)
    ' AddedOn is set on every call, so each new record gets its own creation time.
    NewItem.AddedOn = Date.Now
    Return NewItem
  End Function

  ' Remove() method
  Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedOrderDetailAudit) Implements IUserDefinedOrderDetailAudits.Remove
    MyBase.Remove(Item)
  End Sub

#Region "GetSchema implementation"

  ' InitializeSchema
  Protected Overrides Sub InitializeSchema()
    Dim oSchema As ISchema

    oSchema = New Schema()
    ' The schema name comes from _ListInterface, so InitializeClass must already have set that
    ' field.
    oSchema.Name = _ListInterface.FullName
    oSchema.ItemCaption = "Order Detail Audit"
    ' Every column added below maps to this single table.
    oSchema.TableName = "USR_ORDER_DETAIL_AUDIT"
    oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

    ' OrderNumber
    Dim OrderNumber_PropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo
    With OrderNumber_PropertyInfo
      .Name = "OrderNumber"
      .ColumnName = "ORDER_NO"
      .Type = GetType(String)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Order No"
      .Description = "Order No"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      ' KeyPosition values 1 to 4 set the order of the composite key: OrderNumber,
      ' OrderLineNumber, ChangeDate, and ChangeOper.
      .KeyPosition = 1
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
      ' OrderNumber is limited to 10 characters, which must fit the ORDER_NO column.
      .MaxLength = 10
    End With
    oSchema.Add(OrderNumber_PropertyInfo)
    ' OrderLineNumber
    Dim OrderLineNumber_PropertyInfo As DecimalValuePropertyInfo = New DecimalValuePropertyInfo
    With OrderLineNumber_PropertyInfo
      .Name = "OrderLineNumber"
      .ColumnName = "ORDER_LINE_NO"
      .Type = GetType(Decimal)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Order Line No"
      .Description = "Order Line No"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 2
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
      .DefaultValue = 0
      ' The allowed range is plus or minus eighteen nines.
      .MinValue = -999999999999999999D
      .MaxValue = 999999999999999999D
    End With
    oSchema.Add(OrderLineNumber_PropertyInfo)
    ' ChangeDate
    Dim ChangeDate_PropertyInfo As DateValuePropertyInfo = New DateValuePropertyInfo
    With ChangeDate_PropertyInfo
      .Name = "ChangeDate"
      .ColumnName = "CHANGE_DATE"
      .Type = GetType(DateTime)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Change Date"
      .Description = "Change Date"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 3
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
    End With
    oSchema.Add(ChangeDate_PropertyInfo)
    ' ChangeOper
    Dim ChangeOper_PropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo
    With ChangeOper_PropertyInfo
      .Name = "ChangeOper"
      .ColumnName = "CHANGE_OPER"
      .Type = GetType(String)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Change Oper"
      .Description = "Change Oper"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 4
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
      ' ChangeOper allows up to 20 characters, the same limit as AddedBy and ChangedBy.
      .MaxLength = 20
    End With
    oSchema.Add(ChangeOper_PropertyInfo)
    ' ShipMasterCustomerId
    Dim ShipMasterCustomerId_PropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo
    With ShipMasterCustomerId_PropertyInfo
      .Name = "ShipMasterCustomerId"
      .ColumnName = "SHIP_MASTER_CUSTOMER_ID"
      .Type = GetType(String)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Ship Master Customer Id"
      .Description = "Ship Master Customer Id"
      .IsValueType = True
      ' The non-key properties from here on use KeyPosition 0 and are not required.
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
      .MaxLength = 12
    End With
    oSchema.Add(ShipMasterCustomerId_PropertyInfo)
    ' ShipSubcustomerId
    Dim ShipSubcustomerId_PropertyInfo As IntegerValuePropertyInfo = New IntegerValuePropertyInfo
    With ShipSubcustomerId_PropertyInfo
      .Name = "ShipSubcustomerId"
      .ColumnName = "SHIP_SUB_CUSTOMER_ID"
      .Type = GetType(Integer)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Ship Sub Customer Id"
      .Description = "Ship Sub Customer Id"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
      .DefaultValue = 0
      .MinValue = 0
      ' The range 0 to 999 matches the Integer property on the item class.
      .MaxValue = 999
    End With
    oSchema.Add(ShipSubcustomerId_PropertyInfo)
    ' ShipAddressId
    Dim ShipAddressId_PropertyInfo As LongValuePropertyInfo = New LongValuePropertyInfo
    With ShipAddressId_PropertyInfo
      .Name = "ShipAddressId"
      .ColumnName = "SHIP_ADDRESS_ID"
      .Type = GetType(Long)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Ship Address Id"
      .Description = "Ship Address Id"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
      .DefaultValue = 0
      .MinValue = 0
      ' Allows twelve-digit ids, which is why the item property is a Long.
      .MaxValue = 999999999999
    End With
    oSchema.Add(ShipAddressId_PropertyInfo)

#Region "Common System Properties"
    ' AddedBy property info object
    Dim AddedBy_PropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo
    With AddedBy_PropertyInfo
      .Name = "AddedBy"
      ' The property name AddedBy maps to column ADDOPER; property names and column names differ
      ' for all of these system fields.
      .ColumnName = "ADDOPER"
      .Type = GetType(String)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Added By"
      .Description = "Added By"
      .IsValueType = True
      ' AddedBy is required but is not filled in by CreateNew, so callers must set it themselves.
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
      .MaxLength = 20
    End With
    oSchema.Add(AddedBy_PropertyInfo)

    ' AddedOn property info object
    Dim AddedOn_PropertyInfo As DateValuePropertyInfo = New DateValuePropertyInfo
    With AddedOn_PropertyInfo
      .Name = "AddedOn"
      .ColumnName = "ADDDATE"
      .Type = GetType(Date)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Added On"
      .Description = "Added On"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
      ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to the time each
      ' row is added.
      .DefaultValue = Date.Now
    End With
    oSchema.Add(AddedOn_PropertyInfo)

    ' ChangedBy property info object
    Dim ChangedBy_PropertyInfo As StringValuePropertyInfo = New StringValuePropertyInfo
    With ChangedBy_PropertyInfo
      .Name = "ChangedBy"
      ' ChangedBy and ChangedOn map to the MODOPER and MODDATE columns and are optional.
      .ColumnName = "MODOPER"
      .Type = GetType(String)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Modified By"
      .Description = "Modified By"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
      .MaxLength = 20
    End With
    oSchema.Add(ChangedBy_PropertyInfo)

    ' ChangedOn property info object
    Dim ChangedOn_PropertyInfo As DateValuePropertyInfo = New DateValuePropertyInfo
    With ChangedOn_PropertyInfo
      .Name = "ChangedOn"
      .ColumnName = "MODDATE"
      .Type = GetType(Date)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Modified On"
      .Description = "Modified On"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
    End With
    oSchema.Add(ChangedOn_PropertyInfo)

    ' ConcurrencyId property info object
    Dim ConcurrencyId_PropertyInfo As LongValuePropertyInfo = New LongValuePropertyInfo
    With ConcurrencyId_PropertyInfo
      .Name = "ConcurrencyId"
      .ColumnName = "CONCURRENCY_ID"
      .Type = GetType(Long)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Concurrency Id"
      .Description = "Concurrency Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999999999999
    End With
    oSchema.Add(ConcurrencyId_PropertyInfo)

#End Region

    ' The finished schema is registered only once all of its properties have been added.
    Schemas.Add(oSchema)
  End Sub

  ''' <summary>
  ''' Returns property descriptors for the item type without needing an instance. It resolves the
  ''' concrete type from the interface the same way InitializeClass does.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
    Dim ItemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedOrderDetailAudit))
    ' FlattenHierarchy lets a public static PropertyDescriptors declared on a base class of the
    ' item type be found as well.
    Dim mi As System.Reflection.MethodInfo = ItemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or _
      System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
    If mi Is Nothing Then
      ' With no such method, standard reflection-based descriptors for the item type are used
      ' instead.
      Return System.ComponentModel.TypeDescriptor.GetProperties(ItemType)
    Else
      ' The method is static, so it is invoked with no target and no arguments, and its result is
      ' cast to the descriptor collection.
      Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
    End If
  End Function

#End Region

End Class

End Namespace

' Holds a list of unpaid order records and describes how they map to the USR_UNPAID_ORDERS table.
' InitializeClass names the list and resolves the concrete list and item types from their
' interfaces through [Global].App. InitializeSchema then builds the column schema, and because it
' reads _ListInterface it depends on InitializeClass having run first. Fill narrows a load to one
' order line by setting the two key columns as filter values before running the base Fill. New
' items come from CreateNew, which stamps AddedOn, while AddNew chains creation, insertion and
' lookup to return the stored item.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated

Namespace UserDefinedInfo

    <System.Serializable()> _
    Public Class UserDefinedUnpaidOrderes
        Inherits CALNENIX.API.Core.BusinessObjectCollection
        Implements IUserDefinedUnpaidOrderes


#Region " Business Methods "

        ''' <summary>
        ''' Returns Nothing for an index outside 0 to Count - 1 instead of raising an error; with
        ''' three items, indexes -1 and 3 both give Nothing.
        ''' </summary>
        ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedUnpaidOrders Implements IUserDefinedUnpaidOrderes.Item
            Get
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedUnpaidOrders)

                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Filter.Reset comes first so criteria from an earlier Fill are dropped; without it the
        ''' new order and line would be combined with the old conditions. The two values match the
        ''' schema's key positions 1 and 2, and the line number goes to the filter as text through
        ''' CStr, so 3D becomes "3".
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal OrderNumber As String, ByVal OrderLineNumber As Decimal) Implements IUserDefinedUnpaidOrderes.Fill
            Filter.Reset()
            Filter.Add("OrderNumber", OrderNumber)
            Filter.Add("OrderLineNumber", CStr(OrderLineNumber))
            Fill()
        End Sub

        ''' <summary>
        ''' Returns the new item's index as Count - 1, which relies on the base Add appending at the
        ''' end; adding to an empty list returns 0.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedUnpaidOrders) As Integer Implements IUserDefinedUnpaidOrderes.Add

            MyBase.Add(CType(Item, IBusinessObject))

            Return Me.Count - 1
        End Function

        ''' <summary>
        ''' Creates an item, appends it and fetches it back by the returned index, so the caller
        ''' gets the object the list now holds; Shadows hides the base AddNew for callers typed as
        ''' this class.
        ''' </summary>
        Public Overridable Shadows Function AddNew() As IUserDefinedUnpaidOrders Implements IUserDefinedUnpaidOrderes.AddNew
            Return Me.Item(Add(Me.CreateNew()))
        End Function

        ''' <summary>
        ''' Makes an item without adding it to the list; AddedOn is overwritten with DateTime.Now at
        ''' this call.
        ''' </summary>
        Public Shadows Function CreateNew() As IUserDefinedUnpaidOrders Implements IUserDefinedUnpaidOrderes.CreateNew
            Dim oItem As IUserDefinedUnpaidOrders = CType(BaseCreateNew(), IUserDefinedUnpaidOrders)
            oItem.AddedOn = System.DateTime.Now
            Return oItem
        End Function

        ''' <summary>
        ''' Casts to IBusinessObject and leaves the removal, including any handling of an item not
        ''' in the list, to the base Remove.
        ''' </summary>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedUnpaidOrders) Implements IUserDefinedUnpaidOrderes.Remove
            MyBase.Remove(CType(Item, IBusinessObject))
        End Sub

#End Region


#Region " Constructors "
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Both the name and the parent object are passed to the base unchanged.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

#End Region

#Region " Serialization "
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region " Private Methods"

        ''' <summary>
        ''' Keeps any name already set and falls back to the class name only when Name is empty.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            If Name.Length = 0 Then
                Name = "UserDefinedUnpaidOrderes"
            End If

            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
            _ListInterface = GetType(IUserDefinedUnpaidOrderes)
            ' The concrete list and item types come from the interface-to-type lookup in
            ' [Global].App rather than from this class, so the types used are whatever that lookup
            ' maps the interfaces to.
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedUnpaidOrders)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub


        Protected Overrides Sub InitializeSchema()
            ' The schema name is the full interface name set in InitializeClass; if _ListInterface
            ' were still Nothing this line would throw, so InitializeClass must run before
            ' InitializeSchema.
            Dim oSchema As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema
            oSchema.Name = _ListInterface.FullName
            oSchema.ItemCaption = "Unpaid Orders"
            oSchema.TableName = "USR_UNPAID_ORDERS"
            oSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

            ' KeyPosition 1 here and 2 on OrderLineNumber form the composite key that Fill filters
            ' on; every other column uses 0.
            Dim oOrderNumber As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
            With oOrderNumber
                .Name = "OrderNumber"
                .ColumnName = "ORDER_NO"
                .Type = GetType (String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Order No"
                .Description = "Order No"
                .IsValueType =  True
                .IsRequired =  True
                .Unicode =  False
                .KeyPosition = 1
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.None
                .MaxLength = 10
            End With
            oSchema.Add(oOrderNumber)

            Dim oOrderLineNumber As CALNENIX.API.Core.DecimalValuePropertyInfo = New CALNENIX.API.Core.DecimalValuePropertyInfo
            With oOrderLineNumber
                .Name = "OrderLineNumber"
                .ColumnName = "ORDER_LINE_NO"
                .Type = GetType (decimal)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Order Line No"
                .Description = "Order Line No"
                .IsValueType =  True
                .IsRequired =  True
                .Unicode =  False
                .KeyPosition = 2
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.None
                .DefaultValue = 0
                ' The bounds allow up to 18 digits on either side of zero: 999999999999999999 lies
                ' inside the range and 1000000000000000000 lies outside it.
                .MinValue = -999999999999999999
                .MaxValue = 999999999999999999
            End With
            oSchema.Add(oOrderLineNumber)

            'added by
            Dim oAddedBy As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
            ' IsRequired is True for AddedBy and AddedOn but False for ChangedBy and ChangedOn,
            ' matching a row that has not yet been modified.
            With oAddedBy
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType (String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType =  True
                .IsRequired =  True
                .Unicode =  False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.None
                .MaxLength = 20
            End With
            oSchema.Add(oAddedBy)


            'added on
            Dim oAddedOn As CALNENIX.API.Core.DateValuePropertyInfo = New CALNENIX.API.Core.DateValuePropertyInfo
            With oAddedOn
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType (date)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType =  True
                .IsRequired =  True
                .Unicode =  False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.None
                ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to
                ' the time each row is created.
                .DefaultValue = System.DateTime.Now
            End With
            oSchema.Add(oAddedOn)

            'changed by
            Dim oChangedBy As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
            With oChangedBy
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType (String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType =  True
                .IsRequired =  False
                .Unicode =  False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.None
                .MaxLength = 20
            End With
            oSchema.Add(oChangedBy)

            'changed on
            Dim oChangedOn As CALNENIX.API.Core.DateValuePropertyInfo = New CALNENIX.API.Core.DateValuePropertyInfo
            With oChangedOn
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType (date)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType =  True
                .IsRequired =  False
                .Unicode =  False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.None
            End With
            oSchema.Add(oChangedOn)


            'Concurrency
            Dim oConcurrencyId As CALNENIX.API.Core.LongValuePropertyInfo = New CALNENIX.API.Core.LongValuePropertyInfo
            With oConcurrencyId
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType (long)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType =  True
                .IsRequired =  True
                .Unicode =  False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.None
                ' ConcurrencyId starts at 0 and is limited to 0 through 999999999999, twelve
                ' nines.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            oSchema.Add(oConcurrencyId)


            'CycleBeginDate
            Dim oCycleBeginDate As CALNENIX.API.Core.DateValuePropertyInfo = New CALNENIX.API.Core.DateValuePropertyInfo
            ' CycleBeginDate, CycleEndDate and Subsystem are all optional, and Subsystem is capped
            ' at 4 characters.
            With oCycleBeginDate
                .Name = "CycleBeginDate"
                .ColumnName = "CYCLE_BEGIN_DATE"
                .Type = GetType (date)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Cycle Begin Date"
                .Description = "Cycle Begin Date"
                .IsValueType =  True
                .IsRequired =  False
                .Unicode =  False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.None
            End With
            oSchema.Add(oCycleBeginDate)

            'CycleEndDate
            Dim oCycleEndDate As CALNENIX.API.Core.DateValuePropertyInfo = New CALNENIX.API.Core.DateValuePropertyInfo
            With oCycleEndDate
                .Name = "CycleEndDate"
                .ColumnName = "CYCLE_END_DATE"
                .Type = GetType (date)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Cycle End Date"
                .Description = "Cycle End Date"
                .IsValueType =  True
                .IsRequired =  False
                .Unicode =  False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.None
            End With
            oSchema.Add(oCycleEndDate)


            'subsystem
            Dim oSubsystem As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
            With oSubsystem
                .Name = "Subsystem"
                .ColumnName = "SUBSYSTEM"
                .Type = GetType (String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Subsystem"
                .Description = "Subsystem"
                .IsValueType =  True
                .IsRequired =  False
                .Unicode =  False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.None
                .MaxLength = 4
            End With
            oSchema.Add(oSubsystem)

            ' Registering the schema in Schemas is the last step, after every column has been
            ' added to it.
            Schemas.Add(oSchema)
        End Sub

#End Region

        ''' <summary>
        ''' Hides property descriptors inherited from base class
        ''' </summary>
        Public Shared Shadows Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            ' Works on the concrete item type, not on this list, so the returned descriptors
            ' describe one row's properties.
            Dim objType As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedUnpaidOrders))
            ' FlattenHierarchy lets the search include inherited public static methods. If a
            ' PropertyDescriptors method is found, it is invoked with no instance and no
            ' arguments; otherwise TypeDescriptor.GetProperties lists the item type's properties
            ' directly.
            Dim [shadows] As System.Reflection.MethodInfo = objType.GetMethod("PropertyDescriptors", CType(((System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public) _
                            Or System.Reflection.BindingFlags.FlattenHierarchy), System.Reflection.BindingFlags))
            If [shadows] Is Nothing Then
                Return System.ComponentModel.TypeDescriptor.GetProperties(objType)
            Else
                Return CType([shadows].Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function
    End Class
End Namespace

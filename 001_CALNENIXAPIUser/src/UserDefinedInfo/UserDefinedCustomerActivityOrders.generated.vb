' Manages a list of customer activity order records. It sets which interface and concrete types
' the list and its items use, describes the backing table and its columns, and gives typed access,
' creation, filling and removal. InitializeClass sets the name, the interfaces and the types
' resolved from them through App.GetAPITypeForInterface. InitializeSchema then names the schema
' from _ListInterface, so it depends on that field already being set. Fill builds a filter on the
' two key columns and hands loading to the base Fill, while AddNew chains CreateNew, Add and the
' default Item property.
Option Strict Off
Option Explicit On 
Imports CALNENIX.API.Core
Imports System
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.Serialization

Namespace UserDefinedInfo


#Region " UserDefinedCustomerActivityOrders "

    ''' <summary>
    ''' Item storage and the parameterless Fill come from BusinessObjectCollection; the members
    ''' below add typed wrappers plus the class and schema setup.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCustomerActivityOrders 
        Inherits BusinessObjectCollection
        Implements IUserDefinedCustomerActivityOrders

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New( ByVal OrgId As String, ByVal OrgUnitId As String )
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New( ByVal Name As String, ByVal ParentObject As IBusinessObject )
            ' Used when the list hangs off a parent object under the given Name, which
            ' InitializeClass keeps as long as it is not empty.
            MyBase.New( Name, ParentObject )
        End Sub

#End Region

#Region " Serialization "

        ' This constructor is required by the .NET Framework in order to Deserialize an object
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region " InitializeClass "

        Protected Overrides Sub InitializeClass()
            ' A name supplied through a constructor wins; only an empty Name is replaced with the
            ' class's own name.
            If Name.Length = 0 Then
                Name = "UserDefinedCustomerActivityOrders"
            End If
            CALNENIXNamespace = CType(33, Enumerations.NamespaceEnum)
            _ListInterface = GetType(IUserDefinedCustomerActivityOrders)
            ' The concrete list and item types are looked up from the interfaces rather than named
            ' here, so the collection uses whatever type App maps to each interface.
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedCustomerActivityOrder)
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#End Region

#Region " IUserDefinedCustomerActivityOrders "

        Default Public Overloads ReadOnly Property Item( ByVal nIndex As Integer ) As IUserDefinedCustomerActivityOrder Implements IUserDefinedCustomerActivityOrders.Item
            Get
                ' Out-of-range indexes return Nothing instead of throwing. With three items,
                ' indexes 0 to 2 return items, while -1 and 3 both return Nothing.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType( MyBase.Item( nIndex ), IUserDefinedCustomerActivityOrder )
                Else
                    Return Nothing
                End If
            End Get
        End Property

        Public Overridable Overloads Sub Fill( ByVal CustomerActivityId As Long, ByVal OrderNumber As String ) Implements IUserDefinedCustomerActivityOrders.Fill
            ' Reset runs before the two Adds, so the criteria are set up from scratch on each
            ' call.
            Filter.Reset()

            ' The filter keys are the schema names of the two key columns (KeyPosition 1 and 2),
            ' which narrows the load to rows matching both values.
            Filter.Add("CustomerActivityId", CustomerActivityId)
            Filter.Add("OrderNumber", OrderNumber)

            ' The parameterless base Fill does the loading with the filter just built.
            Fill()
        End Sub

        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCustomerActivityOrder ) As Integer Implements IUserDefinedCustomerActivityOrders.Add
            ' Count is read after the base Add, so if Add appends at the end the return value is
            ' the new item's position. For example, adding to an empty list gives Count 1 and
            ' returns 0.
            MyBase.Add(Item)

            Return Me.Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedCustomerActivityOrder Implements IUserDefinedCustomerActivityOrders.AddNew
            ' Creates the item, adds it, then fetches it back through the default Item property
            ' using the index Add returned, so the caller gets the instance now held by the list.
            Return Me(Add(CreateNew()))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedCustomerActivityOrder Implements IUserDefinedCustomerActivityOrders.CreateNew
            Dim objItem As IUserDefinedCustomerActivityOrder = CType(MyBase.BaseCreateNew(), IUserDefinedCustomerActivityOrder)
            ' AddedOn is stamped with the current time for each item before it is added to any
            ' list. AddedBy and the other required values are left for the caller.
            objItem.AddedOn = Now
            Return objItem
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCustomerActivityOrder) Implements IUserDefinedCustomerActivityOrders.Remove
            ' Typed wrapper only; the removal itself is done by the base collection.
            MyBase.Remove(Item)
        End Sub

#End Region

#Region " InitializeSchema "

        Protected Overrides Sub InitializeSchema()

            ' CREATE DB SCHEMA
            Dim objSchema As ISchema = New Schema

            ' Reads _ListInterface, so InitializeClass must have run first or this line fails on
            ' Nothing.
            objSchema.Name = _ListInterface.FullName
            objSchema.ItemCaption = "Cus Activity Order"
            objSchema.TableName = "USR_CUS_ACTIVITY_ORDER"
            objSchema.DatabaseObjectType = 0

            Dim objProperty As StringValuePropertyInfo
            Dim datetimeProperty As DateValuePropertyInfo
            Dim longProperty As LongValuePropertyInfo


            ' A new property-info object is created before each With block, so reusing the three
            ' variables never makes two schema entries share one instance.
            longProperty = New LongValuePropertyInfo
            With longProperty
                .Name = "CustomerActivityId"
                .ColumnName = "CUS_ACTIVITY_ID"
                .Type = GetType(Long)
                .PropertyType = 0
                .Caption = "Cus Activity Id"
                .Description = "Cus Activity Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition 1 here and 2 on OrderNumber make a two-part key in that order; the
                ' other columns use 0.
                .KeyPosition = 1
                .AccessModifier = Enumerations.AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            objSchema.Add(longProperty)


            objProperty = New StringValuePropertyInfo
            With objProperty
                .Name = "OrderNumber"
                .ColumnName = "ORDER_NO"
                .Type = GetType(String)
                .PropertyType = 0
                .Caption = "Order No"
                .Description = "Order No"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = Enumerations.AccessModifiers.Public
                .MaxLength = 10
            End With
            objSchema.Add(objProperty)


            objProperty = New StringValuePropertyInfo
            With objProperty
                .Name = "Note"
                .ColumnName = "NOTE"
                .Type = GetType(String)
                .PropertyType = 0
                .Caption = "Note"
                .Description = "Note"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                .MaxLength = 255
            End With
            objSchema.Add(objProperty)


            objProperty = New StringValuePropertyInfo
            With objProperty
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = 0
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                ' Required, yet it has no default and CreateNew does not set it, so callers have
                ' to supply it.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                .MaxLength = 20
            End With
            objSchema.Add(objProperty)


            datetimeProperty = New DateValuePropertyInfo
            With datetimeProperty
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(DateTime)
                .PropertyType = 0
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                ' Now is read once, when the schema is built, so CreateNew sets AddedOn to the time
                ' each record is created.
                .DefaultValue = Now
            End With
            objSchema.Add(datetimeProperty)


            objProperty = New StringValuePropertyInfo
            With objProperty
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = 0
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                .MaxLength = 20
            End With
            objSchema.Add(objProperty)


            datetimeProperty = New DateValuePropertyInfo
            With datetimeProperty
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(DateTime)
                .PropertyType = 0
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
            End With
            objSchema.Add(datetimeProperty)


            longProperty = New LongValuePropertyInfo
            With longProperty
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = 0
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                ' Required with a default of 0; nothing in this file changes it afterward.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            objSchema.Add(longProperty)

            ' Exactly one schema is registered, after all eight properties have been added to it.
            Schemas.Add(objSchema)

        End Sub

#End Region

        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            ' Shared, so it needs no instance; the item type is resolved the same way
            ' InitializeClass resolves _ItemType.
            Dim ItemType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedCustomerActivityOrder))
            ' FlattenHierarchy lets a public shared PropertyDescriptors declared on a base class
            ' of the item type be found too. If several public static overloads share the name,
            ' GetMethod throws AmbiguousMatchException.
            Dim method As System.Reflection.MethodInfo = ItemType.GetMethod( "PropertyDescriptors", _
                  BindingFlags.Public Or _
                  BindingFlags.Static Or _
                  BindingFlags.FlattenHierarchy _
                 )
            If method Is Nothing Then
                ' Without such a method, the descriptors come from TypeDescriptor for the item
                ' type.
                Return TypeDescriptor.GetProperties(ItemType)
            Else
                ' Invoking with Nothing as target and arguments calls the shared method with no
                ' parameters; its result must be a PropertyDescriptorCollection or the cast
                ' throws.
                Return CType(method.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

    End Class

#End Region

End Namespace

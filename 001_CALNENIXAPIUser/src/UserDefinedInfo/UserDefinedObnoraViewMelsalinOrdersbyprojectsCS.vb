Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations


Namespace UserDefinedInfo

    ''' <summary>
    ''' The collection class that contains the business object of UserDefinedObnoraViewMelsalinOrdersbyprojects
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
    Public Class UserDefinedObnoraViewMelsalinOrdersbyprojects
        Inherits BusinessObjectCollection
        Implements IUserDefinedObnoraViewMelsalinOrdersbyprojects


        ''' <summary>
        ''' Default constructor.
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Constructor used when a Parent is known and a Portal is being used.
        ''' </summary>
        ''' <param name="OrgId">The Org Id.</param>
        ''' <param name="OrgUnitId">The Org Unit Id.</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Constructor used when a root object is required.
        ''' </summary>
        ''' <param name="Name">The object Name.</param>
        ''' <param name="ParentObject">The parent business object.</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Constructor used by serialization.
        ''' </summary>
        ''' <param name="info"></param>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The serialization formatter calls this constructor when a Serializable instance is
            ' rebuilt, so the signature must stay as it is.
            MyBase.New(info, context)
        End Sub

        Protected Overrides Sub InitializeClass()
            ' The default name is set only when the name is empty, so a name passed to the (Name,
            ' ParentObject) constructor is kept.
            If Name.Length = 0 Then
                Name = "UserDefinedObnoraViewMelsalinOrdersbyprojects"
            End If

            ' The concrete list and item types are looked up from their interfaces at runtime
            ' through [Global].App. The types used therefore come from that lookup and not from
            ' the class names in this file.
            CALNENIXNamespace = NamespaceEnum.All_20_Registration_20_and_20_Licensing_20_UI_ZZNONE
            _ListInterface = GetType(IUserDefinedObnoraViewMelsalinOrdersbyprojects)
            ' _ListType is resolved only after _ListInterface has been assigned on the line above,
            ' so these pairs must stay in this order.
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedObnoraViewMelsalinOrdersbyproject)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

        End Sub

        ''' <summary>
        ''' An indexed property to make the collection class look like a simple array of business objects.
        ''' </summary>
        ''' <param name="nIndex">The index of the item to get.</param>
        ''' <value></value>
        ''' <remarks></remarks>
        Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewMelsalinOrdersbyproject _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyprojects.Item
            Get

                ' Out-of-range indexes, whether negative or at or past Count, return Nothing
                ' instead of throwing, so callers must check the result before using it. Both
                ' sides of the And are always evaluated, which is harmless here because neither
                ' side has side effects.
                If (nIndex >= 0 And nIndex < Me.Items.Count) Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewMelsalinOrdersbyproject)
                End If
                Return Nothing
            End Get
        End Property

        Public Overridable Overloads Sub Fill( _
            ByVal ProjectId As Long) _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyprojects.Fill
            ' The filter is cleared first so that a second Fill call replaces the earlier project
            ' criterion instead of adding to it.
            Filter.Reset()
            ' Filter values are passed as text, so the Long project id is turned into a string
            ' here. Fill accepts any Long, but the schema range for ProjectId is 0 to
            ' 999999999999.
            Filter.Add("ProjectId", CStr(ProjectId))
            ' The parameterless base Fill reloads the collection using the filter that was just
            ' set.
            Fill()
        End Sub

        ''' <summary>
        ''' This method represents the zero-parameter create helper method for creating a new business object
        ''' in the collection.
        ''' </summary>
        ''' <returns>The newly created item.</returns>
        Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewMelsalinOrdersbyproject _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyprojects.AddNew
            ' The item is created, added, and then read back through the indexer, so the caller
            ' gets the same instance that the collection now holds.
            Return Me.Item(Me.Add(CreateNew()))
        End Function

        ''' <summary>
        ''' This method represents the add helper method for adding a business
        ''' object to the collection.
        ''' </summary>
        ''' <param name="Item">The item to add.</param>
        ''' <returns>The index number of the newly added item.</returns>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewMelsalinOrdersbyproject) _
            As Integer _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyprojects.Add
            MyBase.Add(Item)
            ' Count - 1 is the index of the new item only while the base Add appends at the end of
            ' the list. AddNew depends on this index to return the item it created.
            Return Me.Count - 1
        End Function


        ''' <summary>
        ''' This method represents the create helper method for creating a new business object
        ''' in the collection.
        ''' </summary>
        ''' <returns>The newly created item.</returns>
        Public Shadows Function CreateNew() As IUserDefinedObnoraViewMelsalinOrdersbyproject _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyprojects.CreateNew
            ' Shadows hides the base CreateNew so that callers get the item interface type instead
            ' of the general business object.
            Return CType(MyBase.BaseCreateNew(), IUserDefinedObnoraViewMelsalinOrdersbyproject)
        End Function

        ''' <summary>
        ''' This method represents the remove helper method for removing a business
        ''' object from the collection.
        ''' </summary>
        ''' <param name="Item">The item to remove.</param>
        ''' <remarks></remarks>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewMelsalinOrdersbyproject) Implements IUserDefinedObnoraViewMelsalinOrdersbyprojects.Remove
            MyBase.Remove(Item)
        End Sub

        ''' <summary>
        ''' Initializes the collection class schema. The schema consists of information about the object including
        ''' its properties, lookups, relationships, messages, etc.
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub InitializeSchema()
            Dim oSchema As ISchema = New Schema()

            ' The schema is named after the list interface's full name, not the view name. The
            ' view name is used for the caption and the table name below.
            oSchema.Name = Me._ListInterface.FullName
            oSchema.ItemCaption = "USR_OBNORA_VW_MELSALIN_OrdersByProject"
            oSchema.TableName = "USR_OBNORA_VW_MELSALIN_OrdersByProject"
            ' The schema is bound to a database view. Every item property is read-only and the
            ' collection is only filled, never saved.
            oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.ViewType

            Dim projectIdInfo As New LongValuePropertyInfo()
            With projectIdInfo
                .Name = "ProjectId"
                .ColumnName = "PROJECT_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Project Id"
                .Description = "Project Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' ProjectId is the only column with a nonzero key position; every other column
                ' uses 0. Fill(ProjectId) filters on this same property name.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.PrivateAccess
                .DefaultValue = 0
                .MinValue = 0L
                ' The range 0 to 999999999999 allows up to twelve digits and no negative ids.
                .MaxValue = 999999999999L
            End With
            oSchema.Add(projectIdInfo)

            Dim projectCodeInfo As New StringValuePropertyInfo()
            With projectCodeInfo
                .Name = "ProjectCode"
                .ColumnName = "PROJECT_CODE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Project Code"
                .Description = "Project Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.PrivateAccess
                ' Unicode is False and the value is limited to 24 characters, matching the view
                ' column.
                .MaxLength = 24
            End With
            oSchema.Add(projectCodeInfo)

            Dim projectDescriptionInfo As New StringValuePropertyInfo()
            With projectDescriptionInfo
                .Name = "ProjectDescription"
                .ColumnName = "PROJECT_DESCRIPTION"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Project Description"
                .Description = "Project Description"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.PrivateAccess
                .MaxLength = 500
            End With
            oSchema.Add(projectDescriptionInfo)

            Dim orderNumberInfo As New StringValuePropertyInfo()
            With orderNumberInfo
                .Name = "OrderNumber"
                .ColumnName = "ORDER_NO"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Order No"
                .Description = "Order No"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.PrivateAccess
                ' Order numbers are limited to ten characters.
                .MaxLength = 10
            End With
            oSchema.Add(orderNumberInfo)

            Dim orderLineNumberInfo As New DecimalValuePropertyInfo()
            With orderLineNumberInfo
                .Name = "OrderLineNumber"
                .ColumnName = "ORDER_LINE_NO"
                .Type = GetType(System.Decimal)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Order Line No"
                .Description = "Order Line No"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.PrivateAccess
                .DefaultValue = 0
                ' The line number is a Decimal with an eighteen-digit range in either direction
                ' and a default of 0.
                .MinValue = -999999999999999999D
                .MaxValue = 999999999999999999D
            End With
            oSchema.Add(orderLineNumberInfo)

            Dim orderDateInfo As New DateValuePropertyInfo()
            With orderDateInfo
                .Name = "OrderDate"
                .ColumnName = "ORDER_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Order Date"
                .Description = "Order Date"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.PrivateAccess
            End With
            oSchema.Add(orderDateInfo)

            Dim invoiceDateInfo As New DateValuePropertyInfo()
            With invoiceDateInfo
                .Name = "InvoiceDate"
                .ColumnName = "INVOICE_DATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Invoice Date"
                .Description = "Invoice Date"
                .IsValueType = True
                ' InvoiceDate is the only date that is not required. OrderDate on the property
                ' above is required.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.PrivateAccess
            End With
            oSchema.Add(invoiceDateInfo)

            Dim billableHoursInfo As New DecimalValuePropertyInfo()
            With billableHoursInfo
                .Name = "BillableHours"
                .ColumnName = "BILLABLE_HOURS"
                .Type = GetType(System.Decimal)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Billable Hours"
                .Description = "Billable Hours"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.PrivateAccess
                .DefaultValue = 0
                .MinValue = -999999999999999999D
                .MaxValue = 999999999999999999D
            End With
            oSchema.Add(billableHoursInfo)

            Dim orderHourlyPriceInfo As New DecimalValuePropertyInfo()
            With orderHourlyPriceInfo
                .Name = "OrderHourlyPrice"
                .ColumnName = "ORDER_HOURLY_PRICE"
                .Type = GetType(System.Decimal)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Order Hourly Price"
                .Description = "Order Hourly Price"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.PrivateAccess
                .DefaultValue = 0
                ' The range allows ten integer digits and two decimal places, for example
                ' 9999999999.99. The line total and the adjustment use the same range.
                .MinValue = -9999999999.99D
                .MaxValue = 9999999999.99D
            End With
            oSchema.Add(orderHourlyPriceInfo)

            Dim orderHoursInfo As New DecimalValuePropertyInfo()
            With orderHoursInfo
                .Name = "OrderHours"
                .ColumnName = "ORDER_HOURS"
                .Type = GetType(System.Decimal)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Order Hours"
                .Description = "Order Hours"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.PrivateAccess
                .DefaultValue = 0
                ' Hours use the wide eighteen-digit range, while price and money columns use the
                ' narrower two-decimal ranges.
                .MinValue = -999999999999999999D
                .MaxValue = 999999999999999999D
            End With
            oSchema.Add(orderHoursInfo)

            Dim orderLineTotalInfo As New DecimalValuePropertyInfo()
            With orderLineTotalInfo
                .Name = "OrderLineTotal"
                .ColumnName = "ORDER_LINE_TOTAL"
                .Type = GetType(System.Decimal)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Order Line Total"
                .Description = "Order Line Total"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.PrivateAccess
                .DefaultValue = 0
                .MinValue = -9999999999.99D
                .MaxValue = 9999999999.99D
            End With
            oSchema.Add(orderLineTotalInfo)

            Dim orderAdjustmentInfo As New DecimalValuePropertyInfo()
            With orderAdjustmentInfo
                .Name = "OrderAdjustment"
                .ColumnName = "ORDER_ADJUSTMENT"
                .Type = GetType(System.Decimal)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Order Adjustment"
                .Description = "Order Adjustment"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.PrivateAccess
                .DefaultValue = 0
                .MinValue = -9999999999.99D
                .MaxValue = 9999999999.99D
            End With
            oSchema.Add(orderAdjustmentInfo)

            Dim orderActualTotalInfo As New DecimalValuePropertyInfo()
            With orderActualTotalInfo
                .Name = "OrderActualTotal"
                .ColumnName = "ORDER_ACTUAL_TOTAL"
                .Type = GetType(System.Decimal)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Order Actual Total"
                .Description = "Order Actual Total"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.PrivateAccess
                .DefaultValue = 0
                ' The actual total allows thirteen integer digits, three more than the line total
                ' and adjustment. For example, 9999999999.99 + 9999999999.99 = 19999999999.98
                ' still fits within this range.
                .MinValue = -9999999999999.99D
                .MaxValue = 9999999999999.99D
            End With
            oSchema.Add(orderActualTotalInfo)

            ' The schema is registered only after every property has been added to it.
            Schemas.Add(oSchema)
        End Sub

        ''' <summary>
        ''' Returns the property descriptors of the business object type held by this collection.
        ''' </summary>
        ''' <returns>The property descriptors of the item type.</returns>
        ''' <remarks></remarks>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            ' This function is Shared, so it cannot use the instance fields set in
            ' InitializeClass. It resolves the item type on its own instead.
            Dim ListType As System.Type
            Dim ListInterface As System.Type
            Dim ListMethod As System.Reflection.MethodInfo
            ListInterface = GetType(IUserDefinedObnoraViewMelsalinOrdersbyproject)
            ListType = [Global].App.GetAPITypeForInterface(ListInterface)
            ' FlattenHierarchy lets a public static PropertyDescriptors declared on a base class
            ' of the item type be found. In .NET, GetMethod throws AmbiguousMatchException if more
            ' than one overload with that name is visible.
            ListMethod = ListType.GetMethod("PropertyDescriptors", _
                System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)

            ' If the item type has no static PropertyDescriptors method, the descriptors come from
            ' TypeDescriptor on the resolved type.
            If (ListMethod Is Nothing) Then
                Return TypeDescriptor.GetProperties(ListType)
            End If
            ' The method is invoked with no target and no arguments, so it must be static and take
            ' no parameters. Its result is cast to PropertyDescriptorCollection.
            Return CType(ListMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End Function

    End Class


    ''' <summary>
    ''' The UserDefinedObnoraViewMelsalinOrdersbyproject class represents an instance of the USR_OBNORA_VW_MELSALIN_OrdersByProject business object.
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
    Public Class UserDefinedObnoraViewMelsalinOrdersbyproject
        Inherits BusinessObject
        Implements IUserDefinedObnoraViewMelsalinOrdersbyproject


        ''' <summary>
        ''' Default constructor.
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Constructor used when a new instance is being loaded from a BusinessObjectCollection instance.
        ''' </summary>
        ''' <param name="Container">The container for this instance.</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        ''' <summary>
        ''' Constructor used when a new instance is being loaded from a DataRow instance.
        ''' </summary>
        ''' <param name="Container">The container for this instance.</param>
        ''' <param name="Row">The data row to load from.</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            ' Items loaded by Fill can be built from a data row through this constructor. The base
            ' class reads the column values from the row.
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Constructor used when a new instance is created without a container or from a data store.
        ''' </summary>
        ''' <param name="Schema">The schema to base this object on.</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Constructor used by serialization.
        ''' </summary>
        ''' <param name="info"></param>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                       ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The serialization formatter calls this constructor when a Serializable item is
            ' rebuilt, so the signature must stay as it is.
            MyBase.New(info, context)
        End Sub




        ''' <summary>
        ''' Returns the project id value.
        ''' </summary>
        ''' <value>The business object property.</value>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property ProjectId() As Long _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyproject.ProjectId
            Get
                ' Each getter reads by property name through Getter. The name string must match a
                ' Name set in the collection schema, here "ProjectId", or the value cannot be
                ' found.
                Return CType(Me.Getter("ProjectId"), Long)
            End Get

        End Property
        ''' <summary>
        ''' Returns the project code value.
        ''' </summary>
        ''' <value>The business object property.</value>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property ProjectCode() As String _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyproject.ProjectCode
            Get
                Return CType(Me.Getter("ProjectCode"), String)
            End Get

        End Property
        ''' <summary>
        ''' Returns the project description value.
        ''' </summary>
        ''' <value>The business object property.</value>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property ProjectDescription() As String _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyproject.ProjectDescription
            Get
                Return CType(Me.Getter("ProjectDescription"), String)
            End Get

        End Property
        ''' <summary>
        ''' Returns the order number value.
        ''' </summary>
        ''' <value>The business object property.</value>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property OrderNumber() As String _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyproject.OrderNumber
            Get
                Return CType(Me.Getter("OrderNumber"), String)
            End Get

        End Property
        ''' <summary>
        ''' Returns the order line number value.
        ''' </summary>
        ''' <value>The business object property.</value>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property OrderLineNumber() As System.Decimal _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyproject.OrderLineNumber
            Get
                Return CType(Me.Getter("OrderLineNumber"), System.Decimal)
            End Get

        End Property
        ''' <summary>
        ''' Returns the order date value.
        ''' </summary>
        ''' <value>The business object property.</value>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property OrderDate() As System.DateTime _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyproject.OrderDate
            Get
                Return CType(Me.Getter("OrderDate"), System.DateTime)
            End Get

        End Property
        ''' <summary>
        ''' Returns the invoice date value.
        ''' </summary>
        ''' <value>The business object property.</value>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property InvoiceDate() As System.DateTime _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyproject.InvoiceDate
            Get
                ' The value is cast to DateTime even though the schema does not require this
                ' column.
                Return CType(Me.Getter("InvoiceDate"), System.DateTime)
            End Get

        End Property
        ''' <summary>
        ''' Returns the billable hours value.
        ''' </summary>
        ''' <value>The business object property.</value>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property BillableHours() As System.Decimal _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyproject.BillableHours
            Get
                Return CType(Me.Getter("BillableHours"), System.Decimal)
            End Get

        End Property
        ''' <summary>
        ''' Returns the order hourly price value.
        ''' </summary>
        ''' <value>The business object property.</value>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property OrderHourlyPrice() As System.Decimal _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyproject.OrderHourlyPrice
            Get
                Return CType(Me.Getter("OrderHourlyPrice"), System.Decimal)
            End Get

        End Property
        ''' <summary>
        ''' Returns the order hours value.
        ''' </summary>
        ''' <value>The business object property.</value>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property OrderHours() As System.Decimal _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyproject.OrderHours
            Get
                Return CType(Me.Getter("OrderHours"), System.Decimal)
            End Get

        End Property
        ''' <summary>
        ''' Returns the order line total value.
        ''' </summary>
        ''' <value>The business object property.</value>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property OrderLineTotal() As System.Decimal _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyproject.OrderLineTotal
            Get
                Return CType(Me.Getter("OrderLineTotal"), System.Decimal)
            End Get

        End Property
        ''' <summary>
        ''' Returns the order adjustment value.
        ''' </summary>
        ''' <value>The business object property.</value>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property OrderAdjustment() As System.Decimal _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyproject.OrderAdjustment
            Get
                Return CType(Me.Getter("OrderAdjustment"), System.Decimal)
            End Get

        End Property
        ''' <summary>
        ''' Returns the order actual total value.
        ''' </summary>
        ''' <value>The business object property.</value>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property OrderActualTotal() As System.Decimal _
            Implements IUserDefinedObnoraViewMelsalinOrdersbyproject.OrderActualTotal
            Get
                Return CType(Me.Getter("OrderActualTotal"), System.Decimal)
            End Get

        End Property


    End Class

End Namespace

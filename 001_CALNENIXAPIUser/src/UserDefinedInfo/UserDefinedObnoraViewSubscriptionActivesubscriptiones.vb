' Maps a read-only database view onto a typed business-object collection and loads its rows by key
' values. InitializeClass sets the list and item interfaces and resolves their concrete types
' through [Global].App. InitializeSchema then builds a single schema that ties eleven property
' names to view columns. Fill resets the shared Filter, adds six key values by property name and
' hands off to the parameterless Fill. The typed Item, Add, AddNew, CreateNew and Remove members
' wrap the untyped base collection by casting between IBusinessObject and the item interface.
Imports CALNENIX
Imports CALNENIX.API
Imports CALNENIX.API.Core.Schema
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
''' <summary>
''' Collection of rows read from the view USR_OBNORA_VW_SUB_ActiveSubscriptions. Each item is
''' exposed through IUserDefinedObnoraViewSubscriptionActivesubscriptions.
''' </summary>
<Serializable()> _
Public Class UserDefinedObnoraViewSubscriptionActivesubscriptiones
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedObnoraViewSubscriptionActivesubscriptiones

#Region " Class Construction "

    ' class constructor
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Scopes the collection to an organization and organization unit by passing both ids straight
    ''' to the base constructor.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.new(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' The (SerializationInfo, StreamingContext) signature is the one the .NET serialization
    ''' runtime calls to rebuild a serialized instance, so it must be kept alongside the
    ''' Serializable attribute.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

    Protected Overrides Sub InitializeClass()
        ' Supplies a default Name only when none is set, so any non-empty Name already assigned is
        ' kept.
        If Name.Length = 0 Then Name = "UserDefinedObnoraViewSubscriptionActivesubscriptiones"
        Me.CALNENIXNamespace = NamespaceEnum.User_UserDefinedInfo
        _ListInterface = GetType(IUserDefinedObnoraViewSubscriptionActivesubscriptiones)
        ' The concrete list and item types are looked up from their interfaces at run time rather
        ' than named here, so this class only ever works with them through the interfaces.
        _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedObnoraViewSubscriptionActivesubscriptions)
        _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub

#Region " Properties "

    Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewSubscriptionActivesubscriptions Implements IUserDefinedObnoraViewSubscriptionActivesubscriptiones.Item
        Get
            ' An index outside 0 to Count - 1 returns Nothing instead of throwing; with three
            ' items, both -1 and 3 give Nothing.
            If nIndex >= 0 And nIndex < Me.Items.Count Then Return DirectCast((MyBase.Item(nIndex)), IUserDefinedObnoraViewSubscriptionActivesubscriptions)
            Return Nothing
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Reset clears earlier conditions first so that repeated calls do not pile up filters. The six
    ''' arguments match the six properties given a non-zero KeyPosition in InitializeSchema, and
    ''' their filter keys are property names, not column names. LabelName, the three dates and
    ''' Quantity cannot be filtered through this overload.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Decimal, ByVal Source As String, ByVal OrderNumber As String, ByVal State As String, ByVal Language As String) Implements IUserDefinedObnoraViewSubscriptionActivesubscriptiones.Fill
        Me.Filter.Reset()
        Me.Filter.Add("MasterCustomerId", MasterCustomerId)
        ' The decimal is passed as text because the filter values here are strings; for example,
        ' 5D becomes "5".
        Me.Filter.Add("SubcustomerId", CStr(SubcustomerId))
        Me.Filter.Add("Source", Source)
        Me.Filter.Add("OrderNumber", OrderNumber)
        Me.Filter.Add("State", State)
        Me.Filter.Add("Language", Language)
        Fill()
    End Sub

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewSubscriptionActivesubscriptions) As Integer Implements IUserDefinedObnoraViewSubscriptionActivesubscriptiones.Add
        MyBase.Add(DirectCast(Item, IBusinessObject))
        ' Reports the new item's index as the last position, so if two items were already present
        ' the result is 2.
        Return Count - 1
    End Function

    Public Overridable Function AddNew() As IUserDefinedObnoraViewSubscriptionActivesubscriptions Implements IUserDefinedObnoraViewSubscriptionActivesubscriptiones.AddNew
        ' Chains CreateNew, Add and Item: the created object is appended and then read back by the
        ' index that Add returns.
        Return Me.Item(Add(CreateNew()))
    End Function

    Public Overloads Function CreateNew() As IUserDefinedObnoraViewSubscriptionActivesubscriptions Implements IUserDefinedObnoraViewSubscriptionActivesubscriptiones.CreateNew
        ' DirectCast throws InvalidCastException if the base creates an object that does not
        ' implement the item interface.
        Return DirectCast(MyBase.BaseCreateNew(), IUserDefinedObnoraViewSubscriptionActivesubscriptions)
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewSubscriptionActivesubscriptions) Implements IUserDefinedObnoraViewSubscriptionActivesubscriptiones.Remove
        MyBase.Remove(DirectCast(Item, IBusinessObject))
    End Sub

    ''' <summary>
    ''' The schema Name is read from _ListInterface, so InitializeClass must already have run before
    ''' this method is called.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        Dim oSchema As ISchema = New Schema
        oSchema.Name = _ListInterface.FullName
        oSchema.ItemCaption = "USR_OBNORA_VW_SUB_ActiveSubscriptions"
        oSchema.TableName = "USR_OBNORA_VW_SUB_ActiveSubscriptions"
        ' Marking the object as a view tells the schema that it reads a view rather than a table.
        oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.View


        'Create the MasterCustomerId Property Info
        Dim oMasterCustomerIdPropertyInfo As New StringValuePropertyInfo
        With oMasterCustomerIdPropertyInfo
            .Name = "MasterCustomerId"
            .ColumnName = "MASTER_CUSTOMER_ID"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Master Customer Id"
            .Description = "Master Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' Key positions here are 1, 2, 4, 5, 9 and 10 for MasterCustomerId, SubcustomerId,
            ' Source, OrderNumber, State and Language; every other property uses 0 and is not part
            ' of the key.
            .KeyPosition = 1
            .AccessModifier = AccessModifiers.ProtectedFriend
            .MaxLength = 12
        End With
        oSchema.Add(oMasterCustomerIdPropertyInfo)
        'Create the SubcustomerId Property Info
        Dim oSubcustomerIdPropertyInfo As New DecimalValuePropertyInfo
        With oSubcustomerIdPropertyInfo
            .Name = "SubcustomerId"
            .ColumnName = "SUB_CUSTOMER_ID"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Sub Customer Id"
            .Description = "Sub Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = AccessModifiers.ProtectedFriend
            ' The default of 0 and the bounds of eighteen nines either side also apply to Quantity
            ' below.
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        oSchema.Add(oSubcustomerIdPropertyInfo)
        'Create the LabelName Property Info
        Dim oLabelNamePropertyInfo As New StringValuePropertyInfo
        With oLabelNamePropertyInfo
            .Name = "LabelName"
            .ColumnName = "LABEL_NAME"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Label Name"
            .Description = "Label Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ProtectedFriend
            .MaxLength = 8000
        End With
        oSchema.Add(oLabelNamePropertyInfo)
        'Create the Source Property Info
        Dim oSourcePropertyInfo As New StringValuePropertyInfo
        With oSourcePropertyInfo
            .Name = "Source"
            .ColumnName = "SOURCE"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Source"
            .Description = "Source"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 4
            .AccessModifier = AccessModifiers.ProtectedFriend
            .MaxLength = 8000
        End With
        oSchema.Add(oSourcePropertyInfo)
        'Create the OrderNumber Property Info
        Dim oOrderNumberPropertyInfo As New StringValuePropertyInfo
        With oOrderNumberPropertyInfo
            .Name = "OrderNumber"
            .ColumnName = "ORDER_NO"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Order No"
            .Description = "Order No"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 5
            .AccessModifier = AccessModifiers.ProtectedFriend
            .MaxLength = 10
        End With
        oSchema.Add(oOrderNumberPropertyInfo)
        'Create the OrderDate Property Info
        Dim oOrderDatePropertyInfo As New DateValuePropertyInfo
        With oOrderDatePropertyInfo
            .Name = "OrderDate"
            .ColumnName = "ORDER_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Order Date"
            .Description = "Order Date"
            .IsValueType = True
            ' OrderDate is required, while BeginDate and EndDate below are optional.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ProtectedFriend
        End With
        oSchema.Add(oOrderDatePropertyInfo)
        'Create the BeginDate Property Info
        Dim oBeginDatePropertyInfo As New DateValuePropertyInfo
        With oBeginDatePropertyInfo
            .Name = "BeginDate"
            .ColumnName = "BEGIN_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Begin Date"
            .Description = "Begin Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ProtectedFriend
        End With
        oSchema.Add(oBeginDatePropertyInfo)
        'Create the EndDate Property Info
        Dim oEndDatePropertyInfo As New DateValuePropertyInfo
        With oEndDatePropertyInfo
            .Name = "EndDate"
            .ColumnName = "END_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "End Date"
            .Description = "End Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ProtectedFriend
        End With
        oSchema.Add(oEndDatePropertyInfo)
        'Create the State Property Info
        Dim oStatePropertyInfo As New StringValuePropertyInfo
        With oStatePropertyInfo
            .Name = "State"
            .ColumnName = "STATE"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "State"
            .Description = "State"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 9
            .AccessModifier = AccessModifiers.ProtectedFriend
            .MaxLength = 50
        End With
        oSchema.Add(oStatePropertyInfo)
        'Create the Language Property Info
        Dim oLanguagePropertyInfo As New StringValuePropertyInfo
        With oLanguagePropertyInfo
            .Name = "Language"
            .ColumnName = "LANGUAGE"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Language"
            .Description = "Language"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 10
            .AccessModifier = AccessModifiers.ProtectedFriend
            .MaxLength = 50
        End With
        oSchema.Add(oLanguagePropertyInfo)
        'Create the Quantity Property Info
        Dim oQuantityPropertyInfo As New DecimalValuePropertyInfo
        With oQuantityPropertyInfo
            .Name = "Quantity"
            .ColumnName = "QUANTITY"
            .Type = GetType(System.Decimal)
            .PropertyType = PropertyTypeEnum.ValueProperty
            .Caption = "Quantity"
            .Description = "Quantity"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ProtectedFriend
            .DefaultValue = 0
            .MinValue = -999999999999999999D
            .MaxValue = 999999999999999999D
        End With
        oSchema.Add(oQuantityPropertyInfo)

        ' None of the property infos above takes effect until the finished schema is added to
        ' Schemas.
        Me.Schemas.Add(oSchema)

    End Sub

    ''' <summary>
    ''' Shadows the base shared member, so callers get descriptors for the item type instead of the
    ''' collection. If the resolved item type exposes a public static PropertyDescriptors method,
    ''' including one inherited through FlattenHierarchy, it is invoked with no instance and no
    ''' arguments. Otherwise the method falls back to the standard TypeDescriptor properties of that
    ''' type.
    ''' </summary>
    Public Shared Shadows Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim type As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewSubscriptionActivesubscriptions))
        Dim mi As System.Reflection.MethodInfo = type.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
        If mi Is Nothing Then
            Return System.ComponentModel.TypeDescriptor.GetProperties(type)
        Else
            Return DirectCast(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function

End Class
End Namespace

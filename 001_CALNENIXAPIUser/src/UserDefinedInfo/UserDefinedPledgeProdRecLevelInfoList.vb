' Collection of pledge product recognition-level rows from USR_PLEDGE_PROD_REC_LEVEL_INFO, typed
' to IUserDefinedPledgeProdRecLevelInfo. InitializeClass resolves the list and item types through
' App. InitializeSchema builds a view schema listing seven read-only columns with their types,
' ranges and defaults. Fill(ProductId) narrows the base filter to one product and then runs the
' base parameterless Fill with that filter in place. Item, Add, AddNew, CreateNew and Remove
' narrow the base collection calls to the item interface.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    ' ************************************************
    ' *
    ' * This class contains the schema for 
    ' * table USR_PLEDGE_PROD_REC_LEVEL_INFO.
    ' *
    ' ************************************************
    <Serializable()> Public Class UserDefinedPledgeProdRecLevelInfoList
        Inherits BusinessObjectCollection
        Implements IUserDefinedPledgeProdRecLevelInfoList

#Region "Public Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Passes the organization and organization-unit ids to the base.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

#End Region

#Region "Serialization Constructors"

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                       ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

        Protected Overrides Sub InitializeClass()

            ' Keeps any non-empty Name; an empty one becomes the class name.
            If Me.Name.Length = 0 Then Me.Name = "UserDefinedPledgeProdRecLevelInfoList"

            Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.CALNENIX_API_User
            Me._ListInterface = GetType(IUserDefinedPledgeProdRecLevelInfoList)
            Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
            Me._ItemInterface = GetType(IUserDefinedPledgeProdRecLevelInfo)
            ' Interface-to-type lookups go through App, so the concrete list and item classes are
            ' not named here.
            Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)

        End Sub


        Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPledgeProdRecLevelInfo Implements IUserDefinedPledgeProdRecLevelInfoList.Item
            Get
                ' Returns Nothing for an index outside 0 to Count - 1. With 5 rows, index 5 or -1
                ' yields Nothing rather than an exception.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedPledgeProdRecLevelInfo)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Overloads the base parameterless Fill. Reset runs first so entries from any earlier
        ''' filter are cleared. ProductId is then added as text (42 becomes "42"), and the base Fill
        ''' runs only once the filter holds that single condition.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal ProductId As Long) Implements IUserDefinedPledgeProdRecLevelInfoList.Fill
            Me.Filter.Reset()
            Me.Filter.Add("ProductId", CStr(ProductId))
            Fill()

        End Sub

        Public Overridable Function Add(ByVal Item As IUserDefinedPledgeProdRecLevelInfo) As Integer Implements IUserDefinedPledgeProdRecLevelInfoList.Add
            MyBase.Add(Item)
            ' Reports the last position after the base add, so with 7 rows before the call it
            ' returns 7.
            Return Me.Count - 1
        End Function

        Public Overridable Function AddNew() As IUserDefinedPledgeProdRecLevelInfo Implements IUserDefinedPledgeProdRecLevelInfoList.AddNew
            ' Builds an item, appends it, and returns the stored instance read back through Item.
            Return Me.Item(Me.Add(CreateNew))
        End Function

        Public Shadows Function CreateNew() As IUserDefinedPledgeProdRecLevelInfo Implements IUserDefinedPledgeProdRecLevelInfoList.CreateNew
            ' InvalidCastException is raised if BaseCreateNew returns an object without the item
            ' interface.
            Return CType(MyBase.BaseCreateNew(), IUserDefinedPledgeProdRecLevelInfo)
        End Function

        Public Overridable Sub Remove(ByVal Item As IUserDefinedPledgeProdRecLevelInfo) Implements IUserDefinedPledgeProdRecLevelInfoList.Remove
            MyBase.Remove(Item)
        End Sub


        Protected Overrides Sub InitializeSchema()

            Dim schema As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema

            schema.Name = Me._ListInterface.FullName
            schema.ItemCaption = "USR_PLEDGE_PROD_REC_LEVEL_INFO"
            schema.TableName = "USR_PLEDGE_PROD_REC_LEVEL_INFO"
            ' Declared as a View, and every property info below is marked ReadOnly with the Data
            ' property type.
            schema.DatabaseObjectType = DatabaseObjectTypeEnum.View

            Dim pi As LongValuePropertyInfo

            pi = New LongValuePropertyInfo
            With pi
                .Name = "ProductId"
                .ColumnName = "PRODUCT_ID"
                .Type = GetType(Long)
                .PropertyType = Enumerations.PropertyTypeEnum.Data
                .Caption = "Product Id"
                .Description = "Product Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' ProductId is the only property with a nonzero KeyPosition, making it the sole
                ' key column. It is required, and its range of 0 to 999999999999 fits within Long.
                .KeyPosition = 1
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .DefaultValue = 0
                .MinValue = 0L
                .MaxValue = 999999999999L
            End With
            schema.Add(pi)
            Dim iPi As IntegerValuePropertyInfo

            iPi = New IntegerValuePropertyInfo
            With iPi
                .Name = "UserDefinedMaxPledgeTerm"
                .ColumnName = "USR_MAX_PLEDGE_TERM"
                .Type = GetType(Integer)
                .PropertyType = Enumerations.PropertyTypeEnum.Data
                .Caption = "Max Pledge Term"
                .Description = "Max Pledge Term"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                ' The term is optional, gets no DefaultValue, and is bounded to plus or minus
                ' 999999999, inside the Integer range.
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .MinValue = -999999999
                .MaxValue = 999999999
            End With
            schema.Add(iPi)
            ' MinAmount and MaxAmount each get their own new DecimalValuePropertyInfo, so setting
            ' one never alters the other.
            Dim dPi As DecimalValuePropertyInfo
            dPi = New DecimalValuePropertyInfo
            With dPi
                .Name = "MinAmount"
                .ColumnName = "MIN_AMOUNT"
                .Type = GetType(Decimal)
                .PropertyType = Enumerations.PropertyTypeEnum.Data
                .Caption = "Min Amount"
                .Description = "Min Amount"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .DefaultValue = 0
                ' Both amounts share the range plus or minus 9999999999999.99, that is up to 13
                ' whole digits and 2 decimals, and both default to 0.
                .MinValue = -9999999999999.99D
                .MaxValue = 9999999999999.99D
            End With
            schema.Add(dPi)
            Dim ddPi As DecimalValuePropertyInfo
            ddPi = New DecimalValuePropertyInfo
            With ddPi
                .Name = "MaxAmount"
                .ColumnName = "MAX_AMOUNT"
                .Type = GetType(Decimal)
                .PropertyType = Enumerations.PropertyTypeEnum.Data
                .Caption = "Max Amount"
                .Description = "Max Amount"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .DefaultValue = 0
                .MinValue = -9999999999999.99D
                .MaxValue = 9999999999999.99D
            End With
            schema.Add(ddPi)
            Dim bPi As BooleanValuePropertyInfo
            bPi = New BooleanValuePropertyInfo
            With bPi
                .Name = "ActiveFlag"
                .ColumnName = "ACTIVE_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = Enumerations.PropertyTypeEnum.Data
                .Caption = "Active Flag"
                .Description = "Active Flag"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                ' ActiveFlag is required and defaults to False.
                .DefaultValue = False
            End With
            schema.Add(bPi)
            Dim vPi As StringValuePropertyInfo

            vPi = New StringValuePropertyInfo
            With vPi
                .Name = "RecognitionLevelCode"
                .ColumnName = "RECOGNITION_LEVEL_CODE"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Data
                .Caption = "Recognition Level Code"
                .Description = "Recognition Level Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                ' Both code columns are required strings limited to 24 characters, with Unicode
                ' off.
                .MaxLength = 24
            End With
            schema.Add(vPi)
            Dim vvPi As StringValuePropertyInfo

            vvPi = New StringValuePropertyInfo
            With vvPi
                .Name = "CustomerTypeCode"
                .ColumnName = "CUSTOMER_TYPE_CODE"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Data
                .Caption = "Customer Type Code"
                .Description = "Customer Type Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadOnly
                .MaxLength = 24
            End With
            schema.Add(vvPi)
            ' The schema is registered only after all seven property infos have been added to it.
            Me.Schemas.Add(schema)

        End Sub
        ''' <summary>
        ''' Shared, so no instance is needed. Reflection looks on the concrete item type for a
        ''' public static PropertyDescriptors method, including inherited ones through
        ''' FlattenHierarchy, and returns its result.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim pi As System.Reflection.MethodInfo
            Dim itemType As Type

            itemType = App.GetAPITypeForInterface(GetType(IUserDefinedPledgeProdRecLevelInfo))
            pi = itemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or _
                                                Reflection.BindingFlags.Static Or _
                                                Reflection.BindingFlags.FlattenHierarchy)
            ' Without such a method, TypeDescriptor describes the item type's public properties.
            If pi Is Nothing Then
                Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
            Else
                Return CType(pi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function

    End Class

End Namespace

' Loads and exposes read-only rows of a database view of audit information, keyed by an audit id
' and a plan id. The collection class resolves its list and item types from their interfaces, then
' builds a schema that maps each view column to a property name, its type, its length or range and
' its key position. Fill(AuditId, PlanId) clears the shared Filter, adds both keys and then calls
' the inherited parameterless Fill. Each item reads its values through Getter by property name, so
' the names used in InitializeSchema and in the item properties must stay identical. The Item
' indexer returns Nothing for an index outside the loaded range.
Imports CALNENIX.API
Imports CALNENIX.API.Core
Imports CALNENIX.Shared.Utilities

Namespace UserDefinedInfo
    ''' <summary>
    ''' Collection of rows from the audit-info view, loaded by audit and plan keys. Items are
    ''' exposed through IUserDefinedObnoraViewPelvinexAuditinfo.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedObnoraViewPelvinexAuditinfos
        Inherits BusinessObjectCollection
        Implements IUserDefinedObnoraViewPelvinexAuditinfos

#Region " Construction "

        ''' <summary>
        ''' Parameterless constructor; all setup is left to the base class and to the
        ''' InitializeClass and InitializeSchema overrides below.
        ''' </summary>
        Public Sub New()

            MyBase.New()

        End Sub

        ''' <summary>
        ''' Passes the organization and organization unit ids straight to the base constructor
        ''' without checking them.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

            MyBase.New(OrgId, OrgUnitId)

        End Sub

        ''' <summary>
        ''' Creates the collection as a named child of ParentObject; both arguments go unchanged to
        ''' the base constructor.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)

            MyBase.New(Name, ParentObject)

        End Sub

        ''' <summary>
        ''' Deserialization constructor, used because the class is marked Serializable; the info and
        ''' context go unchanged to the base so it can rebuild its state.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                       ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

        ''' <summary>
        ''' Sets the identity and the list and item types for the collection;
        ''' GetAPITypeForInterface, CreateNew and PropertyDescriptors depend on the types chosen
        ''' here.
        ''' </summary>
        Protected Overrides Sub InitializeClass()

            ' A name that is already set is kept, and the type name is used only when Name is
            ' empty, so a name given through the Name and ParentObject constructor is not
            ' overwritten.
            If Me.Name.Length = 0 Then
                Me.Name = "UserDefinedObnoraViewPelvinexAuditinfos"
            End If

            ' Places the collection in the USER namespace of the enumeration.
            Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.USER

            ' The list type is looked up at runtime from the interface rather than fixed to this
            ' class, so whatever type [Global].App returns for the interface is the one used.
            Me._ListInterface = GetType(IUserDefinedObnoraViewPelvinexAuditinfos)
            Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)

            ' The item type is resolved the same way; the base creation call in CreateNew makes
            ' items of this type.
            Me._ItemInterface = GetType(IUserDefinedObnoraViewPelvinexAuditinfo)
            Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)

        End Sub

        ''' <summary>
        ''' Shadows the base indexer so callers get the item interface and a bounds check. With
        ''' three items loaded, indexes 0 to 2 return items, while -1 or 3 return Nothing instead of
        ''' throwing.
        ''' </summary>
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexAuditinfo Implements IUserDefinedObnoraViewPelvinexAuditinfos.Item
            Get
                ' VB's And evaluates both comparisons, which is harmless here because neither
                ' comparison has side effects.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    ' The base item is cast to the interface; CType throws InvalidCastException if
                    ' the stored object does not implement it.
                    Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewPelvinexAuditinfo)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Loads the rows for a single audit and plan pair. The filter keys match the Name values
        ''' of the two key properties in InitializeSchema, not their column names.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal AuditId As Long, _
                                              ByVal PlanId As Long) Implements IUserDefinedObnoraViewPelvinexAuditinfos.Fill

            ' Reset comes first so that filter entries left from an earlier Fill or set by a
            ' caller do not narrow or conflict with this load.
            Me.Filter.Reset()
            ' Both ids are turned into text with CStr, so an AuditId of 42 is added as "42".
            Me.Filter.Add("AuditId", CStr(AuditId))
            Me.Filter.Add("PlanId", CStr(PlanId))
            ' Calls the parameterless Fill overload with the filter now holding exactly the two
            ' keys.
            Me.Fill()

        End Sub

        ''' <summary>
        ''' Returns the new item's index as Count - 1, which assumes the base Add appends at the
        ''' end. For an empty collection the first Add returns 0, the next returns 1.
        ''' </summary>
        Public Overridable Shadows Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexAuditinfo) As Integer Implements IUserDefinedObnoraViewPelvinexAuditinfos.Add

            MyBase.Add(Item)
            Return Me.Count - 1

        End Function

        ''' <summary>
        ''' Creates an item, adds it, then reads it back through the indexer using the index Add
        ''' returned, so the caller gets the same object that is now stored in the collection.
        ''' </summary>
        Public Overridable Shadows Function AddNew() As IUserDefinedObnoraViewPelvinexAuditinfo Implements IUserDefinedObnoraViewPelvinexAuditinfos.AddNew

            Return Me(Me.Add(CreateNew()))

        End Function

        ''' <summary>
        ''' Builds a new item with the base creation routine but does not add it; AddNew is the call
        ''' that both creates and adds.
        ''' </summary>
        Public Shadows Function CreateNew() As IUserDefinedObnoraViewPelvinexAuditinfo Implements IUserDefinedObnoraViewPelvinexAuditinfos.CreateNew

            Return CType(MyBase.BaseCreateNew(), IUserDefinedObnoraViewPelvinexAuditinfo)

        End Function

        ''' <summary>
        ''' Delegates removal to the base collection; nothing here checks that Item belongs to this
        ''' collection.
        ''' </summary>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexAuditinfo) Implements IUserDefinedObnoraViewPelvinexAuditinfos.Remove

            MyBase.Remove(Item)

        End Sub

        ''' <summary>
        ''' Describes the view to the base class: one schema whose property entries give each
        ''' column's property name, column name, type, required flag, key position, read-only access
        ''' and length or numeric range.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            ' The schema is named after the list interface's full name, while the item caption and
            ' table name both use the view's name.
            Dim Schema As ISchema = New Schema
            Schema.Name = _ListInterface.FullName
            Schema.ItemCaption = "USR_OBNORA_VW_PELVINEX_AuditInfo"
            Schema.TableName = "USR_OBNORA_VW_PELVINEX_AuditInfo"

            ' Marks the source as a view rather than a table.
            Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.View

            ' AuditId is key position 1 and PlanId key position 2, so together they form the
            ' composite key; both are required and read-only.
            Dim AuditId As LongValuePropertyInfo
            AuditId = New LongValuePropertyInfo
            With AuditId
                .Name = "AuditId"
                .ColumnName = "AUDIT_ID"
                .Type = GetType(Long)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Audit Id"
                .Description = "Audit Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                ' A default of 0 and a range from 0 to 999999999999 (twelve nines) limit the id to
                ' twelve digits and rule out negative values.
                .DefaultValue = 0

                .MinValue = System.Convert.ToInt64(0)

                .MaxValue = System.Convert.ToInt64(999999999999)

            End With
            Schema.Add(AuditId)

            Dim PlanId As LongValuePropertyInfo
            PlanId = New LongValuePropertyInfo
            With PlanId
                .Name = "PlanId"
                .ColumnName = "PLAN_ID"
                .Type = GetType(Long)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Plan Id"
                .Description = "Plan Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Second and last key column; the Fill overload filters on this key and on
                ' AuditId.
                .KeyPosition = 2
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                .DefaultValue = 0

                .MinValue = System.Convert.ToInt64(0)

                .MaxValue = System.Convert.ToInt64(999999999999)

            End With
            Schema.Add(PlanId)

            ' Non-key string columns have KeyPosition 0 and a MaxLength taken from the view, for
            ' example 255 for the plan description and 24 for the plan month.
            Dim PlanDescription As StringValuePropertyInfo
            PlanDescription = New StringValuePropertyInfo
            With PlanDescription
                .Name = "PlanDescription"
                .ColumnName = "PLAN_DESCRIPTION"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Plan Description"
                .Description = "Plan Description"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                .MaxLength = 255
            End With
            Schema.Add(PlanDescription)

            Dim PlanMonth As StringValuePropertyInfo
            PlanMonth = New StringValuePropertyInfo
            With PlanMonth
                .Name = "PlanMonth"
                .ColumnName = "PLAN_MONTH"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Plan Month"
                .Description = "Plan Month"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                .MaxLength = 24
            End With
            Schema.Add(PlanMonth)

            Dim PlanYear As StringValuePropertyInfo
            PlanYear = New StringValuePropertyInfo
            With PlanYear
                .Name = "PlanYear"
                .ColumnName = "PLAN_YEAR"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Plan Year"
                .Description = "Plan Year"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                ' PlanYear is kept as a string of up to 8000 characters rather than as a number.
                .MaxLength = 8000
            End With
            Schema.Add(PlanYear)

            Dim CustomerMasterCustomerId As StringValuePropertyInfo
            CustomerMasterCustomerId = New StringValuePropertyInfo
            With CustomerMasterCustomerId
                .Name = "CustomerMasterCustomerId"
                .ColumnName = "CUSTOMER_MASTER_CUSTOMER_ID"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Customer Master Customer Id"
                .Description = "Customer Master Customer Id"
                .IsValueType = True
                ' The customer id is required and capped at 12 characters, while the contact id of
                ' the same length below is optional.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                .MaxLength = 12
            End With
            Schema.Add(CustomerMasterCustomerId)

            Dim CustomerName As StringValuePropertyInfo
            CustomerName = New StringValuePropertyInfo
            With CustomerName
                .Name = "CustomerName"
                .ColumnName = "CUSTOMER_NAME"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Customer Name"
                .Description = "Customer Name"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                .MaxLength = 8000
            End With
            Schema.Add(CustomerName)

            Dim ContactMasterCustomerId As StringValuePropertyInfo
            ContactMasterCustomerId = New StringValuePropertyInfo
            With ContactMasterCustomerId
                .Name = "ContactMasterCustomerId"
                .ColumnName = "CONTACT_MASTER_CUSTOMER_ID"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Contact Master Customer Id"
                .Description = "Contact Master Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                .MaxLength = 12
            End With
            Schema.Add(ContactMasterCustomerId)

            Dim ContactName As StringValuePropertyInfo
            ContactName = New StringValuePropertyInfo
            With ContactName
                .Name = "ContactName"
                .ColumnName = "CONTACT_NAME"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Contact Name"
                .Description = "Contact Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                .MaxLength = 8000
            End With
            Schema.Add(ContactName)

            Dim ContactFormattedAddress As StringValuePropertyInfo
            ContactFormattedAddress = New StringValuePropertyInfo
            With ContactFormattedAddress
                .Name = "ContactFormattedAddress"
                .ColumnName = "CONTACT_FORMATTED_ADDRESS"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Contact Formatted Address"
                .Description = "Contact Formatted Address"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                .MaxLength = 8000
            End With
            Schema.Add(ContactFormattedAddress)

            Dim PlanStaffName As StringValuePropertyInfo
            PlanStaffName = New StringValuePropertyInfo
            With PlanStaffName
                .Name = "PlanStaffName"
                .ColumnName = "PLAN_STAFF_NAME"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Plan Staff Name"
                .Description = "Plan Staff Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                .MaxLength = 80
            End With
            Schema.Add(PlanStaffName)

            ' TotalPrice is the only decimal column; its default is 0 and it is allowed from
            ' -999999999999999999 to 999999999999999999, eighteen nines on each side.
            Dim TotalPrice As DecimalValuePropertyInfo
            TotalPrice = New DecimalValuePropertyInfo
            With TotalPrice
                .Name = "TotalPrice"
                .ColumnName = "TOTAL_PRICE"
                .Type = GetType(Decimal)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Total Price"
                .Description = "Total Price"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                .DefaultValue = 0

                .MinValue = System.Convert.ToDecimal(-999999999999999999D)

                .MaxValue = System.Convert.ToDecimal(999999999999999999D)

            End With
            Schema.Add(TotalPrice)

            Dim City As StringValuePropertyInfo
            City = New StringValuePropertyInfo
            With City
                .Name = "City"
                .ColumnName = "CITY"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "City"
                .Description = "City"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                .MaxLength = 40
            End With
            Schema.Add(City)

            Dim State As StringValuePropertyInfo
            State = New StringValuePropertyInfo
            With State
                .Name = "State"
                .ColumnName = "STATE"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "State"
                .Description = "State"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                ' State allows at most 6 characters.
                .MaxLength = 6
            End With
            Schema.Add(State)

            Dim Member As StringValuePropertyInfo
            Member = New StringValuePropertyInfo
            With Member
                .Name = "Member"
                .ColumnName = "MEMBER"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Member"
                .Description = "Member"
                .IsValueType = True
                ' Member and Subsidiary are required strings of up to 8000 characters.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                .MaxLength = 8000
            End With
            Schema.Add(Member)

            Dim Subsidiary As StringValuePropertyInfo
            Subsidiary = New StringValuePropertyInfo
            With Subsidiary
                .Name = "Subsidiary"
                .ColumnName = "SUBSIDIARY"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Subsidiary"
                .Description = "Subsidiary"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
                .MaxLength = 8000
            End With
            Schema.Add(Subsidiary)

            ' Only after every property has been added is the finished schema registered with the
            ' collection's Schemas.
            Schemas.Add(Schema)

        End Sub

        ''' <summary>
        ''' Shared helper that returns the property descriptors for the item type without needing an
        ''' instance of the collection.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

            Dim CreateMethod As System.Reflection.MethodInfo
            ' Resolves the item type through the same interface lookup used by InitializeClass.
            Dim TmpType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewPelvinexAuditinfo))
            ' Looks for a public static PropertyDescriptors method, counting inherited static
            ' members because of FlattenHierarchy.
            CreateMethod = TmpType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.FlattenHierarchy Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public)
            If CreateMethod Is Nothing Then
                ' When the item type has no such method, falls back to the standard TypeDescriptor
                ' properties reflected from the type.
                Return System.ComponentModel.TypeDescriptor.GetProperties(TmpType)
            Else
                ' Invokes the static method with no target and no arguments, then casts its result
                ' to a PropertyDescriptorCollection.
                Return CType(CreateMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If

        End Function

    End Class


    ''' <summary>
    ''' One row of the audit-info view. It has no setters; each property reads its value from the
    ''' base through Getter, using the property name given in the collection's schema.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedObnoraViewPelvinexAuditinfo
        Inherits BusinessObject
        Implements IUserDefinedObnoraViewPelvinexAuditinfo

#Region " Construction "

        Public Sub New()

            MyBase.New()

        End Sub

        ''' <summary>
        ''' Creates an item owned by Container with no DataRow; Nothing is passed for the row.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)

            MyBase.New(Container, Nothing)

        End Sub

        ''' <summary>
        ''' Creates an item over an existing DataRow from the container; the properties below read
        ''' from the row through Getter.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)

            MyBase.New(Container, Row)

        End Sub

        ''' <summary>
        ''' Creates an item from a schema alone, without a container.
        ''' </summary>
        Public Sub New(ByVal Schema As ISchema)

            MyBase.New(Schema)

        End Sub

        ''' <summary>
        ''' Deserialization constructor; the info and context go unchanged to the base.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                        ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub


#End Region


        ''' <summary>
        ''' CLng converts the value Getter returns to Long; the name "AuditId" must match the schema
        ''' Name, not the column name AUDIT_ID.
        ''' </summary>
        Public Overridable ReadOnly Property AuditId() As Long Implements IUserDefinedObnoraViewPelvinexAuditinfo.AuditId
            Get
                Return CLng(Getter("AuditId"))
            End Get
        End Property

        ''' <summary>
        ''' Second key value, converted the same way as AuditId.
        ''' </summary>
        Public Overridable ReadOnly Property PlanId() As Long Implements IUserDefinedObnoraViewPelvinexAuditinfo.PlanId
            Get
                Return CLng(Getter("PlanId"))
            End Get
        End Property

        Public Overridable ReadOnly Property PlanDescription() As String Implements IUserDefinedObnoraViewPelvinexAuditinfo.PlanDescription
            Get
                ' CStr turns the Getter value into a string; if Getter returns Nothing, CStr
                ' yields an empty string.
                Return CStr(Getter("PlanDescription"))
            End Get
        End Property

        Public Overridable ReadOnly Property PlanMonth() As String Implements IUserDefinedObnoraViewPelvinexAuditinfo.PlanMonth
            Get
                Return CStr(Getter("PlanMonth"))
            End Get
        End Property

        Public Overridable ReadOnly Property PlanYear() As String Implements IUserDefinedObnoraViewPelvinexAuditinfo.PlanYear
            Get
                Return CStr(Getter("PlanYear"))
            End Get
        End Property

        ''' <summary>
        ''' Each string property passes its own name to Getter; renaming a property here without
        ''' also renaming its schema entry would make the two names disagree.
        ''' </summary>
        Public Overridable ReadOnly Property CustomerMasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexAuditinfo.CustomerMasterCustomerId
            Get
                Return CStr(Getter("CustomerMasterCustomerId"))
            End Get
        End Property

        Public Overridable ReadOnly Property CustomerName() As String Implements IUserDefinedObnoraViewPelvinexAuditinfo.CustomerName
            Get
                Return CStr(Getter("CustomerName"))
            End Get
        End Property

        Public Overridable ReadOnly Property ContactMasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexAuditinfo.ContactMasterCustomerId
            Get
                Return CStr(Getter("ContactMasterCustomerId"))
            End Get
        End Property

        Public Overridable ReadOnly Property ContactName() As String Implements IUserDefinedObnoraViewPelvinexAuditinfo.ContactName
            Get
                Return CStr(Getter("ContactName"))
            End Get
        End Property

        Public Overridable ReadOnly Property ContactFormattedAddress() As String Implements IUserDefinedObnoraViewPelvinexAuditinfo.ContactFormattedAddress
            Get
                Return CStr(Getter("ContactFormattedAddress"))
            End Get
        End Property

        Public Overridable ReadOnly Property PlanStaffName() As String Implements IUserDefinedObnoraViewPelvinexAuditinfo.PlanStaffName
            Get
                Return CStr(Getter("PlanStaffName"))
            End Get
        End Property

        ''' <summary>
        ''' CDec converts the Getter value to Decimal, matching the DecimalValuePropertyInfo that
        ''' the schema declares for TotalPrice.
        ''' </summary>
        Public Overridable ReadOnly Property TotalPrice() As Decimal Implements IUserDefinedObnoraViewPelvinexAuditinfo.TotalPrice
            Get
                Return CDec(Getter("TotalPrice"))
            End Get
        End Property

        Public Overridable ReadOnly Property City() As String Implements IUserDefinedObnoraViewPelvinexAuditinfo.City
            Get
                Return CStr(Getter("City"))
            End Get
        End Property

        Public Overridable ReadOnly Property State() As String Implements IUserDefinedObnoraViewPelvinexAuditinfo.State
            Get
                Return CStr(Getter("State"))
            End Get
        End Property

        Public Overridable ReadOnly Property Member() As String Implements IUserDefinedObnoraViewPelvinexAuditinfo.Member
            Get
                ' Member is marked required in the schema but is read here the same way as the
                ' optional columns.
                Return CStr(Getter("Member"))
            End Get
        End Property

        Public Overridable ReadOnly Property Subsidiary() As String Implements IUserDefinedObnoraViewPelvinexAuditinfo.Subsidiary
            Get
                ' Last column of the view; as with all the others, its value comes only from
                ' Getter, since no setter is defined.
                Return CStr(Getter("Subsidiary"))
            End Get
        End Property

    End Class

End Namespace

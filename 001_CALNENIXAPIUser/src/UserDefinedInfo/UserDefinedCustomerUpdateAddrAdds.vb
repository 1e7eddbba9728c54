' Defines a typed collection of customer update address-add records backed by the table
' USR_CUS_UPDATE_ADDR_ADD, compiled only when the CONFIG constant is not "Base". InitializeClass
' maps the list and item interfaces to concrete types through App, and InitializeSchema describes
' every column, with MasterCustomerId, SubcustomerId, ChangeId and AddrAddId as key positions 1 to
' 4. The four-key Fill writes those same four names into Filter and then hands over to the
' inherited parameterless Fill, so filter names and schema names must stay in step. New items come
' from CreateNew, which stamps AddedOn, and join the list through Add; AddNew chains the two and
' reads the item back by index.
Imports CALNENIX
Imports CALNENIX.API.Core
Imports CALNENIX.Constants
Imports CALNENIX.Enumerations
Imports System.Xml.XPath
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.Serialization

#If CONFIG <> "Base" Then
Namespace UserDefinedInfo
    ''' <summary>
    ''' Holds items typed as IUserDefinedCustomerUpdateAddrAdd; every public member below works
    ''' through that interface rather than a concrete item class.
    ''' </summary>
    <Serializable()> Public Class UserDefinedCustomerUpdateAddrAdds
        Inherits BusinessObjectCollection
        Implements IUserDefinedCustomerUpdateAddrAdds

#Region "Constructors"
        ''' <summary>
        ''' The constructors only pass their arguments to BusinessObjectCollection; any setup
        ''' specific to this collection lives in the InitializeClass and InitializeSchema overrides.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Scopes the collection to an organization and organization unit by forwarding both ids
        ''' unchanged to the base constructor.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Creates the collection under a parent business object with a given name, which
        ''' InitializeClass keeps as long as it is not empty.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Serialization constructor matching the SerializationInfo/StreamingContext signature that
        ''' .NET custom deserialization looks for; with the Serializable attribute it lets a
        ''' serialized collection be rebuilt through the base class.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Internal Methods"
        ''' <summary>
        ''' Sets the identity of the collection: its name, its API namespace, and the interface and
        ''' concrete types for both the list and its items.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' A name that is already set is kept; the class name is filled in only when Name is
            ' empty.
            If Name.Length = 0 Then Name = "UserDefinedCustomerUpdateAddrAdds"

            CALNENIXNamespace = NamespaceEnum.User_UserDefinedInfo
            _ListInterface = GetType(IUserDefinedCustomerUpdateAddrAdds)
            ' The concrete list type is looked up from the interface instead of being fixed to
            ' this class, so App decides which implementation stands behind
            ' IUserDefinedCustomerUpdateAddrAdds.
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedCustomerUpdateAddrAdd)
            ' Same lookup for items; PropertyDescriptors resolves the item type the same way on
            ' its own.
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#End Region

#Region "Public Methods/Properties"
        ''' <summary>
        ''' Default indexer that returns Nothing for an out-of-range index instead of throwing, so
        ''' callers must test the result. With three items, indexes 0 to 2 return items, while 3 or
        ''' -1 return Nothing.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCustomerUpdateAddrAdd Implements IUserDefinedCustomerUpdateAddrAdds.Item
            Get
                If nIndex >= 0 And nIndex < Items.Count Then
                    ' CType raises InvalidCastException if a stored element does not implement
                    ' IUserDefinedCustomerUpdateAddrAdd.
                    Return CType(MyBase.Item(nIndex), IUserDefinedCustomerUpdateAddrAdd)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Loads by full key: the four values match the schema's key properties at positions 1 to
        ''' 4, so a single call names one record by its complete key.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ChangeId As Long, ByVal AddrAddId As Long) Implements IUserDefinedCustomerUpdateAddrAdds.Fill
            ' Filter is reset before the keys are added so criteria from an earlier call are not
            ' carried into this one. The names passed to Filter.Add equal the Name values set in
            ' InitializeSchema, so renaming a key property there means changing it here too.
            Filter.Reset()
            Filter.Add("MasterCustomerId", MasterCustomerId)
            Filter.Add("SubcustomerId", SubcustomerId)
            Filter.Add("ChangeId", ChangeId)
            Filter.Add("AddrAddId", AddrAddId)
            ' The inherited parameterless Fill does the loading, using the Filter just built.
            Fill()
        End Sub

        ''' <summary>
        ''' Returns Count - 1 after the base Add, which is the new item's index when the base
        ''' appends at the end. For example, adding to an empty list makes Count 1 and returns 0.
        ''' </summary>
        Public Overridable Function Add(ByVal Item As IUserDefinedCustomerUpdateAddrAdd) As Integer Implements IUserDefinedCustomerUpdateAddrAdds.Add
            MyBase.Add(Item)
            Return Count - 1
        End Function

        Public Overridable Function AddNew() As IUserDefinedCustomerUpdateAddrAdd Implements IUserDefinedCustomerUpdateAddrAdds.AddNew
            ' Creates an item, adds it, and then reads it back through the default indexer using
            ' the index that Add returned, so the caller gets the item as it is stored in the
            ' list.
            Return Me(Add(CreateNew()))
        End Function

        ''' <summary>
        ''' Builds an item through the base class but does not add it; the caller must pass it to
        ''' Add, or use AddNew instead.
        ''' </summary>
        Public Function CreateNew() As IUserDefinedCustomerUpdateAddrAdd Implements IUserDefinedCustomerUpdateAddrAdds.CreateNew
            Dim oItem As IUserDefinedCustomerUpdateAddrAdd = CType(MyBase.BaseCreateNew(), IUserDefinedCustomerUpdateAddrAdd)
            ' Overwrites the schema default for AddedOn with the current time, so each item
            ' carries the moment it was created.
            oItem.AddedOn = Now
            Return oItem
        End Function

        ''' <summary>
        ''' Removes the given item through the base collection; only the type of the parameter is
        ''' narrowed here.
        ''' </summary>
        Public Overridable Sub Remove(ByVal Item As IUserDefinedCustomerUpdateAddrAdd) Implements IUserDefinedCustomerUpdateAddrAdds.Remove
            MyBase.Remove(Item)
        End Sub
#End Region

#Region "Shared Methods/Properties"
        ''' <summary>
        ''' Describes the table and every column: name, database column, type, caption, whether it
        ''' is required, its key position, and its length or value limits. Key positions 1 to 4 form
        ''' the record key, and 0 marks a non-key column.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim oSchema As ISchema = New Schema
            With oSchema
                ' Reads _ListInterface, which InitializeClass sets, so InitializeClass must run
                ' before this method.
                .Name = _ListInterface.FullName
                .ItemCaption = "Customer Update Address Add"
                .TableName = "USR_CUS_UPDATE_ADDR_ADD"
                .DatabaseObjectType = DatabaseObjectTypeEnum.Table
            End With

            ' First key part: a required non-Unicode string of at most 12 characters.
            Dim oMasterCustomerId As New StringValuePropertyInfo
            With oMasterCustomerId
                .Name = "MasterCustomerId"
                .ColumnName = "MASTER_CUSTOMER_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Master Customer Id"
                .Description = "Master Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 12
            End With
            oSchema.Add(oMasterCustomerId)

            ' Second key part, limited to 0 to 999 with a default of 0.
            Dim oSubcustomerId As New IntegerValuePropertyInfo
            With oSubcustomerId
                .Name = "SubcustomerId"
                .ColumnName = "SUB_CUSTOMER_ID"
                .Type = GetType(Integer)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Sub Customer Id"
                .Description = "Sub Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            oSchema.Add(oSubcustomerId)

            ' Third key part, a long from 0 to 999999999999 with a default of 0.
            Dim oChangeId As New LongValuePropertyInfo
            With oChangeId
                .Name = "ChangeId"
                .ColumnName = "CHANGE_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Change Id"
                .Description = "Change Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            oSchema.Add(oChangeId)

            ' Fourth key part; it is the only key column flagged IsAutoNumbered, while the other
            ' three are supplied by callers, for example through Fill.
            Dim oAddrAddId As New LongValuePropertyInfo
            With oAddrAddId
                .Name = "AddrAddId"
                .ColumnName = "ADDR_ADD_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Addr Add Id"
                .Description = "Addr Add Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 4
                .AccessModifier = AccessModifiers.Public
                .IsAutoNumbered = True
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            oSchema.Add(oAddrAddId)

            ' LabelName is optional and allows up to 8000 characters, the same limit as
            ' ReplaceFormattedAddress.
            Dim oLabelName As New StringValuePropertyInfo
            With oLabelName
                .Name = "LabelName"
                .ColumnName = "LABEL_NAME"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Label Name"
                .Description = "Label Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 8000
            End With
            oSchema.Add(oLabelName)

            ' Starts the optional Replace group (flag, address type code, customer address id,
            ' formatted address) that describes an existing address; none of these four is
            ' required.
            Dim oReplaceAddressFlag As New BooleanValuePropertyInfo
            With oReplaceAddressFlag
                .Name = "ReplaceAddressFlag"
                .ColumnName = "REPLACE_ADDRESS_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Replace Address"
                .Description = "Replace Address"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = False
            End With
            oSchema.Add(oReplaceAddressFlag)

            Dim oReplaceAddressTypeCode As New CodePropertyInfo
            With oReplaceAddressTypeCode
                .Name = "ReplaceAddressTypeCode"
                .ColumnName = "REPLACE_ADDRESS_TYPE_CODE"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.CodeProperty
                .Caption = "Address Type to Replace"
                .Description = "Address Type to Replace"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' Both Parameters entries pick the code list for subsystem CUS and type
                ' ADDRESS_TYPE; AddressTypeCode below uses the same pair, so both columns take
                ' their values from one list.
                .Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                .Parameters.Add(New CodeParameter("Type", "ADDRESS_TYPE", False))
            End With
            oSchema.Add(oReplaceAddressTypeCode)

            ' Uses the same 0 to 999999999999 range and default of 0 as the long key columns.
            Dim oReplaceCustomerAddressId As New LongValuePropertyInfo
            With oReplaceCustomerAddressId
                .Name = "ReplaceCustomerAddressId"
                .ColumnName = "REPLACE_CUS_ADDRESS_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Cus Address Id to Replace"
                .Description = "Cus Address Id to Replace"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            oSchema.Add(oReplaceCustomerAddressId)

            Dim oReplaceFormattedAddress As New StringValuePropertyInfo
            With oReplaceFormattedAddress
                .Name = "ReplaceFormattedAddress"
                .ColumnName = "REPLACE_FORMATTED_ADDRESS"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Formatted Address to Replace"
                .Description = "Formatted Address to Replace"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 8000
            End With
            oSchema.Add(oReplaceFormattedAddress)

            ' Unlike ReplaceAddressTypeCode, this address type is required even though it draws on
            ' the same code list.
            Dim oAddressTypeCode As New CodePropertyInfo
            With oAddressTypeCode
                .Name = "AddressTypeCode"
                .ColumnName = "ADDRESS_TYPE_CODE"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.CodeProperty
                .Caption = "Address Type"
                .Description = "Address Type"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                .Parameters.Add(New CodeParameter("Type", "ADDRESS_TYPE", False))
            End With
            oSchema.Add(oAddressTypeCode)

            ' Attention, Address2, State and Zip are optional, while Address1 and City are
            ' required, so an item needs at least a first address line and a city.
            Dim oAttention As New StringValuePropertyInfo
            With oAttention
                .Name = "Attention"
                .ColumnName = "ATTENTION"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Attention"
                .Description = "Attention"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 80
            End With
            oSchema.Add(oAttention)

            ' Address lines and Attention share an 80-character limit; City allows 40 and Zip
            ' allows 15.
            Dim oAddress1 As New StringValuePropertyInfo
            With oAddress1
                .Name = "Address1"
                .ColumnName = "ADDRESS_1"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Address 1"
                .Description = "Address 1"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 80
            End With
            oSchema.Add(oAddress1)

            Dim oAddress2 As New StringValuePropertyInfo
            With oAddress2
                .Name = "Address2"
                .ColumnName = "ADDRESS_2"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Address 2"
                .Description = "Address 2"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 80
            End With
            oSchema.Add(oAddress2)

            Dim oCity As New StringValuePropertyInfo
            With oCity
                .Name = "City"
                .ColumnName = "CITY"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "City"
                .Description = "City"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 40
            End With
            oSchema.Add(oCity)

            ' State is typed StateCode and, unlike the AppCode properties, gets no Subsystem or
            ' Type parameters.
            Dim oState As New CodePropertyInfo
            With oState
                .Name = "State"
                .ColumnName = "STATE"
                .Type = GetType(StateCode)
                .PropertyType = PropertyTypeEnum.CodeProperty
                .Caption = "State"
                .Description = "State"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            oSchema.Add(oState)

            Dim oZip As New StringValuePropertyInfo
            With oZip
                .Name = "Zip"
                .ColumnName = "ZIP"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Zip"
                .Description = "Zip"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 15
            End With
            oSchema.Add(oZip)

            ' Billing, Physical and Primary are independent Boolean columns, each optional and
            ' defaulting to False, so nothing in the schema stops several of them from being set
            ' together.
            Dim oBillingFlag As New BooleanValuePropertyInfo
            With oBillingFlag
                .Name = "BillingFlag"
                .ColumnName = "BILLING_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Billing"
                .Description = "Billing"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = False
            End With
            oSchema.Add(oBillingFlag)

            Dim oPhysicalFlag As New BooleanValuePropertyInfo
            With oPhysicalFlag
                .Name = "PhysicalFlag"
                .ColumnName = "PHYSICAL_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Physical"
                .Description = "Physical"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = False
            End With
            oSchema.Add(oPhysicalFlag)

            Dim oPrimaryFlag As New BooleanValuePropertyInfo
            With oPrimaryFlag
                .Name = "PrimaryFlag"
                .ColumnName = "PRIMARY_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Primary"
                .Description = "Primary"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = False
            End With
            oSchema.Add(oPrimaryFlag)

            ' Audit columns map to ADDOPER/ADDDATE and MODOPER/MODDATE. The "added" pair is
            ' required and the "modified" pair is optional, and both operator columns hold at most
            ' 20 characters.
            Dim oAddedBy As New StringValuePropertyInfo
            With oAddedBy
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20
            End With
            oSchema.Add(oAddedBy)

            Dim oAddedOn As New DateValuePropertyInfo
            With oAddedOn
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' Now is read once, when this schema is built, so CreateNew sets AddedOn to the time
                ' each item is created.
                .DefaultValue = Now
            End With
            oSchema.Add(oAddedOn)

            Dim oChangedBy As New StringValuePropertyInfo
            With oChangedBy
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20
            End With
            oSchema.Add(oChangedBy)

            Dim oChangedOn As New DateValuePropertyInfo
            With oChangedOn
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            oSchema.Add(oChangedOn)

            ' ConcurrencyId is required and starts at 0; the schema only gives its range of 0 to
            ' 999999999999.
            Dim oConcurrencyId As New LongValuePropertyInfo
            With oConcurrencyId
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            oSchema.Add(oConcurrencyId)

            ' The schema is built in full before it is registered in Schemas, so every property
            ' above is already present when it is added.
            Schemas.Add(oSchema)
        End Sub

        ''' <summary>
        ''' Shared, so callers can get property descriptors for the item type without a collection
        ''' instance. A custom static PropertyDescriptors method on the item type is preferred over
        ''' reflection by TypeDescriptor.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim oMethod As MethodInfo
            Dim oType As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedCustomerUpdateAddrAdd))
            ' FlattenHierarchy lets a public shared PropertyDescriptors declared on a base class
            ' of the item type be found as well as one declared on the type itself.
            oMethod = oType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
            If oMethod Is Nothing Then
                ' With no such method, TypeDescriptor supplies the item type's properties as seen
                ' by the component model.
                Return TypeDescriptor.GetProperties(oType)
            Else
                ' Invoke gets Nothing as its target because the method is shared, and Nothing for
                ' arguments, so the method found must take no parameters and must return a
                ' PropertyDescriptorCollection for the CType to succeed.
                Return CType(oMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

#End Region

    End Class

End Namespace
#End If

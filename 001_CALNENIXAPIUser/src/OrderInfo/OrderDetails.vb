' Extends the base order-detail and order-master business objects with extra user-defined columns,
' and exposes those columns as typed properties. Each collection class overrides InitializeSchema:
' it first lets the base register its own properties, then appends one property-info object per
' extra column. Each one carries a name, a database column, a type, a caption, a default and
' limits. OrderDetail reads and writes these values through the base Getter and Setter, keyed by
' the same Name strings the schema registers. So a property only works if its string matches a
' schema entry exactly. Two list properties link child collections to the parent by order number,
' and for details also by line number.
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.API.User.UserDefinedInfo
Imports CALNENIX.Enumerations

Namespace OrderInfo

#Region "OrderDetails Collection Class"
    ''' <summary>
    ''' Collection type for order details; its only added behaviour is the schema override below,
    ''' and every constructor simply forwards to the matching base constructor.
    ''' </summary>
    <Serializable()> _
   Public Class OrderDetails
        Inherits CALNENIX.API.Base.OrderInfo.OrderDetails

        Public Sub New()
            MyBase.new()
        End Sub
        ''' <summary>
        ''' Forwards the two identifiers unchanged to the base collection constructor.
        ''' </summary>
        Public Sub New(OrgId As String, OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        ''' <summary>
        ''' Used when the collection is created as a named member of a parent business object; both
        ''' arguments go to the base untouched.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Deserialization constructor paired with the Serializable attribute; forwarding to the
        ''' base lets the base restore its state from the serialized data.
        ''' </summary>
        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub
        ''' <summary>
        ''' Builds the metadata that drives the OrderDetail properties: every entry added here is
        ''' what Getter and Setter look up by Name, so adding, renaming or removing a column must be
        ''' mirrored in the OrderDetail class.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            ' The base registers its own properties first, and the user-defined entries are then
            ' appended after them to the same schema.
            MyBase.InitializeSchema()

            With Me.Schema
                ' The OrderMasters schema below uses the same database object type setting.
                .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Regular

                ' One variable per property-info kind, each reused for several entries; each reuse
                ' starts with a fresh New instance.
                Dim objDecimalValuePropertyInfo As DecimalValuePropertyInfo
                Dim objBooleanValuePropertyInfo As BooleanValuePropertyInfo
                Dim objStringValuePropertyInfo As StringValuePropertyInfo
                Dim objListPropertyInfo As ListPropertyInfo

                objDecimalValuePropertyInfo = New DecimalValuePropertyInfo()
                With objDecimalValuePropertyInfo
                    ' Name is the key that the OrderDetail property passes to Getter and Setter,
                    ' while ColumnName is the database column behind it; the two are kept separate
                    ' on purpose, so only Name has to match the property code.
                    .Name = "UserDefinedOriginalBillAmt"
                    .ColumnName = "USR_ORIG_BILL_AMT"
                    .Type = GetType(Decimal)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                    .Caption = "Orig Bill Amt"
                    .Description = "Orig Bill Amt"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]

                    .DefaultValue = 0
                    ' The bounds allow up to thirteen integer digits and two decimals, so
                    ' 1234567890123.45 fits while 10000000000000 lies outside the declared range.
                    .MinValue = -9999999999999.99D
                    .MaxValue = 9999999999999.99D
                End With
                ' Add appends the configured entry to the schema; after this point the object
                ' belongs to the schema, which is why the next entry is built on a newly created
                ' instance.
                .Add(objDecimalValuePropertyInfo)
                ' A new instance is required here, since editing the one already added would
                ' change that entry instead of creating a second one.
                objStringValuePropertyInfo = New StringValuePropertyInfo()
                With objStringValuePropertyInfo
                    .Name = "UserDefinedPesFileNumber"
                    .ColumnName = "USR_PES_FILE_NUMBER"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                    .Caption = "Pes File Number"
                    .Description = "Pes File Number"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]

                    ' Declared maximum length for this text column; the two other free-text
                    ' columns in this schema use the same 8000 limit.
                    .MaxLength = 8000
                End With
                .Add(objStringValuePropertyInfo)
                objStringValuePropertyInfo = New StringValuePropertyInfo()
                With objStringValuePropertyInfo
                    .Name = "UserDefinedPesApplicantName"
                    .ColumnName = "USR_PES_APPLICANT_NAME"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                    .Caption = "Pes Applicant Name"
                    .Description = "Pes Applicant Name"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]

                    .MaxLength = 8000
                End With
                .Add(objStringValuePropertyInfo)
                objDecimalValuePropertyInfo = New DecimalValuePropertyInfo()
                With objDecimalValuePropertyInfo
                    .Name = "UserDefinedHours"
                    .ColumnName = "USR_HOURS"
                    .Type = GetType(Decimal)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                    .Caption = "Hours"
                    .Description = "Hours"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]

                    .DefaultValue = 0
                    ' Unlike the amount fields, these bounds have eighteen integer digits and no
                    ' fractional part.
                    .MinValue = -999999999999999999D
                    .MaxValue = 999999999999999999D
                End With
                .Add(objDecimalValuePropertyInfo)
                objDecimalValuePropertyInfo = New DecimalValuePropertyInfo()
                With objDecimalValuePropertyInfo
                    .Name = "UserDefinedHourlyPrice"
                    .ColumnName = "USR_HOURLY_PRICE"
                    .Type = GetType(Decimal)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                    .Caption = "Hourly Price"
                    .Description = "Hourly Price"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]

                    .DefaultValue = 0
                    ' Bounds of ten integer digits with two decimals, for example up to
                    ' 9999999999.99.
                    .MinValue = -9999999999.99D
                    .MaxValue = 9999999999.99D
                End With
                .Add(objDecimalValuePropertyInfo)
                objStringValuePropertyInfo = New StringValuePropertyInfo()
                With objStringValuePropertyInfo
                    .Name = "UserDefinedVendorOrderNumber"
                    .ColumnName = "USR_VENDOR_ORDER_NO"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                    .Caption = "Vendor Order No"
                    .Description = "Vendor Order No"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]

                    ' This column is far narrower than the other strings in this schema: at most
                    ' 10 characters.
                    .MaxLength = 10
                End With
                .Add(objStringValuePropertyInfo)
                objBooleanValuePropertyInfo = New BooleanValuePropertyInfo()
                With objBooleanValuePropertyInfo
                    .Name = "UserDefinedInvoicePrintFlag"
                    .ColumnName = "USR_INVOICE_PRINT_FLAG"
                    .Type = GetType(Boolean)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                    .Caption = "Invoice Print Flag"
                    .Description = "Invoice Print Flag"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]

                    ' The default keeps the flag False until it is set explicitly.
                    .DefaultValue = False
                End With
                .Add(objBooleanValuePropertyInfo)
                objStringValuePropertyInfo = New StringValuePropertyInfo()
                With objStringValuePropertyInfo
                    .Name = "UserDefinedInvoicePrintUser"
                    .ColumnName = "USR_INVOICE_PRINT_USER"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                    .Caption = "Invoice Print User"
                    .Description = "Invoice Print User"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]

                    .MaxLength = 8000
                End With
                .Add(objStringValuePropertyInfo)
                ' Declares a child collection rather than a column, so no ColumnName, caption or
                ' limits are set; the entry is described by its relationship instead.
                objListPropertyInfo = New ListPropertyInfo()
                With objListPropertyInfo
                    .Name = "UserDefinedOrderDetailAudits"
                    ' The property's type is the collection interface, and the same interface is
                    ' given as the relationship target below; the read-only OrderDetail property
                    ' casts to it.
                    .Type = GetType(IUserDefinedOrderDetailAudits)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ListProperty

                    .IsValueType = False
                    With .Relationship
                        ' Only the collection interface is given as a target; no single-item class
                        ' interface is set.
                        .TargetClassInterface = Nothing
                        .TargetCollectionInterface = GetType(IUserDefinedOrderDetailAudits)

                        .MinOccurs = 0
                        .MaxOccurs = 0

                        ' Two pairs link the audits to a detail by the composite of OrderNumber
                        ' and OrderLineNumber, each mapped to a child property of the same name,
                        ' so a child row matches only when both values agree.
                        .Add(New RelationshipPair("OrderNumber", "OrderNumber", True, ValuePropogationFlags.AllNewOrChangedValues))
                        .Add(New RelationshipPair("OrderLineNumber", "OrderLineNumber", True, ValuePropogationFlags.AllNewOrChangedValues))
                        .RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.CalnenixCore
                        .AttributeName = Nothing
                    End With

                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]

                End With
                .Add(objListPropertyInfo)
            End With
        End Sub
    End Class

    ''' <summary>
    ''' Single order-detail row whose user-defined properties are thin wrappers that hand their
    ''' names to the base Getter and Setter, so no values are stored in fields of this class.
    ''' </summary>
    <Serializable()> _
    Public Class OrderDetail
        Inherits CALNENIX.API.Base.OrderInfo.OrderDetail


        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Creates a row that belongs to the given collection.
        ''' </summary>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        ''' <summary>
        ''' Creates a row for the given collection, backed by an existing DataRow.
        ''' </summary>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        ''' <summary>
        ''' Creates a row from a schema directly rather than from a collection.
        ''' </summary>
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Deserialization constructor matching the one on the collection class.
        ''' </summary>
        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        '   UserDefinedOriginalBillAmt
        <Bindable(True)> _
        Public Overridable Property UserDefinedOriginalBillAmt() As Decimal
            Get
                ' Getter returns an Object that is converted to Decimal here; the string must
                ' equal the Name registered in OrderDetails.InitializeSchema.
                Return CType(Getter("UserDefinedOriginalBillAmt"), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                ' Setter receives the value together with the registered name; whether range or
                ' length limits are checked is left entirely to the base class.
                Setter("UserDefinedOriginalBillAmt", Value)
            End Set
        End Property

        '   UserDefinedPesFileNumber
        <Bindable(True)> _
        Public Overridable Property UserDefinedPesFileNumber() As String
            Get
                ' Each string property below follows the same pattern: the result of Getter is
                ' converted to String, and the value goes back to Setter.
                Return CType(Getter("UserDefinedPesFileNumber"), String)
            End Get
            Set(ByVal Value As String)
                Setter("UserDefinedPesFileNumber", Value)
            End Set
        End Property

        '   UserDefinedPesApplicantName
        <Bindable(True)> _
        Public Overridable Property UserDefinedPesApplicantName() As String
            Get
                Return CType(Getter("UserDefinedPesApplicantName"), String)
            End Get
            Set(ByVal Value As String)
                Setter("UserDefinedPesApplicantName", Value)
            End Set
        End Property

        '   UserDefinedHours
        <Bindable(True)> _
        Public Overridable Property UserDefinedHours() As Decimal
            Get
                Return CType(Getter("UserDefinedHours"), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Setter("UserDefinedHours", Value)
            End Set
        End Property

        '   UserDefinedHourlyPrice
        <Bindable(True)> _
        Public Overridable Property UserDefinedHourlyPrice() As Decimal
            Get
                Return CType(Getter("UserDefinedHourlyPrice"), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Setter("UserDefinedHourlyPrice", Value)
            End Set
        End Property

        '   UserDefinedVendorOrderNumber
        <Bindable(True)> _
        Public Overridable Property UserDefinedVendorOrderNumber() As String
            Get
                Return CType(Getter("UserDefinedVendorOrderNumber"), String)
            End Get
            Set(ByVal Value As String)
                Setter("UserDefinedVendorOrderNumber", Value)
            End Set
        End Property

        '   UserDefinedInvoicePrintFlag
        <Bindable(True)> _
        Public Overridable Property UserDefinedInvoicePrintFlag() As Boolean
            Get
                ' Boolean conversion of the stored value; a new row starts from the schema default
                ' of False.
                Return CType(Getter("UserDefinedInvoicePrintFlag"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Setter("UserDefinedInvoicePrintFlag", Value)
            End Set
        End Property

        '   UserDefinedInvoicePrintUser
        <Bindable(True)> _
        Public Overridable Property UserDefinedInvoicePrintUser() As String
            Get
                Return CType(Getter("UserDefinedInvoicePrintUser"), String)
            End Get
            Set(ByVal Value As String)
                Setter("UserDefinedInvoicePrintUser", Value)
            End Set
        End Property


        '   UserDefinedOrderDetailAudits
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedOrderDetailAudits() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedOrderDetailAudits
            Get
                ' Read-only because the collection is reached through the relationship declared in
                ' the schema: callers change its contents, not the reference.
                Return CType(Getter("UserDefinedOrderDetailAudits"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedOrderDetailAudits)
            End Get
        End Property

    End Class

#End Region

#Region "OrderMasters Collection Class"
    ''' <summary>
    ''' Collection type for order masters, built the same way as OrderDetails: forwarding
    ''' constructors plus a schema override that adds the extra columns and one child list.
    ''' </summary>
    <Serializable()> _
    Public Class OrderMasters
        Inherits CALNENIX.API.Base.OrderInfo.OrderMasters

        Public Sub New()
            MyBase.new()
        End Sub
        Public Sub New(OrgId As String, OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' Appends the order-master user-defined columns after the base schema. The Name strings
        ''' here are the keys any code must use when it reads these values by name.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            With Me.Schema
                .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Regular

                Dim objDecimalValuePropertyInfo As DecimalValuePropertyInfo
                Dim objListPropertyInfo As ListPropertyInfo
                Dim objStringValuePropertyInfo As StringValuePropertyInfo
                Dim objBooleanValuePropertyInfo As BooleanValuePropertyInfo
                Dim objLongValuePropertyInfo As LongValuePropertyInfo
                Dim objIntegerValuePropertyInfo As IntegerValuePropertyInfo

                ' Same name, column and bounds as the amount field in the detail schema.
                objDecimalValuePropertyInfo = New DecimalValuePropertyInfo()
                With objDecimalValuePropertyInfo
                    .Name = "UserDefinedOriginalBillAmt"
                    .ColumnName = "USR_ORIG_BILL_AMT"
                    .Type = GetType(Decimal)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                    .Caption = "Orig Bill Amt"
                    .Description = "Orig Bill Amt"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]

                    .DefaultValue = 0
                    .MinValue = -9999999999999.99D
                    .MaxValue = 9999999999999.99D
                End With
                .Add(objDecimalValuePropertyInfo)

                objBooleanValuePropertyInfo = New BooleanValuePropertyInfo()
                With objBooleanValuePropertyInfo
                    .Name = "UserDefinedSpecialHandlingFlag"
                    .ColumnName = "USR_SPECIAL_HANDLING_FLAG"
                    .Type = GetType(Boolean)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                    .Caption = "Special Handling"
                    .Description = "Special Handling"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
                    ' The default leaves the flag False until it is set.
                    .DefaultValue = False

                End With
                .Add(objBooleanValuePropertyInfo)

                objStringValuePropertyInfo = New StringValuePropertyInfo()
                With objStringValuePropertyInfo
                    .Name = "UserDefinedAttentionMasterCustomerId"
                    .ColumnName = "USR_ATTENTION_MASTER_CUSTOMER_ID"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                    .Caption = "Attention Master Customer Id"
                    .Description = "Attention Master Customer Id"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
                    ' Declared maximum of 12 characters.
                    .MaxLength = 12
                End With
                .Add(objStringValuePropertyInfo)

                objIntegerValuePropertyInfo = New IntegerValuePropertyInfo()
                With objIntegerValuePropertyInfo
                    .Name = "UserDefinedAttentionSubcustomerId"
                    .ColumnName = "USR_ATTENTION_SUB_CUSTOMER_ID"
                    .Type = GetType(Integer)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                    .Caption = "Attention Sub Customer Id"
                    .Description = "Attention Sub Customer Id"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
                    .DefaultValue = 0
                    ' Whole numbers from 0 to 999 only, with 0 as the default, so the default
                    ' already lies inside the range.
                    .MinValue = 0
                    .MaxValue = 999
                End With
                .Add(objIntegerValuePropertyInfo)

                objStringValuePropertyInfo = New StringValuePropertyInfo()
                With objStringValuePropertyInfo
                    .Name = "UserDefinedAttentionEmailAddress"
                    .ColumnName = "USR_ATTENTION_EMAIL_ADDRESS"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                    .Caption = "Attention Email Address"
                    .Description = "Attention Email Address"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
                    ' Declared maximum of 100 characters.
                    .MaxLength = 100
                End With
                .Add(objStringValuePropertyInfo)

                objLongValuePropertyInfo = New LongValuePropertyInfo()
                With objLongValuePropertyInfo
                    .Name = "UserDefinedAttentionAddressId"
                    .ColumnName = "USR_ATTENTION_ADDRESS_ID"
                    .Type = GetType(Long)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
                    .Caption = "Attention Address Id"
                    .Description = "Attention Address Id"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]
                    .DefaultValue = 0
                    .MinValue = 0
                    ' Bounds of 0 to 999999999999, twelve digits, which is beyond the Integer
                    ' range and matches the Long type chosen for this entry.
                    .MaxValue = 999999999999
                End With
                .Add(objLongValuePropertyInfo)

                ' Child list of notes attached to an order master, declared in the same way as the
                ' detail audits list.
                objListPropertyInfo = New ListPropertyInfo()
                With objListPropertyInfo
                    .Name = "UserDefinedOrderNotesConvs"
                    .Type = GetType(IUserDefinedOrderNotesConvs)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ListProperty

                    .IsValueType = False
                    With .Relationship
                        .TargetClassInterface = Nothing
                        .TargetCollectionInterface = GetType(IUserDefinedOrderNotesConvs)

                        .MinOccurs = 0
                        .MaxOccurs = 0

                        ' A single pair is used here, so child rows are matched on OrderNumber
                        ' alone, whereas the detail audits also match on the line number.
                        .Add(New RelationshipPair("OrderNumber", "OrderNumber", True, ValuePropogationFlags.AllNewOrChangedValues))
                        .RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.CalnenixCore
                        .AttributeName = Nothing
                    End With

                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.[Public]

                End With
                .Add(objListPropertyInfo)
            End With
        End Sub
    End Class
#End Region

End Namespace

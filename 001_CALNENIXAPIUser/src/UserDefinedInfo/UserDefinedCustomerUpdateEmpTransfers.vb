' Defines a typed collection of customer-update employee-transfer records. The records are mapped
' column by column onto the USR_CUS_UPDATE_EMP_TRANSFER table. InitializeClass records the
' collection name, the namespace, and the list and item types, which APP resolves from their
' interfaces. InitializeSchema then builds a single Schema whose name is taken from that list
' interface, so it depends on _ListInterface already being set. Fill loads rows by setting a
' four-column filter and handing off to the parameterless base Fill. CreateNew, Add and AddNew
' create items through the base, stamp AddedOn, and report the new item's position, while the
' shared PropertyDescriptors reaches the item type's descriptors by reflection.
Imports System.Reflection
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Namespace UserDefinedInfo

''' <summary>
''' The Serializable attribute works together with the SerializationInfo constructor below, which
''' lets a runtime formatter rebuild the collection by passing info and context to the base class.
''' </summary>
<Serializable()> _
Public Class UserDefinedCustomerUpdateEmpTransfers
    Inherits BusinessObjectCollection
    Implements IUserDefinedCustomerUpdateEmpTransfers


    ''' <summary>
    ''' All construction work is left to the base class. None of the shown constructors call
    ''' InitializeClass or InitializeSchema directly.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' Passes the two organisation identifiers straight to the base constructor without checking
    ''' them here.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' A non-empty Name supplied here is kept, because InitializeClass only assigns the default
    ''' name when Name has length zero.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' This is the deserialization constructor. The base class restores state from info and
    ''' context, and this class adds no fields of its own to restore.
    ''' </summary>
    Public Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Records the identity and types of the collection. The concrete list and item types are
    ''' looked up through APP from their interfaces rather than named directly, so whatever type APP
    ''' maps to each interface is what gets stored in _ListType and _ItemType.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
        ' The default applies only to an empty name. For example, Name "" becomes
        ' "UserDefinedCustomerUpdateEmpTransfers", while a name passed to the Name/ParentObject
        ' constructor is left unchanged.
        If Name.Length = 0 Then Name = "UserDefinedCustomerUpdateEmpTransfers"
        Me.CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
        Me._ListInterface = GetType(IUserDefinedCustomerUpdateEmpTransfers)
        ' _ListType depends on _ListInterface, so the interface must be assigned on the previous
        ' line before this lookup runs.
        Me._ListType = APP.GetAPITypeForInterface(Me._ListInterface)
        Me._ItemInterface = GetType(IUserDefinedCustomerUpdateEmpTransfer)
        Me._ItemType = APP.GetAPITypeForInterface(Me._ItemInterface)
    End Sub

    ''' <summary>
    ''' Reading an out-of-range index returns Nothing instead of raising an error. With three items,
    ''' indexes 0 to 2 return items and -1 or 3 return Nothing. Callers must therefore test for
    ''' Nothing.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCustomerUpdateEmpTransfer Implements IUserDefinedCustomerUpdateEmpTransfers.Item
        Get
            ' Both comparisons are always evaluated because And does not short-circuit. That is
            ' harmless here because neither side has side effects.
            If nIndex >= 0 And nIndex < Items.Count Then
                Return MyBase.Item(nIndex)
            Else
                Return Nothing
            End If
        End Get
    End Property


    ''' <summary>
    ''' Loads records that match all four identifying values. These are the same four columns that
    ''' InitializeSchema gives KeyPosition 1 to 4, in the same order.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ChangeId As Long, ByVal EmpTransferId As Long) Implements IUserDefinedCustomerUpdateEmpTransfers.Fill
        ' The filter is cleared first so that criteria from an earlier Fill call are not combined
        ' with the new ones.
        Me.Filter.Reset()
        Me.Filter.Add("MasterCustomerId", MasterCustomerId)
        Me.Filter.Add("SubcustomerId", SubcustomerId)
        Me.Filter.Add("ChangeId", ChangeId)
        Me.Filter.Add("EmpTransferId", EmpTransferId)
        ' The parameterless Fill runs against the filter that was just built. Calling it before
        ' the four Add calls would use whatever filter was left over.
        Me.Fill()
    End Sub

    ''' <summary>
    ''' Reports the new item's position as Count - 1 after the base Add, which is the last slot. For
    ''' example, with two items already present the new item is counted third, so this returns 2.
    ''' </summary>
    Public Overridable Function Add(ByVal Item As IUserDefinedCustomerUpdateEmpTransfer) As Integer Implements IUserDefinedCustomerUpdateEmpTransfers.Add
        MyBase.Add(Item)
        Return Count - 1
    End Function

    Public Overridable Function AddNew() As IUserDefinedCustomerUpdateEmpTransfer Implements IUserDefinedCustomerUpdateEmpTransfers.AddNew
        ' Creates the item, adds it, and then reads it back through the bounds-checked Item
        ' property using the index Add returned. The caller receives the same item that now sits
        ' in the collection.
        Return Me.Item(Me.Add(CreateNew()))
    End Function

    ''' <summary>
    ''' Builds a new item through BaseCreateNew and stamps its creation time. This method does not
    ''' call Add, so the item does not join this collection unless Add or AddNew is used.
    ''' </summary>
    Public Function CreateNew() As IUserDefinedCustomerUpdateEmpTransfer Implements IUserDefinedCustomerUpdateEmpTransfers.CreateNew
        Dim NewItem As IUserDefinedCustomerUpdateEmpTransfer = MyBase.BaseCreateNew
        ' Date.Now is local time. AddedBy is not set here even though the schema marks it as
        ' required.
        NewItem.AddedOn = Date.Now
        Return NewItem
    End Function

    ''' <summary>
    ''' Removal is handed entirely to the base class, with no extra checks here.
    ''' </summary>
    Public Overridable Sub Remove(ByVal Item As IUserDefinedCustomerUpdateEmpTransfer) Implements IUserDefinedCustomerUpdateEmpTransfers.Remove
        MyBase.Remove(Item)
    End Sub


    ''' <summary>
    ''' Builds the single schema for this collection: table name, item caption, and one property
    ''' description per column. The columns are added in order, starting with the four key columns.
    ''' The schema is registered in Schemas only at the very end, once every property has been
    ''' added.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

        Dim Schema As Core.ISchema = New Core.Schema
        ' The schema is named after the list interface's full name, so this method requires
        ' _ListInterface to have been set by InitializeClass. If it were Nothing, reading FullName
        ' would throw.
        Schema.Name = Me._ListInterface.FullName
        Schema.ItemCaption = "Customer Update Employee Transfer"
        Schema.TableName = "USR_CUS_UPDATE_EMP_TRANSFER"
        ' Marks the source as a table instead of another kind of database object.
        Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table

        Dim MasterCustomerIdProperty As New StringValuePropertyInfo

        With MasterCustomerIdProperty
            .Name = "MasterCustomerId"
            .ColumnName = "MASTER_CUSTOMER_ID"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Master Customer Id"
            .Description = "Master Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' KeyPosition 1 makes MasterCustomerId the first key column. Its value is limited to
            ' 12 non-Unicode characters.
            .KeyPosition = 1
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 12
        End With

        Schema.Add(MasterCustomerIdProperty)


        ' SubcustomerId is the second key column. It defaults to 0 and must fall between 0 and
        ' 999, so 1000 is outside the declared range.
        Dim SubcustomerIdProperty As New IntegerValuePropertyInfo

        With SubcustomerIdProperty
            .Name = "SubcustomerId"
            .ColumnName = "SUB_CUSTOMER_ID"
            .Type = GetType(Integer)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Sub Customer Id"
            .Description = "Sub Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = AccessModifiers.Name
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999
        End With

        Schema.Add(SubcustomerIdProperty)


        ' ChangeId is the third key column. Its MaxValue of 999999999999 has twelve nines, which
        ' is larger than an Integer can hold, so the column uses the Long type.
        Dim ChangeIdProperty As New LongValuePropertyInfo

        With ChangeIdProperty
            .Name = "ChangeId"
            .ColumnName = "CHANGE_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Change Id"
            .Description = "Change Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 3
            .AccessModifier = AccessModifiers.Name
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With

        Schema.Add(ChangeIdProperty)


        ' EmpTransferId is the fourth key column and the only one in this schema marked as
        ' auto-numbered. Its default of 0 applies until a number is assigned.
        Dim EmpTransferIdProperty As New LongValuePropertyInfo

        With EmpTransferIdProperty
            .Name = "EmpTransferId"
            .ColumnName = "EMP_TRANSFER_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Emp Transfer Id"
            .Description = "Emp Transfer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 4
            .AccessModifier = AccessModifiers.Name
            .IsAutoNumbered = True
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With

        Schema.Add(EmpTransferIdProperty)


        ' KeyPosition 0 marks a non-key column. Every column from here on uses 0. The To customer
        ' id and sub-id are required, while the To label name below is optional.
        Dim ToMasterCustomerIdProperty As New StringValuePropertyInfo

        With ToMasterCustomerIdProperty
            .Name = "ToMasterCustomerId"
            .ColumnName = "TO_MASTER_CUSTOMER_ID"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Transfer To Master Customer Id"
            .Description = "Transfer To Master Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 12
        End With

        Schema.Add(ToMasterCustomerIdProperty)


        Dim ToSubcustomerIdProperty As New IntegerValuePropertyInfo

        With ToSubcustomerIdProperty
            .Name = "ToSubcustomerId"
            .ColumnName = "TO_SUB_CUSTOMER_ID"
            .Type = GetType(Integer)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Transfer To Sub Customer Id"
            .Description = "Transfer To Sub Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999
        End With

        Schema.Add(ToSubcustomerIdProperty)


        ' Label names are optional and allow up to 8000 characters, far more than the 12-character
        ' customer ids.
        Dim ToLabelNameProperty As New StringValuePropertyInfo

        With ToLabelNameProperty
            .Name = "ToLabelName"
            .ColumnName = "TO_LABEL_NAME"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "To Label Name"
            .Description = "To Label Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 8000
        End With

        Schema.Add(ToLabelNameProperty)


        ' The From group repeats the To group's pattern: the id and sub-id are required and the
        ' label is optional.
        Dim FromMasterCustomerIdProperty As New StringValuePropertyInfo

        With FromMasterCustomerIdProperty
            .Name = "FromMasterCustomerId"
            .ColumnName = "FROM_MASTER_CUSTOMER_ID"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Transfer From Master Customer Id"
            .Description = "Transfer From Master Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 12
        End With

        Schema.Add(FromMasterCustomerIdProperty)


        Dim FromSubcustomerIdProperty As New IntegerValuePropertyInfo

        With FromSubcustomerIdProperty
            .Name = "FromSubcustomerId"
            .ColumnName = "FROM_SUB_CUSTOMER_ID"
            .Type = GetType(Integer)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Transfer From Sub Customer Id"
            .Description = "Transfer From Sub Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999
        End With

        Schema.Add(FromSubcustomerIdProperty)


        Dim FromLabelNameProperty As New StringValuePropertyInfo

        With FromLabelNameProperty
            .Name = "FromLabelName"
            .ColumnName = "FROM_LABEL_NAME"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Transfer From Label Name"
            .Description = "Transfer From Label Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 8000
        End With

        Schema.Add(FromLabelNameProperty)


        ' The Ind group follows the same pattern, with a required id (12 characters), a required
        ' sub-id (0 to 999) and an optional label.
        Dim IndMasterCustomerIdProperty As New StringValuePropertyInfo

        With IndMasterCustomerIdProperty
            .Name = "IndMasterCustomerId"
            .ColumnName = "IND_MASTER_CUSTOMER_ID"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Individual Master Customer Id"
            .Description = "Individual Master Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 12
        End With

        Schema.Add(IndMasterCustomerIdProperty)


        Dim IndSubcustomerIdProperty As New IntegerValuePropertyInfo

        With IndSubcustomerIdProperty
            .Name = "IndSubcustomerId"
            .ColumnName = "IND_SUB_CUSTOMER_ID"
            .Type = GetType(Integer)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Individual Sub Customer Id"
            .Description = "Individual Sub Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999
        End With

        Schema.Add(IndSubcustomerIdProperty)


        Dim IndLabelNameProperty As New StringValuePropertyInfo

        With IndLabelNameProperty
            .Name = "IndLabelName"
            .ColumnName = "IND_LABEL_NAME"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Individual Label Name"
            .Description = "Individual Label Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 8000
        End With

        Schema.Add(IndLabelNameProperty)


        ' EffectiveDate is required but has no DefaultValue, unlike AddedOn, so a value must come
        ' from elsewhere before the record is complete.
        Dim EffectiveDateProperty As New DateValuePropertyInfo

        With EffectiveDateProperty
            .Name = "EffectiveDate"
            .ColumnName = "EFFECTIVE_DATE"
            .Type = GetType(Date)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Effective Date"
            .Description = "Effective Date"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
        End With

        Schema.Add(EffectiveDateProperty)


        ' Phone and email are optional free-text columns, each capped at 8000 characters.
        Dim IndPhoneProperty As New StringValuePropertyInfo

        With IndPhoneProperty
            .Name = "IndPhone"
            .ColumnName = "IND_PHONE"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Individual Phone"
            .Description = "Individual Phone"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 8000
        End With

        Schema.Add(IndPhoneProperty)


        Dim IndEmailProperty As New StringValuePropertyInfo

        With IndEmailProperty
            .Name = "IndEmail"
            .ColumnName = "IND_EMAIL"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Individual Email"
            .Description = "Individual Email"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 8000
        End With

        Schema.Add(IndEmailProperty)


        ' The address lines allow 80 characters each, while City below allows 40 and Zip allows
        ' 15.
        Dim Address1Property As New StringValuePropertyInfo

        With Address1Property
            .Name = "Address1"
            .ColumnName = "ADDRESS_1"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Address 1"
            .Description = "Address 1"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 80
        End With

        Schema.Add(Address1Property)


        Dim Address2Property As New StringValuePropertyInfo

        With Address2Property
            .Name = "Address2"
            .ColumnName = "ADDRESS_2"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Address 2"
            .Description = "Address 2"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 80
        End With

        Schema.Add(Address2Property)


        Dim CityProperty As New StringValuePropertyInfo

        With CityProperty
            .Name = "City"
            .ColumnName = "CITY"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "City"
            .Description = "City"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 40
        End With

        Schema.Add(CityProperty)


        ' State is the only column described by a CodePropertyInfo. It is typed as StateCode with
        ' PropertyTypeEnum.Code and has no MaxLength, whereas every other column is Normal.
        Dim StateProperty As New CodePropertyInfo

        With StateProperty
            .Name = "State"
            .ColumnName = "STATE"
            .Type = GetType(StateCode)
            .PropertyType = PropertyTypeEnum.Code
            .Caption = "State"
            .Description = "State"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
        End With

        Schema.Add(StateProperty)


        ' Zip is stored as a string rather than a number, capped at 15 characters.
        Dim ZipProperty As New StringValuePropertyInfo

        With ZipProperty
            .Name = "Zip"
            .ColumnName = "ZIP"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Zip"
            .Description = "Zip"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 15
        End With

        Schema.Add(ZipProperty)


        Dim MailStopProperty As New StringValuePropertyInfo

        With MailStopProperty
            .Name = "MailStop"
            .ColumnName = "MAIL_STOP"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Mail Stop"
            .Description = "Mail Stop"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 80
        End With

        Schema.Add(MailStopProperty)


        ' Boolean flags in this schema are optional and default to False.
        Dim LinkAddressFlagProperty As New BooleanValuePropertyInfo

        With LinkAddressFlagProperty
            .Name = "LinkAddressFlag"
            .ColumnName = "LINK_ADDRESS_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Link Address"
            .Description = "Link Address"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .DefaultValue = False
        End With

        Schema.Add(LinkAddressFlagProperty)


        ' LinkAddressId is optional and uses the same 0 to 999999999999 Long range as the key ids.
        Dim LinkAddressIdProperty As New LongValuePropertyInfo

        With LinkAddressIdProperty
            .Name = "LinkAddressId"
            .ColumnName = "LINK_ADDRESS_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Link Address Id"
            .Description = "Link Address Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With

        Schema.Add(LinkAddressIdProperty)


        ' Holds formatted text of up to 8000 characters, kept separately from LinkAddressId and
        ' LinkAddressFlag.
        Dim LinkAddressFormattedProperty As New StringValuePropertyInfo

        With LinkAddressFormattedProperty
            .Name = "LinkAddressFormatted"
            .ColumnName = "LINK_ADDRESS_FORMATTED"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Link Address Formatted"
            .Description = "Link Address Formatted"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 8000
        End With

        Schema.Add(LinkAddressFormattedProperty)


        ' This is the first of four optional access flags. Each one, including SurveyFlag, WebFlag
        ' and WeeklyEmailFlag below, defaults to False.
        Dim ServicesFlagProperty As New BooleanValuePropertyInfo

        With ServicesFlagProperty
            .Name = "ServicesFlag"
            .ColumnName = "SERVICES_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Access to Services"
            .Description = "Access to Services"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .DefaultValue = False
        End With

        Schema.Add(ServicesFlagProperty)


        Dim SurveyFlagProperty As New BooleanValuePropertyInfo

        With SurveyFlagProperty
            .Name = "SurveyFlag"
            .ColumnName = "SURVEY_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Survey Access"
            .Description = "Survey Access"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .DefaultValue = False
        End With

        Schema.Add(SurveyFlagProperty)


        Dim WebFlagProperty As New BooleanValuePropertyInfo

        With WebFlagProperty
            .Name = "WebFlag"
            .ColumnName = "WEB_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Web Access"
            .Description = "Web Access"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .DefaultValue = False
        End With

        Schema.Add(WebFlagProperty)


        Dim WeeklyEmailFlagProperty As New BooleanValuePropertyInfo

        With WeeklyEmailFlagProperty
            .Name = "WeeklyEmailFlag"
            .ColumnName = "WEEKLY_EMAIL_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Weekly Emails"
            .Description = "Weekly Emails"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .DefaultValue = False
        End With

        Schema.Add(WeeklyEmailFlagProperty)


        ' Notes are optional and capped at 255 characters, shorter than the 8000-character text
        ' columns.
        Dim NotesProperty As New StringValuePropertyInfo

        With NotesProperty
            .Name = "Notes"
            .ColumnName = "NOTES"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Notes"
            .Description = "Notes"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 255
        End With

        Schema.Add(NotesProperty)


        ' The Added By column uses the short name ADDOPER. It is required and limited to 20
        ' characters.
        Dim AddedByProperty As New StringValuePropertyInfo

        With AddedByProperty
            .Name = "AddedBy"
            .ColumnName = "ADDOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 20
        End With

        Schema.Add(AddedByProperty)


        ' AddedOn maps to ADDDATE and is required. CreateNew also sets this value on each new
        ' item.
        Dim AddedOnProperty As New DateValuePropertyInfo

        With AddedOnProperty
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(Date)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            ' Date.Now is read once, when this schema is built, not when each record is created, so
            ' CreateNew sets AddedOn to the time each record is created.
            .DefaultValue = Date.Now
        End With

        Schema.Add(AddedOnProperty)


        ' The modification audit pair is stored in MODOPER and MODDATE. Unlike the added pair,
        ' both are optional.
        Dim ChangedByProperty As New StringValuePropertyInfo

        With ChangedByProperty
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .MaxLength = 20
        End With

        Schema.Add(ChangedByProperty)


        ' ChangedOn has no DefaultValue, so it stays unset until something assigns it.
        Dim ChangedOnProperty As New DateValuePropertyInfo

        With ChangedOnProperty
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(Date)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
        End With

        Schema.Add(ChangedOnProperty)


        ' ConcurrencyId is required, defaults to 0, and is limited to the same 0 to 999999999999
        ' range as the other Long ids.
        Dim ConcurrencyIdProperty As New LongValuePropertyInfo

        With ConcurrencyIdProperty
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.Normal
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Name
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With

        Schema.Add(ConcurrencyIdProperty)

        ' The completed schema is registered only after all its properties have been added.
        Schemas.Add(Schema)

    End Sub

    ''' <summary>
    ''' Returns the property descriptors for the concrete item type. It first looks for a public
    ''' shared PropertyDescriptors method on that type, including inherited ones because of
    ''' FlattenHierarchy. If no such method exists, it falls back to the component model's
    ''' descriptors for the type.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

        ' The item type is resolved through APP in the same way as in InitializeClass, so the
        ' descriptors describe the concrete type rather than the interface.
        Dim APIType As Type = APP.GetAPITypeForInterface(GetType(IUserDefinedCustomerUpdateEmpTransfer))
        Dim Method As MethodInfo

        ' The method is found by name only, with public and shared binding flags, so an instance
        ' method with the same name does not match.
        Method = APIType.GetMethod("PropertyDescriptors", BindingFlags.FlattenHierarchy Or BindingFlags.Public Or BindingFlags.Static)

        If Method Is Nothing Then
            ' When the item type has no shared PropertyDescriptors method, the default
            ' TypeDescriptor view of that type is used instead.
            Return System.ComponentModel.TypeDescriptor.GetProperties(APIType)
        Else
            ' Nothing is passed as the target because the method is shared. Nothing is also passed
            ' as the argument list, so the method is called with no arguments.
            Return Method.Invoke(Nothing, Nothing)
        End If

    End Function

End Class

End Namespace

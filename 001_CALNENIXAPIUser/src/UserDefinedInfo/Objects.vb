' Defines business objects for user-defined data: an opportunity contact record, and a collection
' and item pair for legacy order notes stored in table USR_ORD_NOTES_CONV. Each item property
' reads and writes its value through the base class's Getter and Setter, keyed by a name string.
' The notes collection's InitializeSchema describes each of those names as a column and makes
' OrderNumber and NoteId the two key positions, which are the same two values its Fill overload
' filters on. New notes come from CreateNew, which stamps AddedOn, and AddNew chains CreateNew,
' Add and the bounds-checked indexer.
Imports CALNENIX.API.Core
Imports CALNENIX
Imports CALNENIX.Enumerations
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Reflection
Imports CALNENIX.Objects.Extensions
Namespace UserDefinedInfo
#Region " UserDefinedOpportunityContact "
''' <summary>
''' A contact linked to an opportunity; every property stores its value under a name string through
''' the base Getter and Setter, and the Getter result is converted implicitly to the declared
''' property type.
''' </summary>
<Serializable()> _
Public Class UserDefinedOpportunityContact
    Inherits BusinessObject
    Implements IUserDefinedOpportunityContact


#Region " Private consts "

#End Region

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Attaches the new object to a container while passing Nothing for the row, so the base
    ''' constructor receives no existing DataRow.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Wraps an existing DataRow, so property values come from that row instead of starting empty.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

#If CONFIG <> "Web" Then
    ''' <summary>
    ''' Deserialization constructor for the Serializable attribute; it is compiled only when the
    ''' CONFIG constant is not "Web".
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
#End If

#End Region
    ''' <summary>
    ''' Browsable(False) hides this and the other plain data properties from designers and property
    ''' grids; only the two BuyingRole properties below are browsable.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property MasterCustomerId() As String Implements IUserDefinedOpportunityContact.MasterCustomerId
        Get
            Return Getter("MasterCustomerId")
        End Get
        Set(ByVal Value As String)
            Setter("MasterCustomerId", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedOpportunityContact.SubcustomerId
        Get
            Return Getter("SubcustomerId")
        End Get
        Set(ByVal Value As Integer)
            Setter("SubcustomerId", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property OpportunityId() As Long Implements IUserDefinedOpportunityContact.OpportunityId
        Get
            Return Getter("OpportunityId")
        End Get
        Set(ByVal Value As Long)
            Setter("OpportunityId", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property ContactId() As Long Implements IUserDefinedOpportunityContact.ContactId
        Get
            Return Getter("ContactId")
        End Get
        Set(ByVal Value As Long)
            Setter("ContactId", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property ContactName() As String Implements IUserDefinedOpportunityContact.ContactName
        Get
            Return Getter("ContactName")
        End Get
        Set(ByVal Value As String)
            Setter("ContactName", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property ContactPhone() As String Implements IUserDefinedOpportunityContact.ContactPhone
        Get
            Return Getter("ContactPhone")
        End Get
        Set(ByVal Value As String)
            Setter("ContactPhone", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property ContactEmail() As String Implements IUserDefinedOpportunityContact.ContactEmail
        Get
            Return Getter("ContactEmail")
        End Get
        Set(ByVal Value As String)
            Setter("ContactEmail", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property ContactAddress() As String Implements IUserDefinedOpportunityContact.ContactAddress
        Get
            Return Getter("ContactAddress")
        End Get
        Set(ByVal Value As String)
            Setter("ContactAddress", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property PrimaryContact() As Boolean Implements IUserDefinedOpportunityContact.PrimaryContact
        Get
            Return Getter("PrimaryContact")
        End Get
        Set(ByVal Value As Boolean)
            Setter("PrimaryContact", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property AddedBy() As String Implements IUserDefinedOpportunityContact.AddedBy
        Get
            Return Getter("AddedBy")
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property AddedOn() As Date Implements IUserDefinedOpportunityContact.AddedOn
        Get
            Return Getter("AddedOn")
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property ChangedBy() As String Implements IUserDefinedOpportunityContact.ChangedBy
        Get
            Return Getter("ChangedBy")
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property ChangedOn() As Date Implements IUserDefinedOpportunityContact.ChangedOn
        Get
            Return Getter("ChangedOn")
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedOpportunityContact.ConcurrencyId
        Get
            Return Getter("ConcurrencyId")
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

    ''' <summary>
    ''' Holds the buying role as a code object and is shown with a resource caption; the
    ''' LookupClassProperty attribute points its lookup at ICodesVIEW.
    ''' </summary>
    <Browsable(True), DescriptionResourceA("BuyingRole_Caption")> <LookupClassProperty(GetType(ICodesVIEW)), IsItemProp("Orders_Contact")> _
    Public Overridable Property BuyingRole() As ICode Implements IUserDefinedOpportunityContact.BuyingRole
        Get
            Return Getter("BuyingRole")
        End Get
        Set(ByVal value As ICode)
            Setter("BuyingRole", value)
        End Set
    End Property

    ''' <summary>
    ''' A string view over the same "BuyingRole" slot as the property above, so both always reflect
    ''' one stored value; the lookup attribute here names "Code" for its code and display fields.
    ''' </summary>
    <Browsable(True), DescriptionResourceA("BuyingRole_Caption")> <LookupClassProperty(GetType(ICodesVIEW), "Code", "Code", 0, True), IsItemProp("Orders_Contact")> _
    Public Overridable Property BuyingRoleString() As String Implements IUserDefinedOpportunityContact.BuyingRoleString
        Get
            Dim objI As ICode = Getter("BuyingRole")
            ' An unset role reads as an empty string instead of Nothing, so string bindings get a
            ' value in both cases.
            If objI Is Nothing Then
                Return String.Empty
            Else
                Return objI.Code
            End If
        End Get
        Set(ByVal value As String)
            ' The code string is resolved through List on the current BuyingRole and turned into a
            ' code object with ToCodeObject; the result is then stored through the BuyingRole
            ' property, not directly through Setter.
            BuyingRole = BuyingRole.List(value).ToCodeObject
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property ContactMcid() As String Implements IUserDefinedOpportunityContact.ContactMcid
        Get
            Return Getter("ContactMcid")
        End Get
        Set(ByVal Value As String)
            Setter("ContactMcid", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property ContactScid() As Integer Implements IUserDefinedOpportunityContact.ContactScid
        Get
            Return Getter("ContactScid")
        End Get
        Set(ByVal Value As Integer)
            Setter("ContactScid", Value)
        End Set
    End Property

End Class
#End Region


#Region " UserDefinedOrderNotesConvs "
''' <summary>
''' Collection of legacy order notes; it supplies the schema, the filtered Fill and typed wrappers
''' over the base list operations.
''' </summary>
<Serializable()> _
Public Class UserDefinedOrderNotesConvs
    Inherits BusinessObjectCollection
    Implements IUserDefinedOrderNotesConvs

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

#If CONFIG <> "Web" Then
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
#End If

#End Region

    Protected Overrides Sub InitializeClass()
        ' A name already given through the Name and ParentObject constructor is kept; only an
        ' empty name is replaced by the class default.
        If Me.Name.Length = 0 Then Me.Name = "UserDefinedOrderNotesConvs"
        Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefined
        Me._ListInterface = GetType(IUserDefinedOrderNotesConvs)
        ' The concrete list and item types are looked up from their interfaces through App, so
        ' items are created as whatever type App returns for IUserDefinedOrderNotesConv.
        Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
        Me._ItemInterface = GetType(IUserDefinedOrderNotesConv)
        Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)
    End Sub
    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOrderNotesConv _
        Implements IUserDefinedOrderNotesConvs.Item
        Get
            ' Out-of-range indexes return Nothing instead of throwing; with 3 items, indexes 0 to
            ' 2 return items while -1 or 3 return Nothing.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return MyBase.Item(nIndex)
            Else
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' Loads the notes for one order and note number, matching the two schema key columns.
    ''' </summary>
    Public Overloads Overridable Sub Fill(ByVal OrderNumber As String, ByVal NoteId As Int32) _
        Implements IUserDefinedOrderNotesConvs.Fill
        ' Clearing first stops criteria from an earlier Fill combining with the new pair.
        Me.Filter.Reset()
        Me.Filter.Add("OrderNumber", OrderNumber)
        ' The filter takes strings, so the integer is converted with CStr; a NoteId of 7 is passed
        ' as "7".
        Me.Filter.Add("NoteId", CStr(NoteId))
        Me.Fill()
    End Sub
    ''' <summary>
    ''' Returns the new item's index as Count - 1, which is correct while the base Add appends at
    ''' the end; adding to a list of 2 items returns 2.
    ''' </summary>
    Public Overloads Overridable Function Add(ByVal Item As IUserDefinedOrderNotesConv) As Integer _
        Implements IUserDefinedOrderNotesConvs.Add
        MyBase.Add(Item)
        Return Count - 1
    End Function
    Public Overloads Overridable Function AddNew() As IUserDefinedOrderNotesConv _
        Implements IUserDefinedOrderNotesConvs.AddNew
        ' CreateNew builds the item, Add appends it and returns its index, and the indexer reads
        ' that same item back for the caller.
        Return Me(Me.Add(Me.CreateNew))
    End Function
    Public Overloads Function CreateNew() As IUserDefinedOrderNotesConv _
        Implements IUserDefinedOrderNotesConvs.CreateNew
        ' BaseCreateNew only builds the item; it is not in the list until Add is called.
        Dim objItem As IUserDefinedOrderNotesConv = MyBase.BaseCreateNew
        ' AddedOn is assigned here on each call, so every new note gets the time it was created,
        ' whatever default the schema holds.
        objItem.AddedOn = Date.Now
        Return objItem
    End Function
    Public Overloads Overridable Sub Remove(ByVal Item As IUserDefinedOrderNotesConv) _
        Implements IUserDefinedOrderNotesConvs.Remove
        MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' Builds the single schema that maps item property names to columns of USR_ORD_NOTES_CONV; it
    ''' reads _ListInterface, so it relies on InitializeClass having set that field.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        'Create Schema
        Dim sch As ISchema = New Schema
        sch.Name = Me._ListInterface.FullName
        sch.ItemCaption = "Order Legacy Notes"
        sch.TableName = "USR_ORD_NOTES_CONV"
        sch.DatabaseObjectType = DatabaseObjectTypeEnum.Table


        'Order Nr
        Dim pi1 As New StringValuePropertyInfo
        With pi1
            .Name = "OrderNumber"
            .ColumnName = "ORDER_NO"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Order No"
            .Description = "Order No"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' KeyPosition 1 here and 2 on NoteId form the composite key; every other property uses
            ' 0, meaning it is not part of the key.
            .KeyPosition = 1
            .AccessModifier = AccessModifiers.ReadWrite
            ' Order numbers are limited to 10 characters, matching the ORDER_NO column as
            ' described here.
            .MaxLength = 10
        End With
        sch.Add(pi1)


        'Note Id
        Dim piNnr As New IntegerValuePropertyInfo
        With piNnr
            .Name = "NoteId"
            .ColumnName = "NOTE_ID"
            .Type = GetType(Integer)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Note Id"
            .Description = "Note Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = AccessModifiers.ReadWrite
            ' NoteId is bounded to nine digits either way, from -999999999 to 999999999.
            .MinValue = -999999999
            .MaxValue = 999999999
        End With
        sch.Add(piNnr)

        'Notes
        Dim pi2 As New StringValuePropertyInfo
        With pi2
            .Name = "Notes"
            .ColumnName = "NOTES"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Notes"
            .Description = "Notes"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            ' Notes is the only string property here without a MaxLength.
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite

        End With
        sch.Add(pi2)

        'Added By
        Dim pi3 As New StringValuePropertyInfo
        With pi3
            .Name = "AddedBy"
            .ColumnName = "ADDOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            ' AddedBy is marked required, yet CreateNew sets only AddedOn, so callers supply
            ' AddedBy themselves.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            .MaxLength = 20
        End With
        sch.Add(pi3)

        'Added On
        Dim pi4 As New DateValuePropertyInfo
        With pi4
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
            .AccessModifier = AccessModifiers.ReadWrite
            ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to the
            ' time each row is created.
            .DefaultValue = Date.Now
        End With
        sch.Add(pi4)

        'Modified By
        Dim pi5 As New StringValuePropertyInfo
        With pi5
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            ' ChangedBy and ChangedOn are optional, so a note that has never been modified can
            ' leave them unset.
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            .MaxLength = 20
        End With
        sch.Add(pi5)

        'Modified On
        Dim pi6 As New DateValuePropertyInfo
        With pi6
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
            .AccessModifier = AccessModifiers.ReadWrite
        End With
        sch.Add(pi6)

        'Concurrency ID
        Dim pi7 As New LongValuePropertyInfo
        With pi7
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
            .AccessModifier = AccessModifiers.ReadWrite
            ' A new row starts with concurrency id 0, and values are limited to between 0 and
            ' 999999999999.
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999L
        End With
        sch.Add(pi7)

        'Add Schema
        Me.Schemas.Add(sch)
    End Sub


    ''' <summary>
    ''' Gets property descriptors for the note item type without needing an instance, for example to
    ''' build grid columns.
    ''' </summary>
    Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim tp As Type
        Dim mi As Reflection.MethodInfo

        tp = App.GetAPITypeForInterface(GetType(IUserDefinedOrderNotesConv))
        ' FlattenHierarchy lets a public static PropertyDescriptors declared on a base class of
        ' the item type be found too.
        mi = tp.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
        If mi Is Nothing Then
            ' When the item type has no such method, the descriptors come from TypeDescriptor,
            ' which reflects over the type's public properties.
            Return TypeDescriptor.GetProperties(tp)
        Else
            ' Invoked with Nothing for both instance and arguments, because the method is static
            ' and takes no parameters.
            Return CType(mi.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End If
    End Function

End Class
#End Region

#Region " UserDefinedOrderNotesConv "
''' <summary>
''' One legacy order note; the name strings used with Getter and Setter match the Name values in the
''' collection's schema, and that match ties each property to its column.
''' </summary>
<Serializable()> _
Public Class UserDefinedOrderNotesConv
    Inherits BusinessObject
    Implements IUserDefinedOrderNotesConv

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

#If CONFIG <> "Web" Then
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
#End If

#End Region

    ''' <summary>
    ''' First part of the composite key (ORDER_NO); Fill filters on this value.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property OrderNumber() As String Implements IUserDefinedOrderNotesConv.OrderNumber
        Get
            Return Getter("OrderNumber")
        End Get
        Set(ByVal Value As String)
            Setter("OrderNumber", Value)
        End Set
    End Property
    ''' <summary>
    ''' Second part of the composite key (NOTE_ID); Int32 is the same type as the Integer used in
    ''' the schema.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property NoteId() As Int32 Implements IUserDefinedOrderNotesConv.NoteId
        Get
            Return Getter("NoteId")
        End Get
        Set(ByVal Value As Int32)
            Setter("NoteId", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property Notes() As String Implements IUserDefinedOrderNotesConv.Notes
        Get
            Return Getter("Notes")
        End Get
        Set(ByVal Value As String)
            Setter("Notes", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property AddedBy() As String Implements IUserDefinedOrderNotesConv.AddedBy
        Get
            Return Getter("AddedBy")
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property
    ''' <summary>
    ''' Set by the collection's CreateNew when the note is created, but it can still be overwritten
    ''' here.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property AddedOn() As Date Implements IUserDefinedOrderNotesConv.AddedOn
        Get
            Return Getter("AddedOn")
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property ChangedBy() As String Implements IUserDefinedOrderNotesConv.ChangedBy
        Get
            Return Getter("ChangedBy")
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property
    <Browsable(False)> _
    Public Overridable Property ChangedOn() As Date Implements IUserDefinedOrderNotesConv.ChangedOn
        Get
            Return Getter("ChangedOn")
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property
    ''' <summary>
    ''' Maps to CONCURRENCY_ID, which the schema marks required and starts at 0 for new rows.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedOrderNotesConv.ConcurrencyId
        Get
            Return Getter("ConcurrencyId")
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

End Class
#End Region

End Namespace

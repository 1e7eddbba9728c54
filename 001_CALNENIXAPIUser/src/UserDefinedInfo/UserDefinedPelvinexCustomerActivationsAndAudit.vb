' Describes rows of two tables to the CALNENIX business-object framework: a typed collection over
' USR_PELVINEX_CUS_ACTIVATION and a single-row object over USR_PELVINEX_AUDIT. The collection
' resolves its list and item types from their interfaces in InitializeClass. InitializeSchema then
' uses the list interface's name to build one schema of ten columns, each with its key position,
' length and range, so InitializeClass has to run first. Callers load rows by key through Fill,
' which resets the filter and adds the three key values as strings. They create rows through
' AddNew, which chains CreateNew, Add and the bounds-checked Item. The audit object keeps no
' fields of its own: each property passes a name string to Getter or Setter, and its two code
' properties also expose a string form read from the code object's Code.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
#Region "User Defined Objects "


Namespace UserDefinedInfo
#Region "USR_PELVINEX_CUS_ACTIVATION Business Object"


    ''' <summary>
    ''' Typed collection over the USR_PELVINEX_CUS_ACTIVATION table. Each row is an inactive period for
    ''' one customer and subcustomer, keyed by master customer id, subcustomer id and inactive start
    ''' date.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedPelvinexCustomerActivations
        Inherits CALNENIX.API.Core.BusinessObjectCollection
        Implements IUserDefinedPelvinexCustomerActivations

#Region "Constructors"

        ''' <summary>
        ''' Parameterless constructor. Like every constructor of this class, it forwards straight to
        ''' BusinessObjectCollection and adds no state of its own.
        ''' </summary>
        Public Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Passes the organization and organization unit ids to the base unchanged; this class does
        ''' not read them anywhere.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.new(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Passes the name and parent object to the base. InitializeClass later keeps a non-empty
        ''' Name, so a name given here is not replaced by the class name.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.new(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Deserialization constructor for this Serializable type; it hands the SerializationInfo
        ''' and StreamingContext to the base unchanged.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Properties and Methods"

        ''' <summary>
        ''' Sets the collection's name, namespace and its list and item types. InitializeSchema
        ''' reads _ListInterface.FullName, so this must have run before the schema is built;
        ''' otherwise _ListInterface is Nothing and that read fails.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' Only an empty name is replaced, so a name already assigned survives. Name must not
            ' be Nothing here, because Length is read on it directly.
            If Name.Length = 0 Then Name = "UserDefinedPelvinexCustomerActivations"
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
            _ListInterface = GetType(IUserDefinedPelvinexCustomerActivations)
            ' Depends on _ListInterface from the line above; swapping these two lines would pass
            ' Nothing to GetAPITypeForInterface.
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedPelvinexCustomerActivation)
            ' Same pattern for the item type. PropertyDescriptors resolves the item interface
            ' through App again by itself and does not read this field.
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)

        End Sub

        ''' <summary>
        ''' Typed indexer that hides the base Item. An out-of-range index returns Nothing instead of
        ''' raising: with three items, indexes 0 to 2 return items, while -1 or 3 return Nothing.
        ''' Callers must therefore check for Nothing.
        ''' </summary>
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexCustomerActivation _
                                                        Implements IUserDefinedPelvinexCustomerActivations.Item
            Get
                ' Or does not short-circuit, so both comparisons always run; this is harmless here
                ' because neither has side effects.
                If nIndex < 0 Or nIndex >= Me.Items.Count Then
                    Return Nothing
                End If
                ' DirectCast raises InvalidCastException if the stored entry does not implement
                ' IUserDefinedPelvinexCustomerActivation; it does not convert.
                Return DirectCast(MyBase.Item(nIndex), IUserDefinedPelvinexCustomerActivation)
            End Get
        End Property

        ''' <summary>
        ''' Loads rows matching the full three-part key by building a filter and then running the
        ''' parameterless Fill. The filter names must match the Name values in InitializeSchema, and
        ''' the values are passed as strings, not typed values.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal InactiveStartDate As Date) Implements IUserDefinedPelvinexCustomerActivations.Fill
            ' Clears conditions from any earlier Fill. Without this, the new key conditions would
            ' be added to old ones.
            Filter.Reset()
            Filter.Add("MasterCustomerId", MasterCustomerId)
            ' CStr turns the integer into plain digits, so a SubcustomerId of 5 becomes "5".
            Filter.Add("SubcustomerId", CStr(SubcustomerId))
            ' CStr on a Date uses the current culture's format, and a value whose time part is
            ' midnight converts to the date part alone. The filter text therefore depends on the
            ' culture and on whether a time is present.
            Filter.Add("InactiveStartDate", CStr(InactiveStartDate))
            ' Runs only after all three key conditions are in place, so the load uses the whole
            ' composite key.
            Fill()
        End Sub

        ''' <summary>
        ''' Returns the new item's position as Count - 1 after the base Add. With two items present,
        ''' adding a third returns 2. AddNew relies on this index to read the item back, so it is
        ''' correct only while the base Add appends at the end.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedPelvinexCustomerActivation) As Integer Implements IUserDefinedPelvinexCustomerActivations.Add
            MyBase.Add(Item)
            Return Me.Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedPelvinexCustomerActivation Implements IUserDefinedPelvinexCustomerActivations.AddNew
            ' Chains the three steps: CreateNew builds and stamps the item, Add appends it and
            ' returns its index, and Item reads it back as the typed interface.
            Return Me.Item(Me.Add(Me.CreateNew))
        End Function

        ''' <summary>
        ''' Builds a new item but does not add it to the collection; callers need Add or AddNew for
        ''' that.
        ''' </summary>
        Public Overloads Function CreateNew() As IUserDefinedPelvinexCustomerActivation Implements IUserDefinedPelvinexCustomerActivations.CreateNew
            ' DirectCast raises InvalidCastException if the type mapped for the item interface in
            ' InitializeClass does not implement IUserDefinedPelvinexCustomerActivation.
            Dim newItem As IUserDefinedPelvinexCustomerActivation = DirectCast(Me.BaseCreateNew(), IUserDefinedPelvinexCustomerActivation)
            ' Sets AddedOn from the local clock on each call, overwriting whatever the base placed
            ' there. AddedBy is not set here and is required by the schema, so callers must supply
            ' it.
            newItem.AddedOn = Now
            Return newItem
        End Function

        ''' <summary>
        ''' Typed wrapper that forwards the item to the base remove.
        ''' </summary>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedPelvinexCustomerActivation) Implements IUserDefinedPelvinexCustomerActivations.Remove
            MyBase.remove(Item)
        End Sub

#Region "Schema Initialization"

        ''' <summary>
        ''' Builds the schema that maps each property name to its column and adds it to Schemas.
        ''' KeyPositions 1, 2 and 3 form the composite key MasterCustomerId, SubcustomerId,
        ''' InactiveStartDate, and 0 marks a non-key column. The key order matches the parameter
        ''' order of Fill.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim p As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema
            ' The schema is named after the list interface's full name, which is why
            ' _ListInterface must already be set.
            p.Name = _ListInterface.FullName
            p.ItemCaption = "Pelvinex Cus Activation"
            ' The underlying table; DatabaseObjectType on the next line marks it as a table, not
            ' another kind of database object.
            p.TableName = "USR_PELVINEX_CUS_ACTIVATION"
            p.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table


            '#### Begin Custom Code Region #### 
            '<Add any custom code here which will not be regenerated>

            '#### End Custom Code Region #### 

            Dim pMasterCustomerId As API.Core.StringValuePropertyInfo
            ' First key column. Name is the string Fill puts in its filter, and ColumnName is the
            ' database column. The value is required, at most 12 characters and non-Unicode.
            pMasterCustomerId = New API.Core.StringValuePropertyInfo
            With pMasterCustomerId
                .Name = "MasterCustomerId"
                .ColumnName = "MASTER_CUSTOMER_ID"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Master Customer Id"
                .Description = "Master Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Position 1 of the composite key; the key order here follows the parameter order
                ' of Fill.
                .KeyPosition = 1
                .MaxLength = 12
                .AccessModifier = Enumerations.AccessModifiers.AllPublic
            End With
            p.Add(pMasterCustomerId)

            '#### Begin Custom Code Region #### 
            '<Add any custom code here which will not be regenerated>

            '#### End Custom Code Region #### 

            Dim pSubcustomerId As API.Core.IntegerValuePropertyInfo
            ' Second key column, an Integer whose range is 0 to 999 with a default of 0. A value
            ' such as 1000 falls outside that range.
            pSubcustomerId = New API.Core.IntegerValuePropertyInfo
            With pSubcustomerId
                .Name = "SubcustomerId"
                .ColumnName = "SUB_CUSTOMER_ID"
                .Type = GetType(Integer)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Sub Customer Id"
                .Description = "Sub Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                ' The default of 0 lies at the bottom of the allowed range, so a row that never
                ' sets this value still has an in-range key part.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
                .AccessModifier = Enumerations.AccessModifiers.AllPublic
            End With
            p.Add(pSubcustomerId)

            '#### Begin Custom Code Region #### 
            '<Add any custom code here which will not be regenerated>

            '#### End Custom Code Region #### 

            Dim pInactiveStartDate As API.Core.DateValuePropertyInfo
            ' Third key column. It is required and has no default, so each row must be given a
            ' start date before it can be identified by its key.
            pInactiveStartDate = New API.Core.DateValuePropertyInfo
            With pInactiveStartDate
                .Name = "InactiveStartDate"
                .ColumnName = "INACTIVE_START_DATE"
                .Type = GetType(Date)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Inactive Start Date"
                .Description = "Inactive Start Date"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = Enumerations.AccessModifiers.AllPublic
            End With
            p.Add(pInactiveStartDate)

            '#### Begin Custom Code Region #### 
            '<Add any custom code here which will not be regenerated>

            '#### End Custom Code Region #### 

            Dim pInactiveEndDate As API.Core.DateValuePropertyInfo
            ' Not required and not part of the key, so a row may have a start date and no end
            ' date.
            pInactiveEndDate = New API.Core.DateValuePropertyInfo
            With pInactiveEndDate
                .Name = "InactiveEndDate"
                .ColumnName = "INACTIVE_END_DATE"
                .Type = GetType(Date)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Inactive End Date"
                .Description = "Inactive End Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.AllPublic
            End With
            p.Add(pInactiveEndDate)

            '#### Begin Custom Code Region #### 
            '<Add any custom code here which will not be regenerated>

            '#### End Custom Code Region #### 

            Dim pNotes As API.Core.StringValuePropertyInfo
            ' Optional free text limited to 255 non-Unicode characters.
            pNotes = New API.Core.StringValuePropertyInfo
            With pNotes
                .Name = "Notes"
                .ColumnName = "NOTES"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Notes"
                .Description = "Notes"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .MaxLength = 255
                .AccessModifier = Enumerations.AccessModifiers.AllPublic
            End With
            p.Add(pNotes)

            '#### Begin Custom Code Region #### 
            '<Add any custom code here which will not be regenerated>

            '#### End Custom Code Region #### 

            Dim pAddedBy As API.Core.StringValuePropertyInfo
            ' Maps AddedBy to ADDOPER. It is required and limited to 20 characters, and CreateNew
            ' leaves it for the caller to fill.
            pAddedBy = New API.Core.StringValuePropertyInfo
            With pAddedBy
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .MaxLength = 20
                .AccessModifier = Enumerations.AccessModifiers.AllPublic
            End With
            p.Add(pAddedBy)

            '#### Begin Custom Code Region #### 
            '<Add any custom code here which will not be regenerated>

            '#### End Custom Code Region #### 

            Dim pAddedOn As API.Core.DateValuePropertyInfo
            ' Maps AddedOn to ADDDATE and is required; CreateNew sets it on every new item.
            pAddedOn = New API.Core.DateValuePropertyInfo
            With pAddedOn
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                ' Now is read once, when this schema is built, so CreateNew sets AddedOn to the
                ' moment each row is created.
                .DefaultValue = Now
                .AccessModifier = Enumerations.AccessModifiers.AllPublic
            End With
            p.Add(pAddedOn)

            '#### Begin Custom Code Region #### 
            '<Add any custom code here which will not be regenerated>

            '#### End Custom Code Region #### 

            Dim pChangedBy As API.Core.StringValuePropertyInfo
            ' Maps ChangedBy to MODOPER. It is optional, unlike AddedBy, and shares the
            ' 20-character limit.
            pChangedBy = New API.Core.StringValuePropertyInfo
            With pChangedBy
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .MaxLength = 20
                .AccessModifier = Enumerations.AccessModifiers.AllPublic
            End With
            p.Add(pChangedBy)

            '#### Begin Custom Code Region #### 
            '<Add any custom code here which will not be regenerated>

            '#### End Custom Code Region #### 

            Dim pChangedOn As API.Core.DateValuePropertyInfo
            ' Maps ChangedOn to MODDATE; optional and with no default.
            pChangedOn = New API.Core.DateValuePropertyInfo
            With pChangedOn
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.AllPublic
            End With
            p.Add(pChangedOn)

            '#### Begin Custom Code Region #### 
            '<Add any custom code here which will not be regenerated>

            '#### End Custom Code Region #### 

            Dim pConcurrencyId As API.Core.LongValuePropertyInfo
            ' A required Long with default 0 and range 0 to 999999999999.
            pConcurrencyId = New API.Core.LongValuePropertyInfo
            With pConcurrencyId
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
                .AccessModifier = Enumerations.AccessModifiers.AllPublic
            End With
            ' Last of the ten columns. Their order in p follows the order of these Add calls, and
            ' p is added to Schemas only after all ten are in it.
            p.Add(pConcurrencyId)

            '#### Begin Custom Code Region #### 
            '<Add any custom code here which will not be regenerated>

            '#### End Custom Code Region #### 


            Schemas.Add(p)
        End Sub

#End Region


#End Region

#Region "Other Code"

        ''' <summary>
        ''' Gets the property descriptors of the concrete item type. App maps the item interface to
        ''' a type, and reflection then looks for a public shared PropertyDescriptors on it,
        ''' including one inherited from a base type. If the type has none, it falls back to
        ''' TypeDescriptor.GetProperties.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            ' When the client starts up, the instance method of the base class will 
            ' look for a static method with this name and invoke it 
            ' with these signatures.
            ' Generated Code should not be allowed to be altered by the user

            Dim tp As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedPelvinexCustomerActivation))
            ' tp must not be Nothing, because GetMethod is called on it directly.
            Dim m As System.Reflection.MethodInfo
            ' The lookup is by name only, so if the type exposed more than one public shared
            ' PropertyDescriptors overload, GetMethod would raise AmbiguousMatchException.
            m = tp.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or _
                                                    System.Reflection.BindingFlags.Public Or _
                                                    System.Reflection.BindingFlags.FlattenHierarchy)
            ' With no such method found, TypeDescriptor builds the descriptors from the type's
            ' public properties.
            If m Is Nothing Then
                Return System.ComponentModel.TypeDescriptor.GetProperties(tp)
            Else
                ' Passes Nothing as the target because the method is shared, and Nothing as the
                ' arguments because it takes none. DirectCast raises if the result is not a
                ' PropertyDescriptorCollection.
                Return DirectCast(m.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If

        End Function

#End Region

    End Class
#End Region

#Region "USR_PELVINEX_AUDIT Business Object"


    ''' <summary>
    ''' Business object for one USR_PELVINEX_AUDIT row. Each property reads and writes a field through
    ''' Getter and Setter by name.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedPelvinexAudit
        Inherits CALNENIX.API.Core.BusinessObject
        Implements IUserDefinedPelvinexAudit

#Region "Constructors"

        ''' <summary>
        ''' Parameterless constructor. Each constructor of the audit object forwards to
        ''' BusinessObject unchanged.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Creates the object inside the given collection.
        ''' </summary>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        ''' <summary>
        ''' Creates the object inside the given collection and hands the base the DataRow as well.
        ''' </summary>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Creates the object from an explicit schema.
        ''' </summary>
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Deserialization constructor; it hands the SerializationInfo and StreamingContext to the
        ''' base.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Properties and Methods"


        '--------------------------------------------------------------------------------
        '  Define Property MasterCustomerId
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property MasterCustomerId() As String Implements IUserDefinedPelvinexAudit.MasterCustomerId
            Get
                ' The string key must match the property name exactly, since Getter finds the
                ' field by that text. If Getter returns Nothing, CType gives Nothing for a String.
                Return CType(Getter("MasterCustomerId"), String)
            End Get
            Set(ByVal Value As String)
                Setter("MasterCustomerId", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property SubcustomerId
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedPelvinexAudit.SubcustomerId
            Get
                ' If Getter returns Nothing, CType to Integer yields 0, not an error.
                Return CType(Getter("SubcustomerId"), Integer)
            End Get
            Set(ByVal Value As Integer)
                Setter("SubcustomerId", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property PlanId
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property PlanId() As Long Implements IUserDefinedPelvinexAudit.PlanId
            Get
                ' A Long read the same way: Nothing becomes 0.
                Return CType(Getter("PlanId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("PlanId", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property AuditId
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property AuditId() As Long Implements IUserDefinedPelvinexAudit.AuditId
            Get
                Return CType(Getter("AuditId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("AuditId", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property DateRequestReceived
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property DateRequestReceived() As Date Implements IUserDefinedPelvinexAudit.DateRequestReceived
            Get
                ' For a Date, a Nothing from Getter becomes Date.MinValue, so an unset date cannot
                ' be told apart from that value here.
                Return CType(Getter("DateRequestReceived"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("DateRequestReceived", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property ComplianceOfficer
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property ComplianceOfficer() As String Implements IUserDefinedPelvinexAudit.ComplianceOfficer
            Get
                Return CType(Getter("ComplianceOfficer"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ComplianceOfficer", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property DateSubmitted
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property DateSubmitted() As Date Implements IUserDefinedPelvinexAudit.DateSubmitted
            Get
                Return CType(Getter("DateSubmitted"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("DateSubmitted", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property Result as Code Object
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property Result() As CALNENIX.API.Core.ICode Implements IUserDefinedPelvinexAudit.Result
            Get
                ' Returns the stored code object, which may be Nothing; ResultString relies on
                ' that case.
                Return CType(Getter("Result"), CALNENIX.API.Core.ICode)
            End Get
            Set(ByVal Value As CALNENIX.API.Core.ICode)
                Setter("Result", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property ResultString as CodeString
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property ResultString() As String Implements IUserDefinedPelvinexAudit.ResultString
            Get
                ' Reads the "Result" field through Getter directly, not through the overridable
                ' Result property, so an override of Result does not change what is read here.
                Dim s As CALNENIX.API.Core.ICode = CType(Getter("Result"), CALNENIX.API.Core.ICode)
                ' An unset code gives an empty string instead of a NullReferenceException on Code.
                If s Is Nothing Then
                    Return String.Empty
                End If
                Return s.Code
            End Get
            Set(ByVal Value As String)
                ' Calls List on the current Result and then assigns through the Result property.
                ' Result must therefore already hold a code object, or the call on Nothing raises
                ' NullReferenceException.
                Result = Result.List(Value).ToCodeObject
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property DateResult
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property DateResult() As Date Implements IUserDefinedPelvinexAudit.DateResult
            Get
                ' Same Date handling as DateRequestReceived: Nothing reads back as Date.MinValue.
                Return CType(Getter("DateResult"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("DateResult", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property Notes
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property Notes() As String Implements IUserDefinedPelvinexAudit.Notes
            Get
                ' Plain string field read and written under the key "Notes".
                Return CType(Getter("Notes"), String)
            End Get
            Set(ByVal Value As String)
                Setter("Notes", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property AddedBy
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property AddedBy() As String Implements IUserDefinedPelvinexAudit.AddedBy
            Get
                ' Audit counterpart of AddedBy. Nothing here sets it automatically.
                Return CType(Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property AddedOn
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property AddedOn() As Date Implements IUserDefinedPelvinexAudit.AddedOn
            Get
                ' Unlike the activation collection's CreateNew, nothing here stamps AddedOn; its
                ' value is whatever was last set or loaded.
                Return CType(Getter("AddedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property ChangedBy
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property ChangedBy() As String Implements IUserDefinedPelvinexAudit.ChangedBy
            Get
                Return CType(Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property ChangedOn
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property ChangedOn() As Date Implements IUserDefinedPelvinexAudit.ChangedOn
            Get
                Return CType(Getter("ChangedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property ConcurrencyId
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedPelvinexAudit.ConcurrencyId
            Get
                ' A Long read through Getter, so Nothing reads as 0.
                Return CType(Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property AuditingAuth as Code Object
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property AuditingAuth() As CALNENIX.API.Core.ICode Implements IUserDefinedPelvinexAudit.AuditingAuth
            Get
                ' Second code-object property, following the same pattern as Result.
                Return CType(Getter("AuditingAuth"), CALNENIX.API.Core.ICode)
            End Get
            Set(ByVal Value As CALNENIX.API.Core.ICode)
                Setter("AuditingAuth", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property AuditingAuthString as CodeString
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property AuditingAuthString() As String Implements IUserDefinedPelvinexAudit.AuditingAuthString
            Get
                ' Same as ResultString: reads the "AuditingAuth" field directly and returns
                ' String.Empty when no code is set.
                Dim s As CALNENIX.API.Core.ICode = CType(Getter("AuditingAuth"), CALNENIX.API.Core.ICode)
                If s Is Nothing Then
                    Return String.Empty
                End If
                Return s.Code
            End Get
            Set(ByVal Value As String)
                ' Like the ResultString setter, this needs AuditingAuth to be non-Nothing before
                ' List can be called on it.
                AuditingAuth = AuditingAuth.List(Value).ToCodeObject
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property StaffSpecialist
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property StaffSpecialist() As String Implements IUserDefinedPelvinexAudit.StaffSpecialist
            Get
                ' String field read and written under the key "StaffSpecialist".
                Return CType(Getter("StaffSpecialist"), String)
            End Get
            Set(ByVal Value As String)
                Setter("StaffSpecialist", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property LocationId
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property LocationId() As Long Implements IUserDefinedPelvinexAudit.LocationId
            Get
                ' A Long read through Getter, so Nothing reads as 0.
                Return CType(Getter("LocationId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("LocationId", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property StaffName
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property StaffName() As String Implements IUserDefinedPelvinexAudit.StaffName
            Get
                ' String field read and written under the key "StaffName".
                Return CType(Getter("StaffName"), String)
            End Get
            Set(ByVal Value As String)
                Setter("StaffName", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property LocationName
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable Property LocationName() As String Implements IUserDefinedPelvinexAudit.LocationName
            Get
                ' String field read and written under the key "LocationName".
                Return CType(Getter("LocationName"), String)
            End Get
            Set(ByVal Value As String)
                Setter("LocationName", Value)
            End Set
        End Property

        '--------------------------------------------------------------------------------
        '  Define Property UserDefinedObnoraViewPelvinexAuditinfos
        '--------------------------------------------------------------------------------
        <System.ComponentModel.Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedObnoraViewPelvinexAuditinfos() As _
                                                    IUserDefinedObnoraViewPelvinexAuditinfos
            Get
                ' Read-only: there is no setter, so callers work with whatever collection Getter
                ' returns under this name. The value is Nothing when Getter returns Nothing.
                Return CType(Getter("UserDefinedObnoraViewPelvinexAuditinfos"), IUserDefinedObnoraViewPelvinexAuditinfos)
            End Get
        End Property

#End Region

#Region "Other Code"

#End Region

    End Class

#End Region

End Namespace

#End Region

' Maps rows of the USR_SPONSOR_INFORMATION table to a collection class and an item class. The
' collection's InitializeClass looks up the concrete list and item types from their interfaces at
' runtime. Its InitializeSchema then builds a schema that describes each column's property name,
' column name, type, key position, whether it is required, and its limits, and stores that schema
' in Schemas. Fill(SeqNumber) narrows the shared Filter to one sequence number before running the
' base Fill. New items come from CreateNew, which stamps AddedOn. Each item property reads and
' writes through Getter and Setter, using the same Name strings that the schema registers.
Option Explicit On

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations


Namespace UserDefinedInfo

    ' Business object collection implementation for collection interface USR_SPONSOR_INFORMATION 

    <Serializable()> Public Class UserDefinedSponsorInformations
        Inherits BusinessObjectCollection
        Implements IUserDefinedSponsorInformations

        ' Constructor

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            ' Passes the organisation and organisation unit identifiers straight to the base
            ' collection, which keeps them.
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            ' A Name passed here survives InitializeClass, because that method only assigns the
            ' default name when Name is empty.
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Deserialization constructor, needed by the Serializable attribute so a serialized
            ' collection can be rebuilt through the base class.
            MyBase.New(info, context)
        End Sub

        ' Name, namespace, type and interface initialization

        Protected Overrides Sub InitializeClass()
            ' Keeps a caller-supplied name and only falls back to the class name when none was
            ' given; Name must not be Nothing here, since .Length is read directly.
            If Me.Name.Length = 0 Then Me.Name = "UserDefinedSponsorInformations"
            CALNENIXNamespace = NamespaceEnum.UserDefinedInfoAPI
            _ListInterface = GetType(IUserDefinedSponsorInformations)
            ' The concrete list type is resolved from the interface through the application's
            ' mapping rather than named here, and the item type is resolved the same way below.
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedSponsorInformation)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

        ' Item property

        Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSponsorInformation Implements IUserDefinedSponsorInformations.Item
            Get
                ' An index outside 0 to Count - 1 returns Nothing instead of throwing; with 3
                ' items, both -1 and 3 give Nothing.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return DirectCast(MyBase.Item(nIndex), IUserDefinedSponsorInformation)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ' Filler methods

        Public Overridable Overloads Sub Fill(ByVal SeqNumber As Long) Implements IUserDefinedSponsorInformations.Fill
            ' Reset clears criteria left by earlier calls, so the parameterless Fill that follows
            ' selects by this sequence number alone.
            Filter.Reset()
            ' The number is stored as text through CStr, so 42 becomes "42".
            Filter.Add("SeqNumber", CStr(SeqNumber))
            Fill()
        End Sub


        ' Collection maintenance methods

        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSponsorInformation) As Integer Implements IUserDefinedSponsorInformations.Add
            MyBase.Add(Item)
            ' Count - 1 is the new item's position when the base Add appends at the end; adding to
            ' a collection of 2 items returns 2.
            Return Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As IUserDefinedSponsorInformation Implements IUserDefinedSponsorInformations.AddNew
            ' Creates the item, appends it, then reads it back through the default Item indexer at
            ' the index Add returned.
            Return Me(Add(CreateNew()))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedSponsorInformation Implements IUserDefinedSponsorInformations.CreateNew
            ' BaseCreateNew builds the item from the collection's item type and schema; the cast
            ' succeeds only when the resolved item type implements IUserDefinedSponsorInformation.
            Dim objItem As IUserDefinedSponsorInformation = DirectCast(BaseCreateNew(), IUserDefinedSponsorInformation)
            ' Sets AddedOn to the current local time when the item is created, because the schema
            ' default for AddedOn was captured once, when the schema was built.
            objItem.AddedOn = DateTime.Now
            Return objItem
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSponsorInformation) Implements IUserDefinedSponsorInformations.Remove
            MyBase.Remove(Item)
        End Sub

        ' Schema initialization for the object graph 

        Protected Overrides Sub InitializeSchema()

            ' Value and object property declarations

            Dim objAddedBy As StringValuePropertyInfo
            Dim objAddedOn As DateValuePropertyInfo
            Dim objChangedBy As StringValuePropertyInfo
            Dim objChangedOn As DateValuePropertyInfo
            Dim objConcurrencyId As LongValuePropertyInfo
            Dim objEmailAddress, objFirstName, objLastName, objMasterCustomerId As StringValuePropertyInfo

            ' Schema definition 

            Dim objSchema As ISchema = New CALNENIX.API.Core.Schema()

            Dim objSeqNumber As LongValuePropertyInfo
            Dim objSubcustomerId As IntegerValuePropertyInfo

            With objSchema

                ' Relies on _ListInterface already being set by InitializeClass; if
                ' InitializeClass had not run, FullName would be read from Nothing.
                .Name = _ListInterface.FullName
                .ItemCaption = "Sponsor Information"
                .TableName = "USR_SPONSOR_INFORMATION"
                ' Marks the source as a plain table, so each property below maps to a column of
                ' USR_SPONSOR_INFORMATION.
                .DatabaseObjectType = DatabaseObjectTypeEnum.Table

                ' Property declaration for property SeqNumber

                objSeqNumber = New LongValuePropertyInfo()
                With objSeqNumber
                    .Name = "SeqNumber"
                    .ColumnName = "SEQ_NO"
                    .Type = GetType(Long)
                    .PropertyType = PropertyTypeEnum.ValueProperty
                    .Caption = "Seq No"
                    .Description = "Seq No"
                    .IsValueType = True
                    .IsRequired = True
                    .Unicode = False
                    ' SeqNumber is the only property with a non-zero KeyPosition, so the key is
                    ' this single column.
                    .KeyPosition = 1
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                    ' Auto-numbered, with a default of 0; the range 0 to 999999999999 allows up to
                    ' twelve digits, which is beyond Integer, so the bounds are kept as Long.
                    .IsAutoNumbered = True
                    .DefaultValue = 0
                    .MinValue = CLng(0)
                    .MaxValue = CLng(999999999999)
                End With
                .Add(objSeqNumber)

                ' Property declaration for property FirstName

                objFirstName = New StringValuePropertyInfo()
                With objFirstName
                    .Name = "FirstName"
                    .ColumnName = "FIRST_NAME"
                    .Type = GetType(String)
                    .PropertyType = PropertyTypeEnum.ValueProperty
                    .Caption = "First Name"
                    .Description = "First Name"
                    .IsValueType = True
                    .IsRequired = True
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                    ' FirstName is required and allows up to 8000 characters, while LastName below
                    ' allows only 60.
                    .MaxLength = 8000
                End With
                .Add(objFirstName)
                ' Property declaration for property LastName

                objLastName = New StringValuePropertyInfo()
                With objLastName
                    .Name = "LastName"
                    .ColumnName = "LAST_NAME"
                    .Type = GetType(String)
                    .PropertyType = PropertyTypeEnum.ValueProperty
                    .Caption = "Last Name"
                    .Description = "Last Name"
                    .IsValueType = True
                    .IsRequired = True
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                    .MaxLength = 60
                End With
                .Add(objLastName)
                ' Property declaration for property EmailAddress

                objEmailAddress = New StringValuePropertyInfo()
                With objEmailAddress
                    .Name = "EmailAddress"
                    .ColumnName = "EMAIL_ADDRESS"
                    .Type = GetType(String)
                    .PropertyType = PropertyTypeEnum.ValueProperty
                    .Caption = "Email Address"
                    .Description = "Email Address"
                    .IsValueType = True
                    ' EmailAddress is optional and limited to 100 characters.
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                    .MaxLength = 100
                End With
                .Add(objEmailAddress)
                ' Property declaration for property MasterCustomerId

                objMasterCustomerId = New StringValuePropertyInfo()
                With objMasterCustomerId
                    .Name = "MasterCustomerId"
                    .ColumnName = "MASTER_CUSTOMER_ID"
                    .Type = GetType(String)
                    .PropertyType = PropertyTypeEnum.ValueProperty
                    .Caption = "Master Customer Id"
                    .Description = "Master Customer Id"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                    ' MasterCustomerId is optional text of at most 12 characters; SubcustomerId,
                    ' the next property, is its numeric companion.
                    .MaxLength = 12
                End With
                .Add(objMasterCustomerId)

                ' Property declaration for property SubcustomerId

                objSubcustomerId = New IntegerValuePropertyInfo()
                With objSubcustomerId
                    .Name = "SubcustomerId"
                    .ColumnName = "SUB_CUSTOMER_ID"
                    .Type = GetType(Integer)
                    .PropertyType = PropertyTypeEnum.ValueProperty
                    .Caption = "Sub Customer Id"
                    .Description = "Sub Customer Id"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                    ' SubcustomerId is an Integer property that defaults to 0 and is bounded from
                    ' 0 to 999, so three digits at most.
                    .DefaultValue = 0
                    .MinValue = 0
                    .MaxValue = 999
                End With
                .Add(objSubcustomerId)

                ' Property declaration for property AddedBy

                objAddedBy = New StringValuePropertyInfo()
                With objAddedBy
                    .Name = "AddedBy"
                    ' Audit columns use the short names ADDOPER, ADDDATE, MODOPER and MODDATE;
                    ' only the add pair is required.
                    .ColumnName = "ADDOPER"
                    .Type = GetType(String)
                    .PropertyType = PropertyTypeEnum.ValueProperty
                    .Caption = "Added By"
                    .Description = "Added By"
                    .IsValueType = True
                    .IsRequired = True
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                    .MaxLength = 20
                End With
                .Add(objAddedBy)

                ' Property declaration for property AddedOn

                objAddedOn = New DateValuePropertyInfo()
                With objAddedOn
                    .Name = "AddedOn"
                    .ColumnName = "ADDDATE"
                    .Type = GetType(Date)
                    .PropertyType = PropertyTypeEnum.ValueProperty
                    .Caption = "Added On"
                    .Description = "Added On"
                    .IsValueType = True
                    .IsRequired = True
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                    ' DateTime.Now is evaluated once, when InitializeSchema runs, so this default
                    ' is the schema build time and not the insert time.
                    .DefaultValue = DateTime.Now
                End With
                .Add(objAddedOn)

                ' Property declaration for property ChangedBy

                objChangedBy = New StringValuePropertyInfo()
                With objChangedBy
                    .Name = "ChangedBy"
                    .ColumnName = "MODOPER"
                    .Type = GetType(String)
                    .PropertyType = PropertyTypeEnum.ValueProperty
                    .Caption = "Modified By"
                    .Description = "Modified By"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                    .MaxLength = 20
                End With
                .Add(objChangedBy)

                ' Property declaration for property ChangedOn

                objChangedOn = New DateValuePropertyInfo()
                With objChangedOn
                    .Name = "ChangedOn"
                    .ColumnName = "MODDATE"
                    .Type = GetType(Date)
                    .PropertyType = PropertyTypeEnum.ValueProperty
                    .Caption = "Modified On"
                    .Description = "Modified On"
                    .IsValueType = True
                    ' ChangedOn is optional and has no default, unlike AddedOn.
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                End With
                .Add(objChangedOn)


                ' Property declaration for property ConcurrencyId

                objConcurrencyId = New LongValuePropertyInfo()
                With objConcurrencyId
                    .Name = "ConcurrencyId"
                    .ColumnName = "CONCURRENCY_ID"
                    .Type = GetType(Long)
                    .PropertyType = PropertyTypeEnum.ValueProperty
                    .Caption = "Concurrency Id"
                    .Description = "Concurrency Id"
                    .IsValueType = True
                    ' ConcurrencyId is required, defaults to 0, and shares the twelve-digit Long
                    ' range used by SeqNumber.
                    .IsRequired = True
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                    .DefaultValue = 0
                    .MinValue = CLng(0)
                    .MaxValue = CLng(999999999999)
                End With
                .Add(objConcurrencyId)
            End With

            ' The schema is registered only after every property has been added to it.
            Schemas.Add(objSchema)
        End Sub

        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            ' Resolves the item's concrete type through the same interface mapping that
            ' InitializeClass uses.
            Dim implementingType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSponsorInformation))
            ' FlattenHierarchy together with Public and Static also finds a public shared
            ' PropertyDescriptors declared on a base class of the item type.
            Dim customPropertyDescriptors = implementingType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)

            If customPropertyDescriptors Is Nothing Then
                ' If no such method exists, falls back to the standard component-model descriptors
                ' for the item type.
                Return System.ComponentModel.TypeDescriptor.GetProperties(implementingType)
            Else
                ' Invoked with a Nothing target because the method is shared, and with Nothing
                ' arguments, so the method found must take no parameters; the Object result is
                ' converted to the declared return type.
                Return customPropertyDescriptors.Invoke(Nothing, Nothing)
            End If
        End Function
    End Class

    ' Business object implementation for interface USR_SPONSOR_INFORMATION 

    <Serializable()> Public Class UserDefinedSponsorInformation
        Inherits BusinessObject
        Implements IUserDefinedSponsorInformation

        ' Constructor

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' Creates an item tied to its container but with no data row behind it.
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            ' Wraps an existing data row, for example one loaded by Fill, inside the container.
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            ' Builds an item from a schema alone, without a container.
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Deserialization constructor, required by the Serializable attribute.
            MyBase.New(info, context)
        End Sub

        ' Value and object property implementations

        Public Overridable Property SeqNumber() As Long Implements IUserDefinedSponsorInformation.SeqNumber
            Get
                ' Each property passes its own schema Name to Getter and Setter, so renaming a
                ' schema property without updating the matching string breaks that property.
                Return Getter("SeqNumber")
            End Get
            Set(ByVal Value As Long)
                Setter("SeqNumber", Value)
            End Set
        End Property

        Public Overridable Property FirstName() As String Implements IUserDefinedSponsorInformation.FirstName
            Get
                Return Getter("FirstName")
            End Get
            Set(ByVal Value As String)
                Setter("FirstName", Value)
            End Set
        End Property

        Public Overridable Property LastName() As String Implements IUserDefinedSponsorInformation.LastName
            Get
                Return Getter("LastName")
            End Get
            Set(ByVal Value As String)
                Setter("LastName", Value)
            End Set
        End Property

        Public Overridable Property EmailAddress() As String Implements IUserDefinedSponsorInformation.EmailAddress
            Get
                Return Getter("EmailAddress")
            End Get
            Set(ByVal Value As String)
                Setter("EmailAddress", Value)
            End Set
        End Property

        Public Overridable Property MasterCustomerId() As String Implements IUserDefinedSponsorInformation.MasterCustomerId
            Get
                Return Getter("MasterCustomerId")
            End Get
            Set(ByVal Value As String)
                Setter("MasterCustomerId", Value)
            End Set
        End Property

        Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedSponsorInformation.SubcustomerId
            Get
                ' The stored value is converted to Integer, which matches the
                ' IntegerValuePropertyInfo declared for this column.
                Return Getter("SubcustomerId")
            End Get
            Set(ByVal Value As Integer)
                Setter("SubcustomerId", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedSponsorInformation.AddedBy
            Get
                Return Getter("AddedBy")
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date Implements IUserDefinedSponsorInformation.AddedOn
            Get
                ' Returns the value stamped by CreateNew unless a caller or a loaded row has
                ' replaced it.
                Return Getter("AddedOn")
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedSponsorInformation.ChangedBy
            Get
                Return Getter("ChangedBy")
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedSponsorInformation.ChangedOn
            Get
                ' Optional column with no default, so this value depends on what the row or a
                ' caller supplied.
                Return Getter("ChangedOn")
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSponsorInformation.ConcurrencyId
            Get
                ' ConcurrencyId is read and written like any other value here; any check against
                ' it would happen outside this class.
                Return Getter("ConcurrencyId")
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property


    End Class

End Namespace

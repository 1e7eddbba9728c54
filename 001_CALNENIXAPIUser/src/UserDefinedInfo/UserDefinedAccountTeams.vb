Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations


Namespace UserDefinedInfo

    ''' <summary>
    ''' This is a collection of the users assigned to one customer account, keyed by master
    ''' customer, sub customer and account.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedAccountTeams
        Inherits BusinessObjectCollection
        Implements IUserDefinedAccountTeams

        ''' <summary>
        ''' Create a new Account Team collection of the specific type
        ''' </summary>
        ''' <remarks>Necessary for reflection</remarks>
        Public Sub New()

            MyBase.New()

        End Sub

        ''' <summary>
        ''' Create a new Account Team collection for the given organization and organization unit.
        ''' </summary>
        ''' <param name="OrgId">Organization Id</param>
        ''' <param name="OrgUnitId">Organization Unit Id</param>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

            MyBase.New(OrgId, OrgUnitId)

        End Sub

        ''' <summary>
        ''' Create a new Account Team collection with the given name and parent object.
        ''' </summary>
        ''' <param name="Name">Name of the collection</param>
        ''' <param name="ParentObject">The parent object.</param>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)

            MyBase.New(Name, ParentObject)

        End Sub

        ''' <summary>
        ''' Create a new Account Team collection from deserialization.
        ''' </summary>
        ''' <param name="info">Deserialiation info.</param>
        ''' <param name="context">Streaming context.</param>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)

            MyBase.New(info, context)

        End Sub

        ''' <summary>
        ''' Initializes this instance.
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub InitializeClass()

            ' A collection built without a name gets a fixed one here.
            If Name.Length = 0 Then
                Name = "UserDefinedAccountTeams"
            End If

            CALNENIXNamespace = NamespaceEnum.UserNamespace

            ' Both the list type and the item type are resolved from their interfaces at run time,
            ' so a class registered for IUserDefinedAccountTeams or IUserDefinedAccountTeam is
            ' used in place of these classes.
            _ListInterface = GetType(IUserDefinedAccountTeams)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)

            _ItemInterface = GetType(IUserDefinedAccountTeam)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

        End Sub

        ''' <summary>
        '''  Returns the Account Team with the given index.
        ''' </summary>
        ''' <param name="nIndex">Index of the Account Team to be returned.</param>
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedAccountTeam Implements IUserDefinedAccountTeams.Item
            Get

                ' A negative index or one at or past Count returns Nothing instead of throwing, so
                ' callers must check the result.
                If (nIndex >= 0 And nIndex < Me.Items.Count) Then

                    Return DirectCast(MyBase.Item(nIndex), IUserDefinedAccountTeam)

                End If

                Return Nothing

            End Get
        End Property

        ''' <summary>
        '''  Fills the collection by executing stored procedure
        ''' </summary>
        ''' <param name="MasterCustomerId">Master Customer Id</param>
        ''' <param name="SubcustomerId">Sub Customer Id</param>
        ''' <param name="AccountId">Account Id</param>
        Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal AccountId As Long) Implements IUserDefinedAccountTeams.Fill

            ' The filter is cleared first so criteria from an earlier Fill do not narrow this
            ' load.
            Filter.Reset()
            Filter.Add("MasterCustomerId", MasterCustomerId)
            ' Filter values are strings, so the numeric keys are converted; for example,
            ' SubcustomerId 5 becomes "5" and AccountId 1234 becomes "1234".
            Filter.Add("SubcustomerId", CStr(SubcustomerId))
            Filter.Add("AccountId", CStr(AccountId))
            ' The three criteria match the three key columns of the schema, so one Fill loads the
            ' team for a single account.
            Fill()

        End Sub

        ''' <summary>
        ''' Creates and Adds a new Account Team.
        ''' </summary>
        ''' <param name="Item">Details of Account Team to be added.</param>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedAccountTeam) As Integer Implements IUserDefinedAccountTeams.Add
            MyBase.Add(Item)
            ' This assumes the base Add appends at the end, so the new item's index is Count - 1;
            ' for example, adding to a collection of 2 items returns 2. AddNew relies on this
            ' index.
            Return Count - 1
        End Function

        ''' <summary>
        ''' Creates and Adds a new Account Team.
        ''' </summary>
        Public Overridable Overloads Function AddNew() As IUserDefinedAccountTeam Implements IUserDefinedAccountTeams.AddNew
            Dim index As Integer
            ' The item is read back through Item so the caller gets the object the collection
            ' holds.
            index = Add(CreateNew())
            Return Me.Item(index)
        End Function

        ''' <summary>
        ''' Creates a new item and returns object.
        ''' </summary>
        Public Shadows Function CreateNew() As IUserDefinedAccountTeam Implements IUserDefinedAccountTeams.CreateNew
            ' BaseCreateNew builds an instance of the resolved item type; DirectCast throws
            ' InvalidCastException if that type does not implement IUserDefinedAccountTeam.
            Dim NewItem As IUserDefinedAccountTeam = DirectCast(MyBase.BaseCreateNew, IUserDefinedAccountTeam)
            NewItem.AddedOn = Date.Now
            Return NewItem
        End Function

        ''' <summary>
        ''' Disassociates given Account Team if a parent is deleted.
        ''' </summary>
        ''' <param name="Item">Details of Account Team to be deleted or disassociated.</param>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedAccountTeam) Implements IUserDefinedAccountTeams.Remove
            MyBase.Remove(Item)
        End Sub

        ''' <summary>
        ''' Builds the column map for USR_ACCOUNT_TEAM. Each .Name must match the string passed to
        ''' Getter and Setter in UserDefinedAccountTeam, or that property cannot be found.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            Dim s As ISchema = New Schema()

            ' New Schema
            ' -------------

            s.Name = _ListInterface.FullName
            s.ItemCaption = "Account Team"
            s.TableName = "USR_ACCOUNT_TEAM"
            s.DatabaseObjectType = DatabaseObjectTypeEnum.Table


            ' Master Customer Id
            ' ------------------

            Dim MasterCustomerId As IPropertyInfo
            MasterCustomerId = New StringValuePropertyInfo

            With DirectCast(MasterCustomerId, StringValuePropertyInfo)

                .Name = "MasterCustomerId"
                .ColumnName = "MASTER_CUSTOMER_ID"
                ' .Type must match the cast in the matching property getter; DirectCast only
                ' unboxes a value stored as exactly that type.
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DatabaseValue
                .Caption = "Master Customer Id"
                .Description = "Master Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Key positions 1, 2 and 3 set the order of the composite key: MasterCustomerId,
                ' SubcustomerId, then AccountId. Fill filters on the same three fields.
                .KeyPosition = 1

                .AccessModifier = AccessModifiers.Public
                ' Customer ids are limited to 12 characters.
                .MaxLength = 12

            End With

            ' Add to Schema
            s.Add(MasterCustomerId)


            ' Sub Customer Id
            ' ---------------

            Dim SubcustomerId As IPropertyInfo
            SubcustomerId = New IntegerValuePropertyInfo

            With DirectCast(SubcustomerId, IntegerValuePropertyInfo)

                .Name = "SubcustomerId"
                .ColumnName = "SUB_CUSTOMER_ID"
                .Type = GetType(Integer)
                .PropertyType = PropertyTypeEnum.DatabaseValue
                .Caption = "Sub Customer Id"
                .Description = "Sub Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2

                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                ' Sub customer ids must fall from 0 to 999.
                .MinValue = 0
                .MaxValue = 999

            End With

            ' Add to Schema
            s.Add(SubcustomerId)


            ' Account Id
            ' ----------

            Dim AccountId As IPropertyInfo
            AccountId = New LongValuePropertyInfo

            With DirectCast(AccountId, LongValuePropertyInfo)

                .Name = "AccountId"
                .ColumnName = "ACCOUNT_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DatabaseValue
                .Caption = "Account Id"
                .Description = "Account Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3

                .AccessModifier = AccessModifiers.Public
                ' AccountId is part of the key and is also auto-numbered.
                .IsAutoNumbered = True
                .DefaultValue = 0
                .MinValue = 0
                ' 999999999999 has 12 digits and is larger than Integer.MaxValue (2147483647), so
                ' this field must be a Long.
                .MaxValue = 999999999999

            End With

            ' Add to Schema
            s.Add(AccountId)


            ' User Id
            ' -------------

            Dim UserId As IPropertyInfo
            UserId = New StringValuePropertyInfo

            With DirectCast(UserId, StringValuePropertyInfo)

                .Name = "UserId"
                .ColumnName = "USER_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DatabaseValue
                .Caption = "User Id"
                .Description = "User Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0

                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20

            End With

            ' Add to Schema
            s.Add(UserId)


            ' User Name
            ' -------------

            Dim UserName As IPropertyInfo
            UserName = New StringValuePropertyInfo

            With DirectCast(UserName, StringValuePropertyInfo)

                .Name = "UserName"
                .ColumnName = "USER_NAME"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DatabaseValue
                .Caption = "User Name"
                .Description = "User Name"
                .IsValueType = True
                ' UserName is required even though UserId is optional.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0

                .AccessModifier = AccessModifiers.Public
                .MaxLength = 80

            End With

            ' Add to Schema
            s.Add(UserName)


            ' Team Role
            ' ---------

            Dim TeamRole As IPropertyInfo
            TeamRole = New CodePropertyInfo

            With DirectCast(TeamRole, CodePropertyInfo)

                .Name = "TeamRole"
                .ColumnName = "TEAM_ROLE"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Team Role"
                .Description = "Team Role"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0

                .AccessModifier = AccessModifiers.Public
                ' Team role codes are looked up in the USR subsystem under the type TEAM ROLE.
                ' TeamRoleString looks up values in this same code list.
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "TEAM ROLE", False))

            End With

            ' Add to Schema
            s.Add(TeamRole)


            ' Security Type
            ' -------------

            Dim SecurityType As IPropertyInfo
            SecurityType = New CodePropertyInfo

            With DirectCast(SecurityType, CodePropertyInfo)

                .Name = "SecurityType"
                .ColumnName = "SECURITY_TYPE"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Security Type"
                .Description = "Security Type"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0

                .AccessModifier = AccessModifiers.Public
                ' Security type codes are looked up in the USR subsystem under the type SECURITY
                ' TYPE.
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "SECURITY TYPE", False))

            End With

            ' Add to Schema
            s.Add(SecurityType)


            ' Start Date
            ' ----------

            Dim StartDate As IPropertyInfo
            StartDate = New DateValuePropertyInfo

            With DirectCast(StartDate, DateValuePropertyInfo)

                .Name = "StartDate"
                .ColumnName = "START_DATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DatabaseValue
                .Caption = "Start Date"
                .Description = "Start Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0

                .AccessModifier = AccessModifiers.Public

            End With

            ' Add to Schema
            s.Add(StartDate)


            ' End Date
            ' ----------

            Dim EndDate As IPropertyInfo
            EndDate = New DateValuePropertyInfo

            With DirectCast(EndDate, DateValuePropertyInfo)

                .Name = "EndDate"
                .ColumnName = "END_DATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DatabaseValue
                .Caption = "End Date"
                .Description = "End Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0

                .AccessModifier = AccessModifiers.Public

            End With

            ' Add to Schema
            s.Add(EndDate)


            ' Added By
            ' ----------

            Dim AddedBy As IPropertyInfo
            AddedBy = New StringValuePropertyInfo

            With DirectCast(AddedBy, StringValuePropertyInfo)

                .Name = "AddedBy"
                ' The audit columns ADDOPER, ADDDATE, MODOPER and MODDATE keep their own names in
                ' the database. Only AddedBy and AddedOn are required.
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DatabaseValue
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0

                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20

            End With

            ' Add to Schema
            s.Add(AddedBy)


            ' Added On
            ' --------

            Dim AddedOn As IPropertyInfo
            AddedOn = New DateValuePropertyInfo

            With DirectCast(AddedOn, DateValuePropertyInfo)

                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DatabaseValue
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0

                .AccessModifier = AccessModifiers.Public
                .DefaultValue = Date.Now

            End With

            ' Add to Schema
            s.Add(AddedOn)


            ' Changed By
            ' ----------

            Dim ChangedBy As IPropertyInfo
            ChangedBy = New StringValuePropertyInfo

            With DirectCast(ChangedBy, StringValuePropertyInfo)

                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DatabaseValue
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0

                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20

            End With

            ' Add to Schema
            s.Add(ChangedBy)


            ' Changed On
            ' ----------

            Dim ChangedOn As IPropertyInfo
            ChangedOn = New DateValuePropertyInfo

            With DirectCast(ChangedOn, DateValuePropertyInfo)

                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DatabaseValue
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0

                .AccessModifier = AccessModifiers.Public

            End With

            ' Add to Schema
            s.Add(ChangedOn)


            ' Concurrency Id
            ' ----------------

            Dim ConcurrencyId As IPropertyInfo
            ConcurrencyId = New LongValuePropertyInfo

            With DirectCast(ConcurrencyId, LongValuePropertyInfo)

                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DatabaseValue
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                ' ConcurrencyId is required and starts at 0 for a new item.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0

                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999

            End With

            ' Add to Schema
            s.Add(ConcurrencyId)


            ' Add to Schemas list
            Schemas.Add(s)

        End Sub

        ''' <summary>
        ''' Property descriptors come from the type registered for IUserDefinedAccountTeam, not from
        ''' this class, so a registered implementation controls which properties are exposed for
        ''' binding.
        ''' </summary>
        Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim ObjectType As Type
            Dim MethodInfo As Reflection.MethodInfo

            ' Get a collection of property descriptors for the base type
            ObjectType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedAccountTeam))

            ' Get the property descriptors from the Type of the main class in an implementation dll
            MethodInfo = ObjectType.GetMethod("PropertyDescriptors", _
                                              Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
            ' FlattenHierarchy also finds a public shared PropertyDescriptors inherited from a
            ' base class; TypeDescriptor is used only when no such method exists anywhere in the
            ' hierarchy.
            If MethodInfo Is Nothing Then
                Return TypeDescriptor.GetProperties(ObjectType)
            Else
                ' BusinessObjectModel Properties are added to this collection 
                Return CType(MethodInfo.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

    End Class

    ''' <summary>
    ''' Represents the Account Team.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedAccountTeam
        Inherits BusinessObject
        Implements IUserDefinedAccountTeam


#Region " Construction "

        ''' <summary>
        ''' Create a new Account Team object.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Creates a new instance of the type.
        ''' </summary>
        ''' <param name="Container">The parent collection.</param>
        ''' <remarks>Used only by Reflection.</remarks>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' No data row is passed, so the item starts without row data.
            MyBase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Creates a new instance of the type
        ''' </summary>
        ''' <param name="Container">The parent collection.</param>
        ''' <param name="Row">The data row.</param>
        ''' <remarks>Used only by Reflection.</remarks>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Create a new lightweight (non-persisting) Account Team object, bound to the given Schema.
        ''' </summary>
        ''' <param name="Schema">The Schema to associate with the Account Team.</param>
        ''' <remarks>Used only by Reflection.</remarks>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Create a new Account Team object from deserialization.
        ''' </summary>
        ''' <param name="info">Deserialiation info.</param>
        ''' <param name="context">Streaming context.</param>
        ''' <remarks>Used only by Reflection.</remarks>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub


#End Region

#Region " Properties "

#Region " Primary Key Properycs "

        ''' <summary>
        ''' Gets or sets the Master Customer Id.
        ''' </summary>
        Public Overridable Property MasterCustomerId() As String Implements IUserDefinedAccountTeam.MasterCustomerId
            Get
                ' Getter returns Object. A String cast of Nothing stays Nothing, so an unset id
                ' comes back as Nothing.
                Return DirectCast(Getter("MasterCustomerId"), String)
            End Get
            Set(ByVal Value As String)
                Setter("MasterCustomerId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Sub Customer Id.
        ''' </summary>
        Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedAccountTeam.SubcustomerId
            Get
                ' DirectCast unboxes only an Integer; a value stored as Long or Decimal throws
                ' InvalidCastException. A Nothing value becomes 0.
                Return DirectCast(Getter("SubcustomerId"), Integer)
            End Get
            Set(ByVal Value As Integer)
                Setter("SubcustomerId", Value)
            End Set
        End Property


        ''' <summary>
        ''' Gets or sets the Account Id.
        ''' </summary>
        Public Overridable Property AccountId() As Long Implements IUserDefinedAccountTeam.AccountId
            Get
                ' The stored value must be a boxed Long to match the schema's GetType(Long).
                Return DirectCast(Getter("AccountId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("AccountId", Value)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Gets or sets the User Id.
        ''' </summary>
        Public Overridable Property UserId() As String Implements IUserDefinedAccountTeam.UserId
            Get
                Return DirectCast(Getter("UserId"), String)
            End Get
            Set(ByVal Value As String)
                Setter("UserId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the User Name.
        ''' </summary>
        Public Overridable Property UserName() As String Implements IUserDefinedAccountTeam.UserName
            Get
                Return DirectCast(Getter("UserName"), String)
            End Get
            Set(ByVal Value As String)
                Setter("UserName", Value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Team Role.
        ''' </summary>
        Public Overridable Property TeamRole() As ICode Implements IUserDefinedAccountTeam.TeamRole
            Get
                Return DirectCast(Getter("TeamRole"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("TeamRole", Value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Team Role.
        ''' </summary>
        Public Overridable Property TeamRoleString() As String Implements IUserDefinedAccountTeam.TeamRoleString
            Get
                ' TeamRoleString returns an empty string when no code is set, so callers get a
                ' string, not Nothing.
                Dim c As ICode = DirectCast(Me.Getter("TeamRole"), ICode)
                If c Is Nothing Then
                    Return String.Empty
                End If

                Return c.Code
            End Get
            Set(ByVal Value As String)
                ' This setter reads the list from the current TeamRole object, so TeamRole must
                ' already hold a code object; when it is Nothing, the access to List throws a
                ' NullReferenceException before any lookup happens.
                Me.TeamRole = Me.TeamRole.List(Value).ToCodeObject()
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Security Type.
        ''' </summary>
        Public Overridable Property SecurityType() As ICode Implements IUserDefinedAccountTeam.SecurityType
            Get
                Return DirectCast(Getter("SecurityType"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("SecurityType", Value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Security Type.
        ''' </summary>
        Public Overridable Property SecurityTypeString() As String Implements IUserDefinedAccountTeam.SecurityTypeString
            Get
                ' SecurityTypeString returns an empty string when no code is set.
                Dim c As ICode = DirectCast(Me.Getter("SecurityType"), ICode)
                If c Is Nothing Then
                    Return String.Empty
                End If

                Return c.Code
            End Get
            Set(ByVal Value As String)
                ' The setter looks up Value in the list of the current SecurityType object, so
                ' SecurityType must already hold a code object; when it is Nothing, reading List
                ' throws a NullReferenceException.
                Me.SecurityType = Me.SecurityType.List(Value).ToCodeObject()
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Start Date.
        ''' </summary>
        Public Overridable Property StartDate() As Date Implements IUserDefinedAccountTeam.StartDate
            Get
                ' When Getter returns Nothing, the cast gives Date's default value, so an unset
                ' date cannot be told apart from that value.
                Return DirectCast(Getter("StartDate"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("StartDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the End Date.
        ''' </summary>
        Public Overridable Property EndDate() As Date Implements IUserDefinedAccountTeam.EndDate
            Get
                Return DirectCast(Getter("EndDate"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("EndDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Added By.
        ''' </summary>
        Public Overridable Property AddedBy() As String Implements IUserDefinedAccountTeam.AddedBy
            Get
                Return DirectCast(Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Added On.
        ''' </summary>
        Public Overridable Property AddedOn() As Date Implements IUserDefinedAccountTeam.AddedOn
            Get
                Return DirectCast(Getter("AddedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Changed By.
        ''' </summary>
        Public Overridable Property ChangedBy() As String Implements IUserDefinedAccountTeam.ChangedBy
            Get
                Return DirectCast(Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Changed On.
        ''' </summary>
        Public Overridable Property ChangedOn() As Date Implements IUserDefinedAccountTeam.ChangedOn
            Get
                Return DirectCast(Getter("ChangedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Concurrency Id.
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedAccountTeam.ConcurrencyId
            Get
                ' ConcurrencyId must be stored as a Long to match the schema type.
                Return DirectCast(Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property
#End Region


    End Class

End Namespace

' Holds a collection of skill group assignment records and the record class itself, both built on
' the framework's business object base classes. When the collection initializes, it names itself,
' places itself in the User namespace, and resolves its concrete list and item types from their
' interfaces through the application registry. InitializeSchema maps eight properties onto columns
' of USR_SKL_GROUP_ASSIGNMENT, with GroupId and UserId forming a two-part key. Fill narrows the
' load by those two key values. Each item's properties read and write through Getter and Setter by
' schema property name, so those strings must match the schema entries exactly.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

    ''' <summary>
    ''' A typed wrapper over BusinessObjectCollection: the indexer, Add, AddNew, CreateNew and
    ''' Remove all expose IUserDefinedSklGroupAssignment instead of the base item type, while
    ''' storage, filtering and loading stay in the base class.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSklGroupAssignments
        Inherits CALNENIX.API.Core.BusinessObjectCollection
        Implements IUserDefinedSklGroupAssignments

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(OrgId As String, _
                       OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Builds the collection as a named child of ParentObject; InitializeClass keeps this name,
        ''' because it only supplies a default when Name is empty.
        ''' </summary>
        Public Sub New(Name As String, _
                       ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ' Used during serialization
        Public Sub New(info As System.Runtime.Serialization.SerializationInfo, _
                       context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


#End Region

#Region "InitializeClass"


        Protected Overrides Sub InitializeClass()

            ' A name already given by a constructor is kept; only an empty name is replaced with
            ' the class name.
            If Name.Length = 0 Then Name = "UserDefinedSklGroupAssignments"

            CALNENIXNamespace = NamespaceEnum.User

            ' The list and item types are looked up at run time from their interfaces rather than
            ' hard-coded, so the concrete classes used are whatever the application registry binds
            ' to each interface.
            _ListInterface = GetType(IUserDefinedSklGroupAssignments)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedSklGroupAssignment)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

        End Sub

#End Region

#Region "Properties"
        ''' <summary>
        ''' Shadows the base indexer to return the typed interface. An out-of-range index yields
        ''' Nothing instead of throwing: with three items, nIndex -1 or 3 returns Nothing and 0 to 2
        ''' return items, so callers must check for Nothing.
        ''' </summary>
        Public Shadows Default ReadOnly Property Item(nIndex As Integer) As IUserDefinedSklGroupAssignment Implements IUserDefinedSklGroupAssignments.Item
            Get

                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedSklGroupAssignment)
                Else
                    Return Nothing
                End If

            End Get
        End Property


#End Region

#Region "Methods"

        ''' <summary>
        ''' Resets the filter first so earlier criteria do not combine with the new ones, then adds
        ''' both key values as strings and calls the parameterless Fill to load. For example,
        ''' Fill(42, "U1") leaves exactly the filter GroupId=42, UserId=U1.
        ''' </summary>
        Public Overridable Overloads Sub Fill(GroupId As Long, UserId As String) Implements IUserDefinedSklGroupAssignments.Fill
            Filter.Reset()
            Filter.Add("GroupId", CStr(GroupId))
            Filter.Add("UserId", UserId)
            Fill()
        End Sub

        ''' <summary>
        ''' Returns Count - 1 as the new item's index, which is its position when the base Add
        ''' appends to the end; AddNew depends on this index to fetch the item back.
        ''' </summary>
        Public Overridable Overloads Function Add(Item As IUserDefinedSklGroupAssignment) As Integer Implements IUserDefinedSklGroupAssignments.Add
            MyBase.Add(Item)
            Return Me.Count - 1
        End Function

        ''' <summary>
        ''' AddNew() will create a new object and add it to the collection
        ''' </summary>
        ''' <returns>a new UserDefinedSklGroupAssignment object that was added to the collection</returns>
        ''' <remarks>The new object will be created with whatever state is currently specified 
        ''' by the CollectionLoadState property of the collection</remarks>
        Public Overridable Overloads Function AddNew() As IUserDefinedSklGroupAssignment Implements IUserDefinedSklGroupAssignments.AddNew
            ' Chains the three steps: CreateNew builds the object, Add appends it and returns its
            ' index, and the typed indexer reads it back at that index.
            Return Item(Add(CreateNew()))
        End Function

        ''' <summary>
        ''' CreateNew() will create a new object but *NOT* add it to the collection.
        ''' if you want the object added to the collection, use AddNew() instead
        ''' </summary>
        ''' <returns>a new UserDefinedSklGroupAssignment object</returns>
        ''' <remarks>The new object will be created with whatever state is currently specified 
        ''' by the CollectionLoadState property of the collection</remarks>
        Public Function CreateNew() As IUserDefinedSklGroupAssignment Implements IUserDefinedSklGroupAssignments.CreateNew
            ' AddedOn is stamped with the local time at creation, not at save. This replaces the
            ' schema default, which was fixed when the schema was built.
            Dim oItem As IUserDefinedSklGroupAssignment = CType(BaseCreateNew(), IUserDefinedSklGroupAssignment)
            oItem.AddedOn = Date.Now
            Return oItem
        End Function


        ''' <summary>
        ''' Forwards to the base Remove with the typed argument, so the interface's Remove maps onto
        ''' the base collection's behavior.
        ''' </summary>
        Public Overridable Overloads Sub Remove(Item As IUserDefinedSklGroupAssignment) Implements IUserDefinedSklGroupAssignments.Remove
            MyBase.Remove(Item)
        End Sub


#End Region

#Region "Schema"

        Protected Overrides Sub InitializeSchema()

            ' The schema is named after the list interface's full name and bound to a database
            ' table rather than a view or other object type.
            Dim oSchema As ISchema = New Schema()
            oSchema.Name = _ListInterface.FullName
            oSchema.ItemCaption = "Skill Group Assignment"
            oSchema.TableName = "USR_SKL_GROUP_ASSIGNMENT"
            oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            Dim p As LongValuePropertyInfo
            p = New LongValuePropertyInfo()
            With p
                .Name = "GroupId"
                .ColumnName = "GROUP_ID"
                .Type = GetType(System.Int64)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Group Id"
                .Description = "Group Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Nonzero KeyPosition marks key columns in order: GroupId first, then UserId at
                ' position 2, together identifying a row. Every other property uses 0 and is not
                ' part of the key.
                .KeyPosition = 1
                ' Every property in this schema is declared with AccessModifiers.Read, including
                ' the key and audit columns.
                .AccessModifier = AccessModifiers.Read
                .DefaultValue = 0
                ' GroupId is limited to 0 through 999999999999, the largest twelve-digit value;
                ' ConcurrencyId below uses the same range.
                .MinValue = 0L
                .MaxValue = 999999999999L
            End With
            oSchema.Add(p)

            Dim p2 As StringValuePropertyInfo
            p2 = New StringValuePropertyInfo()
            With p2
                .Name = "UserId"
                .ColumnName = "USER_ID"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "User Id"
                .Description = "User Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Read
                ' UserId holds at most 20 characters, the same limit as the AddedBy and ChangedBy
                ' operator columns.
                .MaxLength = 20
            End With
            oSchema.Add(p2)


            Dim p3 As BooleanValuePropertyInfo
            p3 = New BooleanValuePropertyInfo()
            With p3
                .Name = "ActiveFlag"
                .ColumnName = "ACTIVE_FLAG"
                .Type = GetType(System.Boolean)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Active Flag"
                .Description = "Active Flag"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                ' ActiveFlag is the only optional non-audit column here; a record without a value
                ' defaults to False.
                .DefaultValue = False
            End With
            oSchema.Add(p3)

            Dim p4 As StringValuePropertyInfo
            p4 = New StringValuePropertyInfo()
            With p4
                .Name = "AddedBy"
                ' AddedBy and AddedOn map to the ADDOPER and ADDDATE audit columns and are both
                ' required, while the ChangedBy and ChangedOn pair below is optional.
                .ColumnName = "ADDOPER"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 20
            End With
            oSchema.Add(p4)

            Dim p5 As DateValuePropertyInfo
            p5 = New DateValuePropertyInfo()
            With p5
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                ' Date.Now is evaluated once, when InitializeSchema runs, so this default is the
                ' schema's build time rather than each record's. CreateNew sets its own AddedOn
                ' for that reason.
                .DefaultValue = Date.Now
            End With
            oSchema.Add(p5)

            Dim p6 As StringValuePropertyInfo
            p6 = New StringValuePropertyInfo()
            With p6
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 20
            End With
            oSchema.Add(p6)

            Dim p7 As DateValuePropertyInfo
            p7 = New DateValuePropertyInfo()
            With p7
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
            End With
            oSchema.Add(p7)

            Dim p8 As LongValuePropertyInfo
            p8 = New LongValuePropertyInfo()
            With p8
                ' ConcurrencyId is required and starts at 0, with the same numeric range as
                ' GroupId.
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(System.Int64)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .DefaultValue = 0
                .MinValue = 0L
                .MaxValue = 999999999999L
            End With
            oSchema.Add(p8)

            ' The schema takes effect only once it is added to Schemas; properties defined above
            ' but not added here are unknown to the collection.
            Schemas.Add(oSchema)
        End Sub

#End Region

#Region "Static Methods"

        ''' <summary>
        ''' Returns the list of PropertyDescriptors that correspond to each business object property
        ''' </summary>
        ''' <returns>A PropertyDescriptorCollection </returns>
        ''' <remarks>This method returns the corresponding PropertyDescriptors
        ''' that describe the object's properties</remarks>
        Public Overloads Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            ' Resolves the concrete item type through the same registry InitializeClass uses, so
            ' the descriptors describe whichever class is bound to the item interface.
            Dim oType As System.Type

            '   Get the type of the concrete object
            oType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSklGroupAssignment))
            '	Lookup its PropertyDescriptors method and invoke it
            '	If there is no PropertyDescriptors method, then get the
            '	default set of PropertyDescriptors for the type
            Dim oInfo As MethodInfo
            ' FlattenHierarchy lets a public static PropertyDescriptors inherited from a base
            ' class of the item type be found too, not only one declared on the type itself.
            oInfo = oType.GetMethod( _
                        "PropertyDescriptors", _
                        BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)

            If oInfo Is Nothing Then
                ' With no such method, standard TypeDescriptor reflection over the concrete type
                ' supplies the descriptors.
                Return TypeDescriptor.GetProperties(oType)
            Else
                ' Invoke receives Nothing as the target because the method is static, and Nothing
                ' as its arguments because it takes no parameters; the result is cast to
                ' PropertyDescriptorCollection.
                Return CType(oInfo.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

#End Region

    End Class

#Region "UserDefinedSklGroupAssignment Class"

    ''' <summary>
    ''' One assignment record; each property stores its value in the base BusinessObject under its
    ''' schema name, and no value is kept in fields of this class.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSklGroupAssignment
        Inherits BusinessObject
        Implements IUserDefinedSklGroupAssignment

#Region "Constructors"
        Public Sub New()

            MyBase.New()
        End Sub

        Public Sub New(Container As IBusinessObjectCollection)
            ' Attaches the item to its container without a backing DataRow; the Row overload below
            ' is used when a row is available.
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(Container As IBusinessObjectCollection, _
                       Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        '   Constructor Used for TEMP Object Only
        Public Sub New(Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ' Used during deserialization
        Public Sub New(info As System.Runtime.Serialization.SerializationInfo, _
                       context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' Getter and Setter use the string "GroupId", which must equal the Name given in
        ''' InitializeSchema. CType converts the stored value to Long, so renaming a property means
        ''' changing both places.
        ''' </summary>
        Public Overridable Property GroupId As Long _
        Implements IUserDefinedSklGroupAssignment.GroupId
            Get
                Return CType(Getter("GroupId"), Long)
            End Get
            Set(value As Long)
                Setter("GroupId", value)
            End Set
        End Property


        Public Overridable Property UserId As String _
        Implements IUserDefinedSklGroupAssignment.UserId
            Get
                Return CType(Getter("UserId"), String)
            End Get
            Set(value As String)
                Setter("UserId", value)
            End Set
        End Property


        Public Overridable Property ActiveFlag As Boolean _
        Implements IUserDefinedSklGroupAssignment.ActiveFlag
            Get
                Return CType(Getter("ActiveFlag"), Boolean)
            End Get
            Set(value As Boolean)
                Setter("ActiveFlag", value)
            End Set
        End Property


        Public Overridable Property AddedBy As String _
        Implements IUserDefinedSklGroupAssignment.AddedBy
            Get
                Return CType(Getter("AddedBy"), String)
            End Get
            Set(value As String)
                Setter("AddedBy", value)
            End Set
        End Property


        ''' <summary>
        ''' CreateNew sets this value when a record is created through the collection; a record
        ''' built directly through a constructor does not get that stamp.
        ''' </summary>
        Public Overridable Property AddedOn As DateTime _
        Implements IUserDefinedSklGroupAssignment.AddedOn
            Get
                Return CType(Getter("AddedOn"), DateTime)
            End Get
            Set(value As DateTime)
                Setter("AddedOn", value)
            End Set
        End Property


        Public Overridable Property ChangedBy As String _
        Implements IUserDefinedSklGroupAssignment.ChangedBy
            Get
                Return CType(Getter("ChangedBy"), String)
            End Get
            Set(value As String)
                Setter("ChangedBy", value)
            End Set
        End Property


        Public Overridable Property ChangedOn As DateTime _
        Implements IUserDefinedSklGroupAssignment.ChangedOn
            Get
                Return CType(Getter("ChangedOn"), DateTime)
            End Get
            Set(value As DateTime)
                Setter("ChangedOn", value)
            End Set
        End Property


        ''' <summary>
        ''' ConcurrencyId is exposed like the other columns through Getter and Setter under the name
        ''' "ConcurrencyId"; its range and default of 0 come from the schema entry above.
        ''' </summary>
        Public Overridable Property ConcurrencyId As Long _
        Implements IUserDefinedSklGroupAssignment.ConcurrencyId
            Get
                Return CType(Getter("ConcurrencyId"), Long)
            End Get
            Set(value As Long)
                Setter("ConcurrencyId", value)
            End Set
        End Property

#End Region

    End Class

#End Region

End Namespace

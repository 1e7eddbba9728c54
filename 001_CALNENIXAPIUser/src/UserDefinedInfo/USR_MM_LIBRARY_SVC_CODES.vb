' Maps rows of the USR_MM_LIBRARY_SVC_CODES table onto a typed collection class and an item class,
' with rows keyed by a Library code and a ServiceCode string. The collection's InitializeClass
' resolves the concrete list and item types from their interfaces through App. InitializeSchema
' then describes each column, its key position and its limits, and registers that schema with the
' base collection. Items read and write values only through the base Getter and Setter, using the
' property names the schema declares, so a name changed in one place must change in the other.
' Fill puts a filter on both key columns before the base Fill runs, and AddNew creates, stamps and
' appends an item in one call.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Reflection
Imports System.ComponentModel
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

    ''' <summary>
    ''' Typed collection over the base BusinessObjectCollection. Items, Filter, Schemas and the
    ''' parameterless Fill all come from the base; this class adds typed access, the key-pair Fill
    ''' and the table schema.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedMmLibrarySvcCodees
        Inherits BusinessObjectCollection
        Implements IUserDefinedMmLibrarySvcCodees

        '---------------------------------------------------------------------------
        Public Sub New()

        End Sub

        '---------------------------------------------------------------------------
        Public Sub New(ByVal OrgId As String, _
                       ByVal OrgUnitId As String)

            MyBase.New(OrgId, OrgUnitId)

        End Sub

        '---------------------------------------------------------------------------
        Public Sub New(ByVal Name As String, _
                       ByVal ParentObject As IBusinessObject)

            MyBase.New(Name, ParentObject)

        End Sub

        '---------------------------------------------------------------------------
        Public Sub New(ByVal info As SerializationInfo, _
                       ByVal context As StreamingContext)

            ' Deserialization constructor, which the Serializable attribute needs so the base can
            ' rebuild its state from info.
            MyBase.New(info, context)

        End Sub

        '---------------------------------------------------------------------------
        Protected Overrides Sub InitializeClass()

            ' A name that is already set is kept; only an empty one is replaced by the class name.
            If Me.Name.Length = 0 Then Me.Name = "UserDefinedMmLibrarySvcCodees"
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.NS_USER_USERDEFINEDINFO
            _ListInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodees)
            ' The concrete list and item types are looked up at run time from their interfaces, so
            ' whatever type App maps to each interface is the type the base works with.
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodes)
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)

        End Sub

        '---------------------------------------------------------------------------
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodes Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodees.Item

            Get
                ' An out-of-range index, including a negative one, returns Nothing instead of
                ' raising an error. With 2 items, index 2 gives Nothing. And evaluates both
                ' comparisons, which does no harm here because neither has side effects.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return DirectCast(MyBase.Item(nIndex), CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodes)
                Else
                    Return Nothing
                End If
            End Get

        End Property

        '---------------------------------------------------------------------------
        Public Overridable Overloads Sub Fill(ByVal Library As String, _
    ByVal ServiceCode As String) Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodees.Fill

            ' The filter is reset before the two key conditions are added, so conditions from an
            ' earlier call do not carry over into this load.
            Filter.Reset()
            Filter.Add("Library", Library)
            Filter.Add("ServiceCode", ServiceCode)
            ' Runs the base parameterless Fill with only the Library and ServiceCode conditions
            ' set above.
            Fill()

        End Sub

        '---------------------------------------------------------------------------
        Public Overridable Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodes) As Integer Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodees.Add

            MyBase.Add(Item)

            ' The returned index assumes the base Add appends at the end. With 3 items before the
            ' call, Count becomes 4 and 3 is returned, which is the index AddNew reads the item
            ' back from.
            Return MyBase.Count - 1
        End Function

        '---------------------------------------------------------------------------
        Public Overridable Function AddNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodes Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodees.AddNew

            ' Creates the item, appends it, then fetches it by the returned index, so the caller
            ' gets the same object that now sits in the collection.
            Return Me(Me.Add(Me.CreateNew()))
        End Function

        '---------------------------------------------------------------------------
        Public Shadows Function CreateNew() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodes Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodees.CreateNew
            ' BaseCreateNew's result is cast to the item interface, and DirectCast raises an
            ' InvalidCastException if the resolved item type does not implement it.
            Dim NewItem As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodes = DirectCast(MyBase.BaseCreateNew, CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodes)
            ' Each new item is stamped with the local time at the moment of creation.
            NewItem.AddedOn = System.DateTime.Now
            Return NewItem
        End Function

        '--------------------------------------------------------------------
        Public Overridable Overloads Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodes) Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmLibrarySvcCodees.Remove
            MyBase.Remove(Item)
        End Sub

        '---------------------------------------------------------------------------
        Protected Overrides Sub InitializeSchema()

            Dim EnterOperatorProperty As StringValuePropertyInfo
            Dim EnterDateProperty As DateValuePropertyInfo
            Dim ChangeOperatorProperty As StringValuePropertyInfo
            Dim ChangeDateProperty As DateValuePropertyInfo
            Dim ConcurrencyIdProperty As LongValuePropertyInfo
            Dim LibraryProperty As CodePropertyInfo

            ' A new Schema object is built on every call and handed to the base collection at the
            ' end.
            Dim CurrentSchema As ISchema = New Schema()
            ' Relies on _ListInterface having been set in InitializeClass; if it were still
            ' Nothing, reading FullName would throw.
            CurrentSchema.Name = _ListInterface.FullName
            CurrentSchema.ItemCaption = "Member Matter Library Service Codes"
            CurrentSchema.TableName = "USR_MM_LIBRARY_SVC_CODES"
            CurrentSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

            LibraryProperty = New CodePropertyInfo
            Dim ServiceCodeDescriptionProperty, ServiceCodeProperty As StringValuePropertyInfo
            With LibraryProperty
                .Name = "Library"
                .ColumnName = "LIBRARY"
                .Type = GetType(CALNENIX.API.Core.AppCode)
                .PropertyType = PropertyTypeEnum.CodeData
                .Caption = "Library"
                .Description = "Library"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Library is the first part of the two-column key; every non-key column below uses
                ' KeyPosition 0.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Public
                ' The Subsystem and Type parameters travel with the code property and qualify
                ' which codes the Library value takes.
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "MM_LIBRARY_NAMES", False))

            End With
            CurrentSchema.Add(LibraryProperty)

            ServiceCodeProperty = New StringValuePropertyInfo
            With ServiceCodeProperty
                .Name = "ServiceCode"
                .ColumnName = "SERVICE_CODE"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.StringData
                .Caption = "Service Code"
                .Description = "Service Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' ServiceCode is the second key column, so a row is identified by the Library and
                ' ServiceCode pair that Fill filters on.
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Public
                ' Service codes are limited to 24 characters.
                .MaxLength = 24

            End With
            CurrentSchema.Add(ServiceCodeProperty)

            EnterOperatorProperty = New StringValuePropertyInfo
            With EnterOperatorProperty
                ' AddedBy is required and limited to 20 characters, yet nothing in this collection
                ' fills it in, so callers must set it.
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.StringData
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20

            End With
            CurrentSchema.Add(EnterOperatorProperty)

            EnterDateProperty = New DateValuePropertyInfo
            With EnterDateProperty
                ' AddedOn is required; CreateNew sets it, so items made through AddNew already
                ' carry a value.
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.StringData
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' DateTime.Now is read once, when the schema is built, so CreateNew sets AddedOn to
                ' the time each record is created.
                .DefaultValue = System.DateTime.Now
            End With
            CurrentSchema.Add(EnterDateProperty)

            ChangeOperatorProperty = New StringValuePropertyInfo
            With ChangeOperatorProperty
                ' The change operator and change date are optional, unlike their "added"
                ' counterparts, because a row may never have been modified.
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.StringData
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20

            End With
            CurrentSchema.Add(ChangeOperatorProperty)

            ChangeDateProperty = New DateValuePropertyInfo
            With ChangeDateProperty
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = PropertyTypeEnum.StringData
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public

            End With
            CurrentSchema.Add(ChangeDateProperty)

            ConcurrencyIdProperty = New LongValuePropertyInfo
            With ConcurrencyIdProperty
                ' ConcurrencyId is required, starts at 0 and may range from 0 up to 999999999999.
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(System.Int64)
                .PropertyType = PropertyTypeEnum.StringData
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0L
                .MaxValue = 999999999999L
            End With
            CurrentSchema.Add(ConcurrencyIdProperty)

            ServiceCodeDescriptionProperty = New StringValuePropertyInfo
            With ServiceCodeDescriptionProperty
                .Name = "ServiceCodeDescription"
                .ColumnName = "SERVICE_CODE_DESCRIPTION"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.StringData
                .Caption = "Service Code Description"
                .Description = "Service Code Description"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' The description is optional and limited to 50 characters.
                .MaxLength = 50
            End With
            CurrentSchema.Add(ServiceCodeDescriptionProperty)

            ' Registers the finished schema with the base, which then holds the column definitions
            ' for this collection.
            Schemas.Add(CurrentSchema)

        End Sub

        '---------------------------------------------------------------------------
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

            Dim Method As System.Reflection.MethodInfo
            ' Describes the item type, not the collection, by resolving the concrete class App
            ' maps to the item interface.
            Dim Type As Type = App.GetAPITypeForInterface(GetType(IUserDefinedMmLibrarySvcCodes))

            ' FlattenHierarchy lets the lookup also find a public static PropertyDescriptors
            ' method inherited from a base class of the item type.
            Method = Type.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or _
                                                           System.Reflection.BindingFlags.Static Or _
                                                           System.Reflection.BindingFlags.FlattenHierarchy)

            If Method Is Nothing Then
                ' With no such method, the standard TypeDescriptor reflection over the item type
                ' supplies the descriptors.
                Return TypeDescriptor.GetProperties(Type)
            Else
                ' The method is static, so it is invoked with no target and no arguments; it must
                ' take no parameters and return a PropertyDescriptorCollection.
                Return CType(Method.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If

        End Function

    End Class


    ''' <summary>
    ''' Single row of the table. Each property forwards to the base Getter and Setter under the same
    ''' name the collection's schema gives the column.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedMmLibrarySvcCodes
        Inherits BusinessObject
        Implements IUserDefinedMmLibrarySvcCodes

        '---------------------------------------------------------------------------
        Public Sub New()


        End Sub

        '---------------------------------------------------------------------------
        Public Sub New(ByVal Container As IBusinessObjectCollection)

            ' Builds an item that belongs to the container but has no DataRow supplied.
            MyBase.New(Container, Nothing)

        End Sub

        '---------------------------------------------------------------------------
        Public Sub New(ByVal Container As IBusinessObjectCollection, _
    ByVal Row As DataRow)

            MyBase.New(Container, Row)

        End Sub

        '---------------------------------------------------------------------------
        Public Sub New(ByVal Schema As ISchema)

            MyBase.New(Schema)

        End Sub

        '---------------------------------------------------------------------------
        Public Sub New(ByVal info As SerializationInfo, _
                    ByVal context As StreamingContext)

            MyBase.New(info, context)

        End Sub

#Region " Long hand Property Definitions "

#Region " Properties "

        '---------------------------------------------------------------------------
        Public Overridable Property Library() As CALNENIX.API.Core.ICode Implements IUserDefinedMmLibrarySvcCodes.Library
            Get

                ' DirectCast requires the stored value to be an ICode or Nothing; anything else
                ' raises an InvalidCastException.
                Return DirectCast(Getter("Library"), ICode)
            End Get
            Set(ByVal Value As CALNENIX.API.Core.ICode)
                Setter("Library", Value)
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Overridable Property LibraryString() As String Implements IUserDefinedMmLibrarySvcCodes.LibraryString
            Get
                ' An unset Library reads as an empty string rather than Nothing, so callers can
                ' compare the result without a null check.
                Dim LibraryCode As ICode = CType(Getter("Library"), ICode)
                If LibraryCode Is Nothing Then
                    Return String.Empty
                Else
                    Return LibraryCode.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' Looks up Value through the List of the current Library code, so Library must
                ' already hold a code before this setter is used.
                Library = Library.List(Value).ToCodeObject
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Overridable Property ServiceCode() As String Implements IUserDefinedMmLibrarySvcCodes.ServiceCode
            Get

                ' Returns Nothing when the underlying value is Nothing.
                Return CType(Getter("ServiceCode"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ServiceCode", Value)
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Overridable Property AddedBy() As String Implements IUserDefinedMmLibrarySvcCodes.AddedBy
            Get

                Return CType(Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Overridable Property AddedOn() As DateTime Implements IUserDefinedMmLibrarySvcCodes.AddedOn
            Get

                ' If Getter yields Nothing, CType turns it into DateTime.MinValue rather than
                ' raising an error.
                Return CType(Getter("AddedOn"), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Setter("AddedOn", Value)
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Overridable Property ChangedBy() As String Implements IUserDefinedMmLibrarySvcCodes.ChangedBy
            Get

                Return CType(Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedMmLibrarySvcCodes.ChangedOn
            Get

                ' An unmodified row with no ChangedOn value reads as DateTime.MinValue when Getter
                ' yields Nothing.
                Return CType(Getter("ChangedOn"), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Setter("ChangedOn", Value)
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Overridable Property ConcurrencyId() As Int64 Implements IUserDefinedMmLibrarySvcCodes.ConcurrencyId
            Get

                ' If Getter yields Nothing, CType returns 0, which matches the schema default for
                ' this column.
                Return CType(Getter("ConcurrencyId"), Int64)
            End Get
            Set(ByVal Value As Int64)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Overridable Property ServiceCodeDescription() As String Implements IUserDefinedMmLibrarySvcCodes.ServiceCodeDescription
            Get

                ' Optional column, so this may return Nothing for rows without a description.
                Return CType(Getter("ServiceCodeDescription"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ServiceCodeDescription", Value)
            End Set
        End Property
        '---------------------------------------------------------------------------

#End Region

#End Region

    End Class

End Namespace

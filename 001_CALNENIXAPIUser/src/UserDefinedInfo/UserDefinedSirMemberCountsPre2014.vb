' Maps the table USR_SIR_MEMBER_COUNTS_PRE_2014 onto a list business object and its row object,
' built on the CALNENIX BusinessObjectCollection and BusinessObject bases. The list sets its
' identity and item types in InitializeClass and describes the eight columns in InitializeSchema.
' Each row property reads and writes through the base Getter and Setter, keyed by the same names
' the schema gives its columns. New rows go through AddNew, which chains CreateNew, Add and Item.
' The concrete list and item types are looked up through
' CALNENIX.Global.App.GetAPITypeForInterface rather than named directly.
Option Explicit On
Option Strict On

Imports System
Imports System.Data
Imports CALNENIX.API
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

#Region "List object"

    ''' <summary>
    ''' Holds the rows and exposes them through the typed IUserDefinedSirMemberCountsPre2014s
    ''' interface; the base collection does the storage.
    ''' </summary>
    <Serializable()>
    Public Class UserDefinedSirMemberCountsPre2014s
        Inherits BusinessObjectCollection
        Implements IUserDefinedSirMemberCountsPre2014s

        ''' <summary>
        ''' Each constructor passes its arguments to the matching base constructor; this one takes
        ''' no arguments and does nothing itself.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Serialization constructor, needed for the Serializable attribute to round-trip the
        ''' collection through the base.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' Sets the name only when it is empty, so a name given earlier is kept. It then resolves
        ''' the list and item types from their interfaces, so this class never names its concrete
        ''' item class directly.
        ''' </summary>
        Protected Overloads Overrides Sub InitializeClass()

            If Me.Name.Length = 0 Then
                Me.Name = "UserDefinedSirMemberCountsPre2014s"
            End If
            Me.CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
            Me._ListInterface = GetType(IUserDefinedSirMemberCountsPre2014s)
            ' The concrete types come from the application's interface-to-type mapping, so a
            ' different registered implementation replaces this one without changes here.
            Me._ListType = CALNENIX.Global.App.GetAPITypeForInterface(Me._ListInterface)
            Me._ItemInterface = GetType(IUserDefinedSirMemberCountsPre2014)
            Me._ItemType = CALNENIX.Global.App.GetAPITypeForInterface(Me._ItemInterface)

        End Sub

        ''' <summary>
        ''' Shadows the base indexer to return the typed interface. Any index outside 0 to Count-1
        ''' returns Nothing instead of throwing; for example, index 3 on a three-row list gives
        ''' Nothing.
        ''' </summary>
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirMemberCountsPre2014 Implements IUserDefinedSirMemberCountsPre2014s.Item
            Get
                ' Both comparisons run because this is And rather than AndAlso, which is harmless
                ' here since neither side has side effects.
                If (nIndex >= 0 And nIndex < Me.Items.Count) Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedSirMemberCountsPre2014)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Returns Count - 1 after the base Add; on an empty list the first Add returns 0. AddNew
        ''' relies on this value as the new row's index.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirMemberCountsPre2014) As Integer Implements IUserDefinedSirMemberCountsPre2014s.Add

            MyBase.Add(DirectCast(Item, IBusinessObject))
            Return Me.Count - 1
        End Function

        ''' <summary>
        ''' Creates a row with AddedOn stamped, appends it, then reads it back through the indexer.
        ''' If the returned index were out of range, the result would be Nothing rather than an
        ''' exception.
        ''' </summary>
        Public Overridable Overloads Function AddNew() As IUserDefinedSirMemberCountsPre2014 Implements IUserDefinedSirMemberCountsPre2014s.AddNew

            Return Me.Item(Me.Add(Me.CreateNew()))
        End Function

        ''' <summary>
        ''' DirectCast throws InvalidCastException if BaseCreateNew yields an object that does not
        ''' implement the item interface.
        ''' </summary>
        Public Shadows Function CreateNew() As IUserDefinedSirMemberCountsPre2014 Implements IUserDefinedSirMemberCountsPre2014s.CreateNew
            Dim NewItem As IUserDefinedSirMemberCountsPre2014 = DirectCast(BaseCreateNew(), IUserDefinedSirMemberCountsPre2014)
            ' Overrides the schema default for AddedOn with the current time, so every row made
            ' here carries its own creation time.
            NewItem.AddedOn = DateTime.Now()
            Return NewItem
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirMemberCountsPre2014) Implements IUserDefinedSirMemberCountsPre2014s.Remove
            MyBase.Remove(DirectCast(Item, IBusinessObject))
        End Sub

        ''' <summary>
        ''' Builds the single schema for this list. Every column's Name must match the string the
        ''' item properties pass to Getter and Setter; renaming one side alone breaks that property.
        ''' The schema is named after the list interface's full name.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim itemSchema As ISchema = New Schema()
            itemSchema.Name = _ListInterface.FullName
            itemSchema.ItemCaption = "SIR Member Counts Historical"
            itemSchema.TableName = "USR_SIR_MEMBER_COUNTS_PRE_2014"
            itemSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            ' Column - TERM
            Dim UserDefinedSirMemberCountsPre2014_Term As StringValuePropertyInfo = New StringValuePropertyInfo()
            With UserDefinedSirMemberCountsPre2014_Term
                .Name = "Term"
                .ColumnName = "TERM"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NormalValue
                .Caption = "Term"
                .Description = "Term"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                ' KeyPosition is 0 on all eight columns, so this schema declares no key column.
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' Term and MemberType both allow up to 8000 characters and are stored as
                ' non-Unicode text.
                .MaxLength = 8000
            End With
            itemSchema.Add(UserDefinedSirMemberCountsPre2014_Term)

            ' Column - MEMBER_TYPE
            Dim UserDefinedSirMemberCountsPre2014_MemberType As StringValuePropertyInfo = New StringValuePropertyInfo()
            With UserDefinedSirMemberCountsPre2014_MemberType
                .Name = "MemberType"
                .ColumnName = "MEMBER_TYPE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NormalValue
                .Caption = "Member Type"
                .Description = "Member Type"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 8000
            End With
            itemSchema.Add(UserDefinedSirMemberCountsPre2014_MemberType)

            ' Column - COUNT
            Dim UserDefinedSirMemberCountsPre2014_Count As IntegerValuePropertyInfo = New IntegerValuePropertyInfo()
            With UserDefinedSirMemberCountsPre2014_Count
                .Name = "Count"
                .ColumnName = "COUNT"
                .Type = GetType(Integer)
                .PropertyType = PropertyTypeEnum.NormalValue
                .Caption = "Count"
                .Description = "Count"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' Count is limited to plus or minus 999,999,999, one digit short of the Int32
                ' maximum.
                .MinValue = -999999999I
                .MaxValue = 999999999I
            End With
            itemSchema.Add(UserDefinedSirMemberCountsPre2014_Count)

            ' Column - ADDOPER
            Dim UserDefinedSirMemberCountsPre2014_AddedBy As StringValuePropertyInfo = New StringValuePropertyInfo()
            With UserDefinedSirMemberCountsPre2014_AddedBy
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NormalValue
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                ' AddedBy, AddedOn and ConcurrencyId are the only required columns; AddedBy holds
                ' at most 20 characters.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 20
            End With
            itemSchema.Add(UserDefinedSirMemberCountsPre2014_AddedBy)

            ' Column - ADDDATE
            Dim UserDefinedSirMemberCountsPre2014_AddedOn As DateValuePropertyInfo = New DateValuePropertyInfo()
            With UserDefinedSirMemberCountsPre2014_AddedOn
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(DateTime)
                .PropertyType = PropertyTypeEnum.NormalValue
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to
                ' the time each row is created.
                .DefaultValue = DateTime.Now()
            End With
            itemSchema.Add(UserDefinedSirMemberCountsPre2014_AddedOn)

            ' Column - MODOPER
            Dim UserDefinedSirMemberCountsPre2014_ChangedBy As StringValuePropertyInfo = New StringValuePropertyInfo()
            With UserDefinedSirMemberCountsPre2014_ChangedBy
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NormalValue
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 20
            End With
            itemSchema.Add(UserDefinedSirMemberCountsPre2014_ChangedBy)

            ' Column - MODDATE
            Dim UserDefinedSirMemberCountsPre2014_ChangedOn As DateValuePropertyInfo = New DateValuePropertyInfo()
            With UserDefinedSirMemberCountsPre2014_ChangedOn
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(DateTime)
                .PropertyType = PropertyTypeEnum.NormalValue
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                ' ChangedBy and ChangedOn are optional, so rows made by CreateNew carry no
                ' modification stamp until one is set.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
            End With
            itemSchema.Add(UserDefinedSirMemberCountsPre2014_ChangedOn)

            ' Column - CONCURRENCY_ID
            Dim UserDefinedSirMemberCountsPre2014_ConcurrencyId As LongValuePropertyInfo = New LongValuePropertyInfo()
            With UserDefinedSirMemberCountsPre2014_ConcurrencyId
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.NormalValue
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' ConcurrencyId starts at 0 and is limited to the range 0 to 999,999,999,999.
                .DefaultValue = 0
                .MinValue = 0L
                .MaxValue = 999999999999L
            End With
            itemSchema.Add(UserDefinedSirMemberCountsPre2014_ConcurrencyId)

            ' The schema takes effect only once added here; columns added to itemSchema after this
            ' line would still change the same object.
            Me.Schemas.Add(itemSchema)
        End Sub

        ''' <summary>
        ''' Gives property descriptors for the item type without needing an instance. Reflection
        ''' searches the resolved type, including inherited members, for a public Shared
        ''' PropertyDescriptors method. If one is found, it is called with no arguments; otherwise
        ''' the descriptors come from TypeDescriptor.GetProperties on that type.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim t As Type = CALNENIX.Global.App.GetAPITypeForInterface(GetType(IUserDefinedSirMemberCountsPre2014)) ' you can't access the DAO trough the interface directly since it is shared
            Dim md As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)
            If md Is Nothing Then
                Return System.ComponentModel.TypeDescriptor.GetProperties(t)
            End If
            Return DirectCast(md.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End Function

    End Class

#End Region

#Region "Item object"

    ''' <summary>
    ''' One row of the table. Each property stores its value in the base object under its schema
    ''' column name, rather than in a field of its own.
    ''' </summary>
    <Serializable()>
    Public Class UserDefinedSirMemberCountsPre2014
        Inherits BusinessObject
        Implements IUserDefinedSirMemberCountsPre2014

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Passes Nothing as the row, so the base object starts without a backing DataRow.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Wraps an existing DataRow belonging to the given container.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' If Getter returns Nothing, CStr passes Nothing through, so Term can read as Nothing
        ''' rather than an empty string.
        ''' </summary>
        Public Overridable Property Term As String Implements IUserDefinedSirMemberCountsPre2014.Term
            Get
                Return CStr(Me.Getter("Term"))
            End Get
            Set(Value As String)
                Me.Setter("Term", Value)
            End Set
        End Property

        Public Overridable Property MemberType As String Implements IUserDefinedSirMemberCountsPre2014.MemberType
            Get
                Return CStr(Me.Getter("MemberType"))
            End Get
            Set(Value As String)
                Me.Setter("MemberType", Value)
            End Set
        End Property

        ''' <summary>
        ''' CInt converts the stored value, so a Nothing from Getter reads as 0 and cannot be told
        ''' apart from a stored zero.
        ''' </summary>
        Public Overridable Property Count As Int32 Implements IUserDefinedSirMemberCountsPre2014.Count
            Get
                Return CInt(Me.Getter("Count"))
            End Get
            Set(Value As Int32)
                Me.Setter("Count", Value)
            End Set
        End Property

        Public Overridable Property AddedBy As String Implements IUserDefinedSirMemberCountsPre2014.AddedBy
            Get
                Return CStr(Me.Getter("AddedBy"))
            End Get
            Set(Value As String)
                Me.Setter("AddedBy", Value)
            End Set
        End Property

        ''' <summary>
        ''' CDate turns a Nothing from Getter into DateTime's default value, not an error.
        ''' </summary>
        Public Overridable Property AddedOn As DateTime Implements IUserDefinedSirMemberCountsPre2014.AddedOn
            Get
                Return CDate(Me.Getter("AddedOn"))
            End Get
            Set(Value As DateTime)
                Me.Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy As String Implements IUserDefinedSirMemberCountsPre2014.ChangedBy
            Get
                Return CStr(Me.Getter("ChangedBy"))
            End Get
            Set(Value As String)
                Me.Setter("ChangedBy", Value)
            End Set
        End Property

        ''' <summary>
        ''' The property type is non-nullable DateTime, so an unset ChangedOn cannot read back as
        ''' Nothing; a Nothing from Getter converts to the default date.
        ''' </summary>
        Public Overridable Property ChangedOn As DateTime Implements IUserDefinedSirMemberCountsPre2014.ChangedOn
            Get
                Return CDate(Me.Getter("ChangedOn"))
            End Get
            Set(Value As DateTime)
                Me.Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' CLng widens the stored value to Int64, matching the Long type the schema declares for
        ''' this column.
        ''' </summary>
        Public Overridable Property ConcurrencyId As Int64 Implements IUserDefinedSirMemberCountsPre2014.ConcurrencyId
            Get
                Return CLng(Me.Getter("ConcurrencyId"))
            End Get
            Set(Value As Int64)
                Me.Setter("ConcurrencyId", Value)
            End Set
        End Property
    End Class

#End Region

End Namespace

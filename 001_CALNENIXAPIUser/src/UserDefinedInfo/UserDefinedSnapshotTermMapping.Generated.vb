' Defines a collection type and an item type for snapshot term mapping records stored in the
' USR_SNAPSHOT_TERM_MAPPING table. The collection sets its name, namespace and list and item
' interfaces in InitializeClass, and looks up the concrete types for those interfaces through
' [Global].App.GetAPITypeForInterface. InitializeSchema then describes the nine columns and
' registers them as one Schema. New items come from CreateNew or AddNew, which stamp AddedOn. The
' item class exposes each column as a property that goes through the base Getter and Setter, keyed
' by the same Name strings the schema uses.
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports System.Runtime.Serialization

Namespace UserDefinedInfo

#Region "Collection Class"

    ''' <summary>
    ''' Typed collection of snapshot term mappings; every member takes or returns the
    ''' IUserDefinedSnapshotTermMapping interface and casts to IBusinessObject for the base
    ''' collection calls.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSnapshotTermMappings
        Inherits BusinessObjectCollection
        Implements IUserDefinedSnapshotTermMappings

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Passes the organisation and organisation unit identifiers straight to the base
        ''' collection; this class stores nothing of its own.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

            MyBase.New(OrgId, OrgUnitId)

        End Sub

        ''' <summary>
        ''' Creates the collection under a name and a parent business object, both handled by the
        ''' base class.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)

            MyBase.New(Name, ParentObject)

        End Sub

        ''' <summary>
        ''' Lets the runtime rebuild the collection on deserialization, handing the stored state to
        ''' the base constructor.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region


        ''' <summary>
        ''' Fills in the class-level settings the rest of this class relies on. InitializeSchema
        ''' reads _ListInterface.FullName, so _ListInterface must be set before the schema is built.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' The default name is applied only when Name is empty, so a name that is already set
            ' is kept.
            If (Me.Name.Length = 0) Then
                Me.Name = "UserDefinedSnapshotTermMappings"
            End If

            Me.CALNENIXNamespace = Enumerations.NamespaceEnum.User

            Me._ListInterface = GetType(IUserDefinedSnapshotTermMappings)


            ' The concrete list type is resolved from the interface at run time rather than fixed
            ' to this class, so the application decides which type stands behind the interface.
            Me._ListType = [Global].App.GetAPITypeForInterface(_ListInterface)

            Me._ItemInterface = GetType(IUserDefinedSnapshotTermMapping)

            ' The item type is resolved the same way; it decides what kind of object the
            ' collection produces for new entries.
            Me._ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

        End Sub

        ''' <summary>
        ''' Index-based access that returns Nothing instead of throwing when the index is out of
        ''' range; with three items, indexes -1 and 3 both give Nothing, while 0 to 2 return the
        ''' stored item cast to the interface.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSnapshotTermMapping Implements IUserDefinedSnapshotTermMappings.Item
            Get
                If (nIndex >= 0 And nIndex < Me.Items.Count) Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedSnapshotTermMapping)
                Else
                    Return Nothing
                End If
            End Get
        End Property
        ''' <summary>
        ''' Appends through the base collection and returns Count - 1 as the new item's index,
        ''' treating it as the last entry; the first add to an empty collection returns 0.
        ''' </summary>
        Public Overridable Function Add(ByVal Item As IUserDefinedSnapshotTermMapping) As Integer Implements IUserDefinedSnapshotTermMappings.Add

            MyBase.Add(CType(Item, IBusinessObject))

            Return Count - 1

        End Function
        ''' <summary>
        ''' Chains CreateNew, Add and Item, so the caller gets back the object now held at the
        ''' returned index.
        ''' </summary>
        Public Overridable Function AddNew() As IUserDefinedSnapshotTermMapping Implements IUserDefinedSnapshotTermMappings.AddNew
            Return Me.Item(Me.Add(CreateNew()))
        End Function

        ''' <summary>
        ''' Builds an item through the base factory and sets AddedOn to the current time, but does
        ''' not add it to the collection; use AddNew or Add for that.
        ''' </summary>
        Public Function CreateNew() As IUserDefinedSnapshotTermMapping Implements IUserDefinedSnapshotTermMappings.CreateNew
            ' The base factory's result is converted implicitly to the item interface, so it must
            ' produce an object that implements IUserDefinedSnapshotTermMapping.
            Dim oItem As IUserDefinedSnapshotTermMapping = MyBase.BaseCreateNew()
            oItem.AddedOn = Date.Now
            Return oItem
        End Function

        ''' <summary>
        ''' Casts to IBusinessObject and removes through the base collection.
        ''' </summary>
        Public Overridable Sub Remove(ByVal Item As IUserDefinedSnapshotTermMapping) Implements IUserDefinedSnapshotTermMappings.Remove
            MyBase.Remove(CType(Item, IBusinessObject))
        End Sub

        ''' <summary>
        ''' Describes each column once: the property Name used by the item's Getter and Setter, the
        ''' database ColumnName, type, caption, required flag and limits.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            Dim oSchema As ISchema
            Dim oAddedByProperty As StringValuePropertyInfo
            Dim oAddedOnProperty As DateValuePropertyInfo
            Dim oChangedByProperty As StringValuePropertyInfo
            Dim oChangedOnProperty As DateValuePropertyInfo
            Dim oConcurrencyIdProperty As LongValuePropertyInfo
            Dim oSnapshotMonthProperty As IntegerValuePropertyInfo
            Dim oSnapshotYearProperty As IntegerValuePropertyInfo
            Dim oTermAbbreviatedProperty As StringValuePropertyInfo
            Dim oTermProperty As StringValuePropertyInfo

            oSchema = New Schema
            ' The schema is named after the list interface's full type name, which links it to
            ' this collection type.
            oSchema.Name = Me._ListInterface.FullName
            oSchema.ItemCaption = "Snapshot Term Mapping"
            oSchema.TableName = "USR_SNAPSHOT_TERM_MAPPING"
            oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            'SnapshotYear
            oSnapshotYearProperty = New IntegerValuePropertyInfo
            ' SnapshotYear is an Int32 property that defaults to 0 and is limited to -32768
            ' through 32767, so a year such as 2024 falls inside the range.
            With oSnapshotYearProperty
                .Name = "SnapshotYear"
                .ColumnName = "SNAPSHOT_YEAR"
                .Type = GetType(System.Int32)
                .PropertyType = Enumerations.PropertyTypeEnum.Designed
                .Caption = "Snapshot Year"
                .Description = "Snapshot Year"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = 0
                .MinValue = -32768
                .MaxValue = 32767
            End With
            oSchema.Add(oSnapshotYearProperty)

            'SnapshotMonth
            oSnapshotMonthProperty = New IntegerValuePropertyInfo
            ' SnapshotMonth uses the same 0 default and the same -32768 to 32767 limits as
            ' SnapshotYear, so this schema entry does not restrict it to 1 through 12.
            With oSnapshotMonthProperty
                .Name = "SnapshotMonth"
                .ColumnName = "SNAPSHOT_MONTH"
                .Type = GetType(System.Int32)
                .PropertyType = Enumerations.PropertyTypeEnum.Designed
                .Caption = "Snapshot Month"
                .Description = "Snapshot Month"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = 0
                .MinValue = -32768
                .MaxValue = 32767
            End With
            oSchema.Add(oSnapshotMonthProperty)

            'Term
            oTermProperty = New StringValuePropertyInfo
            ' Term is an optional string limited to 8000 characters.
            With oTermProperty
                .Name = "Term"
                .ColumnName = "TERM"
                .Type = GetType(System.String)
                .PropertyType = Enumerations.PropertyTypeEnum.Designed
                .Caption = "Term"
                .Description = "Term"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 8000
            End With
            oSchema.Add(oTermProperty)

            'TermAbbreviated
            oTermAbbreviatedProperty = New StringValuePropertyInfo
            ' TermAbbreviated has the same optional 8000-character limit as Term.
            With oTermAbbreviatedProperty
                .Name = "TermAbbreviated"
                .ColumnName = "TERM_ABBREVIATED"
                .Type = GetType(System.String)
                .PropertyType = Enumerations.PropertyTypeEnum.Designed
                .Caption = "Term Abbreviated"
                .Description = "Term Abbreviated"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 8000
            End With
            oSchema.Add(oTermAbbreviatedProperty)

            'AddedBy
            oAddedByProperty = New StringValuePropertyInfo
            ' AddedBy is required, maps to column ADDOPER and is limited to 20 characters;
            ' CreateNew does not fill it, so it must be set before a required-field check passes.
            With oAddedByProperty
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(System.String)
                .PropertyType = Enumerations.PropertyTypeEnum.Designed
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 20
            End With
            oSchema.Add(oAddedByProperty)

            'AddedOn
            oAddedOnProperty = New DateValuePropertyInfo
            ' AddedOn is required and maps to ADDDATE; CreateNew also assigns it directly on every
            ' new item.
            With oAddedOnProperty
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = Enumerations.PropertyTypeEnum.Designed
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to the
                ' moment each record is created.
                .DefaultValue = Date.Now
            End With
            oSchema.Add(oAddedOnProperty)

            'ChangedBy
            oChangedByProperty = New StringValuePropertyInfo
            ' ChangedBy maps to MODOPER with the same 20-character limit as AddedBy, but it is
            ' optional.
            With oChangedByProperty
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(System.String)
                .PropertyType = Enumerations.PropertyTypeEnum.Designed
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                .MaxLength = 20
            End With
            oSchema.Add(oChangedByProperty)

            'ChangedOn
            oChangedOnProperty = New DateValuePropertyInfo
            ' ChangedOn maps to MODDATE and is optional, with no default value.
            With oChangedOnProperty
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = Enumerations.PropertyTypeEnum.Designed
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
            End With
            oSchema.Add(oChangedOnProperty)

            'ConcurrencyId
            oConcurrencyIdProperty = New LongValuePropertyInfo
            ' ConcurrencyId is a required Int64 that defaults to 0 and is limited to 0 through
            ' 999999999999.
            With oConcurrencyIdProperty
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(System.Int64)
                .PropertyType = Enumerations.PropertyTypeEnum.Designed
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.ReadWrite
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            oSchema.Add(oConcurrencyIdProperty)

            ' Registers the finished schema on the collection; a column that is not added to
            ' oSchema before this point is not part of the schema.
            Me.Schemas.Add(oSchema)

        End Sub

        ''' <summary>
        ''' Returns property descriptors for the concrete item type that the application maps to
        ''' IUserDefinedSnapshotTermMapping.
        ''' </summary>
        Public Overloads Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim t As Type
            t = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSnapshotTermMapping))

            ' Looks for a public static PropertyDescriptors method on that type; FlattenHierarchy
            ' also finds one that the type inherits from a base class.
            Dim pi As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)

            ' When no such method exists, it falls back to the standard TypeDescriptor properties
            ' of the type.
            If pi Is Nothing Then
                Return TypeDescriptor.GetProperties(t)
            Else
                ' Invokes the static method with no instance and no arguments; the Object result
                ' is converted implicitly to PropertyDescriptorCollection.
                Return pi.Invoke(Nothing, Nothing)
            End If
        End Function

    End Class

#End Region

#Region "Business Object Class"

    ''' <summary>
    ''' A single snapshot term mapping; all field storage belongs to the base BusinessObject, which
    ''' this class reaches through string-keyed Getter and Setter calls.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedSnapshotTermMapping
        Inherits BusinessObject
        Implements IUserDefinedSnapshotTermMapping

#Region "Constructors"

        Public Sub New()

            MyBase.New()

        End Sub

        ''' <summary>
        ''' Creates an item inside a container with no data row, passing Nothing for the row.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)

            MyBase.New(Container, Nothing)

        End Sub

        ''' <summary>
        ''' Creates an item inside a container, backed by an existing DataRow.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)

            MyBase.New(Container, Row)

        End Sub

        ''' <summary>
        ''' Creates an item directly from a schema, without a container.
        ''' </summary>
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)

            MyBase.New(Schema)

        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

        ''' <summary>
        ''' The key string in each Getter and Setter must match a Name set in InitializeSchema; the
        ''' Getter result is converted implicitly to the property type.
        ''' </summary>
        Public Overridable Shadows Property SnapshotYear() As Integer Implements IUserDefinedSnapshotTermMapping.SnapshotYear
            Get
                Return Getter("SnapshotYear")
            End Get
            Set(ByVal Value As Integer)
                Setter("SnapshotYear", Value)
            End Set
        End Property
        Public Overridable Shadows Property SnapshotMonth() As Integer Implements IUserDefinedSnapshotTermMapping.SnapshotMonth
            Get
                Return Getter("SnapshotMonth")
            End Get
            Set(ByVal Value As Integer)
                Setter("SnapshotMonth", Value)
            End Set
        End Property
        Public Overridable Shadows Property Term() As String Implements IUserDefinedSnapshotTermMapping.Term
            Get
                Return Getter("Term")
            End Get
            Set(ByVal Value As String)
                Setter("Term", Value)
            End Set
        End Property
        Public Overridable Shadows Property TermAbbreviated() As String Implements IUserDefinedSnapshotTermMapping.TermAbbreviated
            Get
                Return Getter("TermAbbreviated")
            End Get
            Set(ByVal Value As String)
                Setter("TermAbbreviated", Value)
            End Set
        End Property
        Public Overridable Shadows Property AddedBy() As String Implements IUserDefinedSnapshotTermMapping.AddedBy
            Get
                Return Getter("AddedBy")
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property
        Public Overridable Shadows Property AddedOn() As System.DateTime Implements IUserDefinedSnapshotTermMapping.AddedOn
            Get
                Return Getter("AddedOn")
            End Get
            Set(ByVal Value As System.DateTime)
                Setter("AddedOn", Value)
            End Set
        End Property
        Public Overridable Shadows Property ChangedBy() As String Implements IUserDefinedSnapshotTermMapping.ChangedBy
            Get
                Return Getter("ChangedBy")
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property
        Public Overridable Shadows Property ChangedOn() As System.DateTime Implements IUserDefinedSnapshotTermMapping.ChangedOn
            Get
                Return Getter("ChangedOn")
            End Get
            Set(ByVal Value As System.DateTime)
                Setter("ChangedOn", Value)
            End Set
        End Property
        ''' <summary>
        ''' ConcurrencyId is a Long in this class, which matches the Int64 type and the 0 to
        ''' 999999999999 range declared in the schema.
        ''' </summary>
        Public Overridable Shadows Property ConcurrencyId() As Long Implements IUserDefinedSnapshotTermMapping.ConcurrencyId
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

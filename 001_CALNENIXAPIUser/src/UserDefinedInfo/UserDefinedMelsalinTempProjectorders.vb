' Holds and loads the item objects for one table and supplies the metadata that maps their
' properties to columns. InitializeClass names the list, sets the User namespace and resolves the
' list and item types from their interfaces through App. InitializeSchema relies on the list
' interface set there and builds one schema of nine columns with a three-part key. Fill narrows
' the shared Filter to one key and hands the loading to the base class. AddNew chains CreateNew,
' Add and the index accessor, so one call creates a time-stamped item, appends it and returns it.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

    <Serializable()> _
    Public Class UserDefinedMelsalinTempProjectorders
        Inherits CALNENIX.API.Core.BusinessObjectCollection
        Implements IUserDefinedMelsalinTempProjectorders

#Region "Constructors"
        ''' <summary>
        ''' Every constructor forwards to the base unchanged; naming and schema setup happen in the
        ''' overridden InitializeClass and InitializeSchema.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(OrgId As String, OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Used when this list hangs off a parent object under the given name; a non-empty name
        ''' here is kept by InitializeClass.
        ''' </summary>
        Public Sub New(Name As String, ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        Protected Overrides Sub InitializeClass()
            ' Only fills in a default name when none was supplied, so a name passed through the
            ' Name/ParentObject constructor is not overwritten.
            If (Me.Name.Length = 0) Then
                Me.Name = "UserDefinedMelsalinTempProjectorders"
            End If

            Me.CALNENIXNamespace = NamespaceEnum.User

            _ListInterface = GetType(IUserDefinedMelsalinTempProjectorders)
            ' The concrete list type is looked up through the interface, so it may be a different
            ' class than this one if App maps the interface elsewhere.
            _ListType = App.GetAPITypeForInterface(_ListInterface)

            _ItemInterface = GetType(IUserDefinedMelsalinTempProjectorder)
            ' The item type is resolved the same way; items created by the base are expected to be
            ' of this mapped type.
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#End Region

#Region "Item Accessor"
        ''' <summary>
        ''' Shadows the base indexer to return the typed interface and to tolerate bad indexes.
        ''' </summary>
        Default Public Shadows ReadOnly Property Item(nIndex As Integer) As IUserDefinedMelsalinTempProjectorder _
                            Implements IUserDefinedMelsalinTempProjectorders.Item
            Get
                ' Out-of-range indexes give Nothing instead of an exception: with three items,
                ' indexes 3 and -1 both return Nothing, while 0 to 2 return items.
                If ((nIndex >= 0) And (nIndex < Me.Items.Count)) Then
                    Return MyBase.Item(nIndex)
                End If
                Return Nothing
            End Get
        End Property
#End Region

#Region "Fill"
        ''' <summary>
        ''' Loads the rows matching one full key (RunId, OrderNumber, OrderLineNumber), the three
        ''' columns given KeyPosition 1 to 3 in InitializeSchema.
        ''' </summary>
        Public Overridable Shadows Sub Fill(RunId As String, OrderNumber As String, OrderLineNumber As Decimal) _
                    Implements IUserDefinedMelsalinTempProjectorders.Fill

            ' Setup the filter
            Filter.Reset()
            ' The filter is reset first so that conditions left from an earlier Fill do not
            ' combine with this key.
            Filter.Add("RunId", RunId)
            Filter.Add("OrderNumber", OrderNumber)
            ' The filter takes text, so the decimal is converted with CStr, which formats it using
            ' the current culture; for example 10D becomes "10".
            Filter.Add("OrderLineNumber", CStr(OrderLineNumber))

            ' Call mybase to finish the job
            MyBase.Fill()
        End Sub
#End Region

#Region "Add"
        ''' <summary>
        ''' Returns the new item's position, assuming the base appends at the end: on an empty list
        ''' Count becomes 1 after the add and 0 is returned.
        ''' </summary>
        Public Overridable Shadows Function Add(Item As IUserDefinedMelsalinTempProjectorder) As Integer _
                    Implements IUserDefinedMelsalinTempProjectorders.Add

            ' Add the Object to the Collection
            MyBase.Add(Item)

            ' Return the index of the newly added object
            Return Me.Count - 1
        End Function

        Public Overridable Shadows Function [AddNew]() As IUserDefinedMelsalinTempProjectorder _
                    Implements IUserDefinedMelsalinTempProjectorders.AddNew

            ' Creates the item, appends it, then reads it back through the indexer with the index
            ' that Add returned, so the caller gets the item that is now in the list.
            Return Me(Me.Add(Me.CreateNew()))
        End Function
#End Region

#Region "Create New"
        ''' <summary>
        ''' Creates an item through the base without adding it to this list; call Add or use AddNew
        ''' to append it.
        ''' </summary>
        Public Overloads Function CreateNew() As IUserDefinedMelsalinTempProjectorder _
                    Implements IUserDefinedMelsalinTempProjectorders.CreateNew

            ' The base result is converted to the item interface, so an object that does not
            ' implement it raises an InvalidCastException here.
            Dim NewItem As IUserDefinedMelsalinTempProjectorder = MyBase.BaseCreateNew()
            ' Stamps the creation time on each new item explicitly, so the value reflects when
            ' this call ran.
            NewItem.AddedOn = Date.Now
            Return NewItem
        End Function
#End Region

#Region "Remove"
        Public Overridable Shadows Sub Remove(item As IUserDefinedMelsalinTempProjectorder) _
                    Implements IUserDefinedMelsalinTempProjectorders.Remove

            ' Delegates to the base; the typed parameter only narrows what callers may pass.
            MyBase.Remove(item)
        End Sub
#End Region

#Region "Schema and Metadata"
        ''' <summary>
        ''' Builds the column metadata for USR_MELSALIN_TEMP_PROJECTORDER. RunId, OrderNumber and
        ''' OrderLineNumber form the key in KeyPosition order 1 to 3; every other column has
        ''' KeyPosition 0 and is not part of the key.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            ' Uses _ListInterface, so InitializeClass must already have run; otherwise
            ' _ListInterface.FullName would fail on Nothing.
            Dim s As New Schema()

            ' The name of the Schema
            s.Name = _ListInterface.FullName

            ' Use a more appropriate caption for the schema, instead of using the interface name.
            s.ItemCaption = "Melsalin Temp Project Order"

            ' the name of the table
            s.TableName = "USR_MELSALIN_TEMP_PROJECTORDER"

            'define the scheme type
            s.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            ' Each column follows the same pattern: a typed property info carrying the property
            ' Name, which links it to the item's getter and setter, plus the database ColumnName
            ' and limits.
            Dim RunId = New StringValuePropertyInfo

            With RunId
                .Name = "RunId"
                .ColumnName = "RUN_ID"
                .Type = GetType(System.String)
                .PropertyType = _
                    CALNENIX.Enumerations.PropertyTypeEnum.RegularProperty
                .Caption = "Run Id"
                .Description = "Run Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' First part of the three-part key; together with KeyPosition 2 and 3 below, this
                ' is the key that Fill filters on.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.ReadOnly


                ' Run ids may be up to 8000 characters, while the order number below allows only
                ' 10 and the operator names allow 20.
                .MaxLength = 8000

            End With

            s.Add(RunId)

            Dim OrderNumber = New StringValuePropertyInfo

            With OrderNumber
                .Name = "OrderNumber"
                .ColumnName = "ORDER_NO"
                .Type = GetType(System.String)
                .PropertyType = _
                    CALNENIX.Enumerations.PropertyTypeEnum.RegularProperty
                .Caption = "Order No"
                .Description = "Order No"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.ReadOnly


                .MaxLength = 10

            End With

            s.Add(OrderNumber)

            Dim OrderLineNumber = New DecimalValuePropertyInfo

            With OrderLineNumber
                .Name = "OrderLineNumber"
                .ColumnName = "ORDER_LINE_NO"
                .Type = GetType(System.Decimal)
                .PropertyType = _
                    CALNENIX.Enumerations.PropertyTypeEnum.RegularProperty
                .Caption = "Order Line No"
                .Description = "Order Line No"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = AccessModifiers.ReadOnly

                .DefaultValue = 0

                ' The allowed range is symmetric, 18 nines in each direction, so negative line
                ' numbers pass this check.
                .MinValue = -999999999999999999D
                .MaxValue = 999999999999999999D

            End With

            s.Add(OrderLineNumber)

            Dim AddedBy = New StringValuePropertyInfo

            With AddedBy
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(System.String)
                .PropertyType = _
                    CALNENIX.Enumerations.PropertyTypeEnum.RegularProperty
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition 0 marks this and every later column as outside the key.
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadOnly


                .MaxLength = 20

            End With

            s.Add(AddedBy)

            Dim AddedOn = New DateValuePropertyInfo

            With AddedOn
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = _
                    CALNENIX.Enumerations.PropertyTypeEnum.RegularProperty
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadOnly

                ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to
                ' the time each row is created.
                .DefaultValue = Date.Now

            End With

            s.Add(AddedOn)

            ' ChangedBy and ChangedOn are the only audit columns with IsRequired False, so a newly
            ' added row may leave them empty.
            Dim ChangedBy = New StringValuePropertyInfo

            With ChangedBy
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(System.String)
                .PropertyType = _
                    CALNENIX.Enumerations.PropertyTypeEnum.RegularProperty
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadOnly


                .MaxLength = 20

            End With

            s.Add(ChangedBy)

            ' Unlike AddedOn, this date column sets no default value.
            Dim ChangedOn = New DateValuePropertyInfo

            With ChangedOn
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = _
                    CALNENIX.Enumerations.PropertyTypeEnum.RegularProperty
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadOnly


            End With

            s.Add(ChangedOn)

            ' Required, but the default of 0 already satisfies the requirement for a new item.
            Dim ConcurrencyId = New LongValuePropertyInfo

            With ConcurrencyId
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(System.Int64)
                .PropertyType = _
                    CALNENIX.Enumerations.PropertyTypeEnum.RegularProperty
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadOnly

                .DefaultValue = 0

                ' Values must lie between 0 and 999999999999 (twelve nines); negative numbers are
                ' outside the range.
                .MinValue = 0L
                .MaxValue = 999999999999L

            End With

            s.Add(ConcurrencyId)

            ' Optional and defaulting to 0, with the same twelve-digit range as ConcurrencyId.
            Dim ProjectId = New LongValuePropertyInfo

            With ProjectId
                .Name = "ProjectId"
                .ColumnName = "PROJECT_ID"
                .Type = GetType(System.Int64)
                .PropertyType = _
                    CALNENIX.Enumerations.PropertyTypeEnum.RegularProperty
                .Caption = "Project Id"
                .Description = "Project Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadOnly

                .DefaultValue = 0

                .MinValue = 0L
                .MaxValue = 999999999999L

            End With

            s.Add(ProjectId)

            ' add Metadata
            Schemas.Add(s)

        End Sub

#End Region

#Region "PropertyDescriptors"
        ''' <summary>
        ''' This method is intended to be called by Visual Studio in order to support design time data binding.
        ''' </summary>
        ''' <returns>PropertyDescriptorCollection</returns>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            ' get the type object for this interface
            Dim aType As System.Type
            ' The lookup goes through the interface, so it finds the mapped item type, not
            ' necessarily UserDefinedMelsalinTempProjectorder.
            aType = App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinTempProjectorder))
            ' load the metadata
            Dim info As System.Reflection.MethodInfo = aType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
            ' When the mapped item type, including anything it inherits, has no public static
            ' PropertyDescriptors method, the descriptors come from plain reflection over its
            ' properties.
            If info Is Nothing Then
                Return System.ComponentModel.TypeDescriptor.GetProperties(aType)
            Else
                ' The method is static, so it is invoked with no target and no arguments, and its
                ' result is cast to the expected collection type.
                Return CType(info.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function
#End Region

    End Class

End Namespace

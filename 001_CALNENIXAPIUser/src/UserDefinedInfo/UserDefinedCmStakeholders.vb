' Holds a typed collection of change stakeholder items, describes the table they are stored in,
' and loads them by their two-part key. InitializeClass sets the collection name and resolves the
' concrete list and item types from their interfaces through [Global].App. InitializeSchema builds
' one schema whose property entries map each stakeholder property to a column of
' USR_CM_STAKEHOLDER, with ChangeId and Stakeholder as the key. Fill(ChangeId, Stakeholder)
' replaces the collection's Filter with both key values before calling the base Fill. AddNew
' chains CreateNew, Add and the index-checked Item, and PropertyDescriptors defers to the concrete
' item type when it supplies its own descriptors.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

#Region "UserDefinedCmStakeholders"
''' <summary>
''' Represents a collection of <see cref="UserDefinedCmStakeholder"/> child objects
''' </summary>
<Serializable()> _
Public Class UserDefinedCmStakeholders
    Inherits BusinessObjectCollection
    Implements IUserDefinedCmStakeholders

#Region "Constructor"
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
#End Region

    'initialize the collection class with important information
    Protected Overrides Sub InitializeClass()
        ' A Name that is already set, for example through the Name and ParentObject constructor,
        ' is kept; only an empty name falls back to the class default.
        If Name.Length = 0 Then Name = "UserDefinedCmStakeholders"
        CALNENIXNamespace = NamespaceEnum.User_UserDefinedInfo
        _ListInterface = GetType(IUserDefinedCmStakeholders)
        ' The list type is looked up from the interface, so whatever concrete type the application
        ' registers for IUserDefinedCmStakeholders is used, not necessarily this class.
        _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedCmStakeholder)
        ' The item type is resolved the same way, from IUserDefinedCmStakeholder.
        _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCmStakeholder Implements IUserDefinedCmStakeholders.Item
        Get
            ' An index outside 0 to Count - 1 yields Nothing instead of an exception; with three
            ' items, indexes 0, 1 and 2 return items while -1 or 3 return Nothing.
            If nIndex >= 0 And nIndex < Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedCmStakeholder)
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public Overridable Overloads Sub Fill(ByVal ChangeId As Long, ByVal Stakeholder As String) Implements IUserDefinedCmStakeholders.Fill
        ' Clearing the filter first keeps conditions from an earlier Fill from combining with the
        ' new key values.
        Me.Filter.Reset()
        ' The filter takes strings, so the Long key is converted with CStr; a ChangeId of 42 is
        ' added as "42".
        Me.Filter.Add("ChangeId", CStr(ChangeId))
        Me.Filter.Add("Stakeholder", Stakeholder)
        ' The parameterless base Fill loads the collection using the filter set just above.
        Me.Fill()
    End Sub
    ''' <summary>
    ''' Adds a new object of type <see cref="IUserDefinedCmStakeholder">IUserDefinedCmStakeholder</see> to the collection
    ''' </summary>
    ''' <param name="Item">A reference to the object added</param>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCmStakeholder) As Integer Implements IUserDefinedCmStakeholders.Add
        MyBase.Add(Item)
        ' The new item's index is taken as Count - 1, the last position after the base Add; AddNew
        ' relies on this index to return the item it just added.
        Return Count - 1
    End Function
    Public Overridable Overloads Function AddNew() As IUserDefinedCmStakeholder Implements IUserDefinedCmStakeholders.AddNew
        ' With two items present, Add returns 2 and Item(2) hands back the newly created
        ' stakeholder through its interface.
        Return Item(Add(CreateNew()))
    End Function

    Public Overloads Function CreateNew() As IUserDefinedCmStakeholder Implements IUserDefinedCmStakeholders.CreateNew
        Dim oItem As IUserDefinedCmStakeholder = CType(BaseCreateNew(), IUserDefinedCmStakeholder)
        ' Each new item gets the current local time as AddedOn at the moment it is created.
        oItem.AddedOn = Date.Now
        Return oItem
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCmStakeholder) Implements IUserDefinedCmStakeholders.Remove
        Call MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' The composite primary key is ChangeId at key position 1 followed by Stakeholder at key
    ''' position 2.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        'Table: USR_CM_STAKEHOLDER, Primary Key: ["CHANGE_ID","STAKEHOLDER"]
        Dim oSchema As ISchema = New Schema()

        oSchema.Name = _ListInterface.FullName
        oSchema.ItemCaption = "Change Stakeholder"
        oSchema.TableName = "USR_CM_STAKEHOLDER"
        oSchema.DatabaseObjectType = 0

        Dim oProperty As LongValuePropertyInfo


        '<property name="ChangeId" column="CHANGE_ID" type="long" caption="Change Id" description="Change Id" is-value-type="yes" is-required="yes" length="12" unicode="no" key-position="1" access-modifier="readwrite" control-number="no" default-value="0" min-value="0" max-value="999999999999"/>
        oProperty = New LongValuePropertyInfo()
        With oProperty
            .Name = "ChangeId"
            .ColumnName = "CHANGE_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.DatabaseProperty
            .Caption = "Change Id"
            .Description = "Change Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' ChangeId is the first part of the composite key.
            .KeyPosition = 1
            .AccessModifier = AccessModifiers.ReadWrite
            'Numeric
            .DefaultValue = 0
            .MinValue = 0
            ' The range 0 to 999999999999 allows at most twelve digits, matching the length of 12
            ' in the property description above.
            .MaxValue = 999999999999
        End With
        oSchema.Add(oProperty)

        '<property name="Stakeholder" column="STAKEHOLDER" type="string" caption="Stakeholder" description="Stakeholder" is-value-type="yes" is-required="yes" length="20" unicode="no" key-position="2" access-modifier="readwrite"/>
        Dim oStringProperty As StringValuePropertyInfo
        oStringProperty = New StringValuePropertyInfo()
        With oStringProperty
            .Name = "Stakeholder"
            .ColumnName = "STAKEHOLDER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DatabaseProperty
            .Caption = "Stakeholder"
            .Description = "Stakeholder"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' Stakeholder is the second part of the composite key, so one change can list several
            ' stakeholders but each stakeholder only once.
            .KeyPosition = 2
            .AccessModifier = AccessModifiers.ReadWrite

            'String
            .MaxLength = 20
        End With
        oSchema.Add(oStringProperty)


        ' <property name="StakeholderType" column="STAKEHOLDER_TYPE" type="string" caption="Stakeholder Type" description="Stakeholder Type" is-value-type="yes" is-required="no" length="20" unicode="no" key-position="0" access-modifier="readwrite">
        '	<parameter name="Subsystem" value="USR"/>
        '	<parameter name="Type" value="CM_STAKEHOLDER_TYPE"/>
        '</property>
        Dim oCodeProperty As CodePropertyInfo
        oCodeProperty = New CodePropertyInfo()
        With oCodeProperty
            .Name = "StakeholderType"
            .ColumnName = "STAKEHOLDER_TYPE"
            ' Stakeholder type is stored as a code object rather than plain text, and the
            ' Subsystem and Type parameters below name the code list it is drawn from.
            .Type = GetType(AppCode)
            .PropertyType = PropertyTypeEnum.Code
            .Caption = "Stakeholder Type"
            .Description = "Stakeholder Type"
            .IsValueType = True
            ' The type is optional, so StakeholderType can be Nothing; the item's
            ' StakeholderTypeString returns an empty string in that case.
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite

            'Code

            .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
            .Parameters.Add(New CodeParameter("Type", "CM_STAKEHOLDER_TYPE", False))

        End With
        oSchema.Add(oCodeProperty)


        '<property name="Notes" column="NOTES" type="string" caption="Notes" description="Notes" is-value-type="yes" is-required="no" length="255" unicode="no" key-position="0" access-modifier="readwrite"/>
        oStringProperty = New StringValuePropertyInfo()
        With oStringProperty
            .Name = "Notes"
            .ColumnName = "NOTES"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DatabaseProperty
            .Caption = "Notes"
            .Description = "Notes"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite

            'String
            .MaxLength = 255
        End With
        oSchema.Add(oStringProperty)

        '<property name="AddedBy" column="ADDOPER" type="string" caption="Added By" description="Added By" is-value-type="yes" is-required="yes" length="20" unicode="no" key-position="0" access-modifier="readwrite"/>
        Dim oAddedByProperty As StringValuePropertyInfo
        oAddedByProperty = New StringValuePropertyInfo()
        With oAddedByProperty
            .Name = "AddedBy"
            .ColumnName = "ADDOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DatabaseProperty
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            ' AddedBy is required, but CreateNew only fills AddedOn, so a caller has to set
            ' AddedBy on each new item.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite

            'String
            .MaxLength = 20
        End With
        oSchema.Add(oAddedByProperty)

        '<property name="AddedOn" column="ADDDATE" type="date" caption="Added On" description="Added On" is-value-type="yes" is-required="yes" length="" unicode="no" key-position="0" access-modifier="readwrite" control-number="no" default-value="0" min-value="10" max-value="100"/>
        Dim oAddedOnProperty As DateValuePropertyInfo
        oAddedOnProperty = New DateValuePropertyInfo()
        With oAddedOnProperty
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(Date)
            .PropertyType = PropertyTypeEnum.DatabaseProperty
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite

            'DateValueProperty
            .DefaultValue = Date.Now
        End With
        oSchema.Add(oAddedOnProperty)

        '<property name="ChangedBy" column="MODOPER" type="string" caption="Modified By" description="Modified By" is-value-type="yes" is-required="no" length="20" unicode="no" key-position="0" access-modifier="readwrite"/>
        Dim oChangedByProperty As StringValuePropertyInfo
        oChangedByProperty = New StringValuePropertyInfo()
        With oChangedByProperty
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DatabaseProperty
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite

            'String
            .MaxLength = 20
        End With
        oSchema.Add(oChangedByProperty)

        '<property name="ChangedOn" column="MODDATE" type="date" caption="Modified On" description="Modified On" is-value-type="yes" is-required="no" length="" unicode="no" key-position="0" access-modifier="readwrite" control-number="no" default-value="0" min-value="10" max-value="100"/>
        Dim oChangedOnProperty As DateValuePropertyInfo
        oChangedOnProperty = New DateValuePropertyInfo()
        With oChangedOnProperty
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(Date)
            .PropertyType = PropertyTypeEnum.DatabaseProperty
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            ' Unlike AddedOn, ChangedOn has no default value and is not required, so it can stay
            ' empty until the item is first modified.
            .AccessModifier = AccessModifiers.ReadWrite
        End With
        oSchema.Add(oChangedOnProperty)

        '<property name="ConcurrencyId" column="CONCURRENCY_ID" type="long" caption="Concurrency Id" description="Concurrency Id" is-value-type="yes" is-required="yes" length="12" unicode="no" key-position="0" access-modifier="readwrite" control-number="no" default-value="0" min-value="0" max-value="999999999999"/>
        Dim oVersionProperty As LongValuePropertyInfo
        oVersionProperty = New LongValuePropertyInfo()
        With oVersionProperty
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.DatabaseProperty
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            'Numeric
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        oSchema.Add(oVersionProperty)


        ' All properties are collected in a single schema, which is registered with the collection
        ' only after every entry has been added.
        Schemas.Add(oSchema)
    End Sub

    ''' <summary>
    ''' Property descriptors are taken from the concrete item type registered for
    ''' IUserDefinedCmStakeholder, not from this collection.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
        Dim mi As MethodInfo
        Dim t As Type

        t = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedCmStakeholder))
        ' The lookup takes only a public static PropertyDescriptors method, and FlattenHierarchy
        ' lets one declared on a base class of the item type be found as well.
        mi = t.GetMethod("PropertyDescriptors", BindingFlags.Public Or BindingFlags.Static Or BindingFlags.FlattenHierarchy)
        If mi Is Nothing Then
            ' If the item type has no such method, its properties are read through TypeDescriptor
            ' instead.
            Return TypeDescriptor.GetProperties(t)
        Else
            ' The method is static and takes no arguments, so it is invoked with no instance and
            ' no parameters, and its result is cast to a PropertyDescriptorCollection.
            Return CType(mi.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End If
    End Function
End Class
#End Region

End Namespace

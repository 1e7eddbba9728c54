' Maps rows of the USR_WEB_APP_TERM table to objects holding an application type, terms text,
' start and end dates, audit fields and a concurrency id. The collection's InitializeClass records
' the list and item interfaces and looks up their concrete types through App. InitializeSchema
' tells the base collection each property's column, type, requirement and key position. Fill
' narrows the base fill by application type and start date. Items read and write their values by
' property name through the base Getter and Setter, so those names have to match the schema's Name
' values.
Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

#Region " UserDefinedWebApplicationTerms "

    ''' <summary>
    ''' Typed collection of web application terms; it supplies class and schema metadata and passes
    ''' Fill, Add, Remove and item access through to BusinessObjectCollection with the item
    ''' interface type.
    ''' </summary>
    <System.Serializable()> _
    Public Class UserDefinedWebApplicationTerms
        Inherits BusinessObjectCollection
        Implements IUserDefinedWebApplicationTerms

        Sub New()
            MyBase.New()
        End Sub
        Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Serialization constructor; it hands the SerializationInfo and StreamingContext to the
        ''' base unchanged, which a Serializable type needs in order to be rebuilt from stored
        ''' state.
        ''' </summary>
        Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        Protected Overrides Sub InitializeClass()
            ' Only an empty Name is replaced, so a name already given to the collection is kept.
            If Name.Length = 0 Then Name = "UserDefinedWebApplicationTerms"
            CALNENIXNamespace = NamespaceEnum.CALNENIXUserDefinedInfo

            _ListInterface = GetType(IUserDefinedWebApplicationTerms)
            ' The concrete list and item types come from App's mapping for each interface, not
            ' from these classes by name, so whatever App maps the interfaces to is what the base
            ' collection works with.
            _ListType = App.GetAPITypeForInterface(_ListInterface)

            _ItemInterface = GetType(IUserDefinedWebApplicationTerm)
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)
        End Sub

        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebApplicationTerm Implements IUserDefinedWebApplicationTerms.Item
            Get
                ' An index out of range returns Nothing instead of throwing; with 3 items, indexes
                ' 0 to 2 return items while -1 or 3 return Nothing.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedWebApplicationTerm)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        Public Overridable Shadows Sub Fill(ByVal ApplicationType As String, ByVal StartDate As Date) Implements IUserDefinedWebApplicationTerms.Fill
            ' The filter is reset before the two entries are added, so criteria left from an
            ' earlier Fill on this collection are not meant to mix with these.
            Filter.Reset()
            Filter.Add("ApplicationType", ApplicationType)
            ' CStr formats the date with the current culture's short date pattern and adds the
            ' time only when it is not midnight, so the filter text depends on both the culture
            ' and the time part of StartDate.
            Filter.Add("StartDate", CStr(StartDate))
            MyBase.Fill()
        End Sub

        Public Overridable Shadows Function Add(ByVal Item As IUserDefinedWebApplicationTerm) As Integer Implements IUserDefinedWebApplicationTerms.Add
            MyBase.Add(Item)
            ' The index is read from Count after the base Add; with 4 items before the call, the
            ' result is 4, which is the new item's index when the base appends at the end.
            Return Count - 1
        End Function
        Public Overridable Shadows Function AddNew() As IUserDefinedWebApplicationTerm Implements IUserDefinedWebApplicationTerms.AddNew
            ' The new item is read back through Item using the index Add returned, so the caller
            ' gets the entry as the collection holds it.
            Return Item(Add(CreateNew))
        End Function

        ''' <summary>
        ''' Builds an item through the base without adding it to this collection; AddNew is the path
        ''' that both creates and adds.
        ''' </summary>
        Public Function CreateNew() As IUserDefinedWebApplicationTerm Implements IUserDefinedWebApplicationTerms.CreateNew
            Dim objItem As IUserDefinedWebApplicationTerm = CType(MyBase.BaseCreateNew, IUserDefinedWebApplicationTerm)
            ' AddedOn is stamped with the local time of this call, so each created item carries
            ' its own creation time.
            objItem.AddedOn = Date.Now
            Return objItem
        End Function

        Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedWebApplicationTerm) Implements IUserDefinedWebApplicationTerms.Remove
            MyBase.Remove(Item)
        End Sub

        ''' <summary>
        ''' Builds the single schema for this collection, named after the list interface's full
        ''' name, describing the table and each mapped column, then registers it in Schemas.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim SchemaInfo As ISchema

            SchemaInfo = New Schema
            ' Naming the schema after the list interface ties it to the same interface recorded in
            ' InitializeClass, which must run first so _ListInterface is set.
            SchemaInfo.Name = _ListInterface.FullName
            SchemaInfo.ItemCaption = "Web Application Term"

            SchemaInfo.TableName = "USR_WEB_APP_TERM"
            SchemaInfo.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            Dim objStringValuePI As StringValuePropertyInfo
            Dim objDateValuePI As DateValuePropertyInfo
            Dim objKeyPI As StringValuePropertyInfo
            Dim objKeyPI2 As StringValuePropertyInfo
            Dim objKeyPI3 As StringValuePropertyInfo
            Dim objKeyPI4 As DateValuePropertyInfo
            Dim objKeyPI5 As LongValuePropertyInfo

            ' The variable names do not mark keys: objKeyPI2 to objKeyPI5 describe ordinary
            ' columns with KeyPosition 0, while this ApplicationType entry and StartDate are the
            ' only ones with a nonzero KeyPosition.
            objKeyPI = New StringValuePropertyInfo
            With objKeyPI
                .Name = "ApplicationType"
                .ColumnName = "APPLICATION_TYPE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Application Type"
                .Description = "Application Type"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Public
                ' ApplicationType is a required non-Unicode string limited to 24 characters.
                .MaxLength = 24
            End With
            SchemaInfo.Add(objKeyPI)


            objKeyPI2 = New StringValuePropertyInfo
            With objKeyPI2
                ' Terms sets no MaxLength and is not required, so the schema itself places no
                ' length limit on the terms text.
                .Name = "Terms"
                .ColumnName = "TERMS"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Terms"
                .Description = "Terms"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            SchemaInfo.Add(objKeyPI2)

            objStringValuePI = New StringValuePropertyInfo
            With objStringValuePI
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                ' AddedBy is required, yet CreateNew fills only AddedOn, so AddedBy has to be
                ' given a value before a new item meets this rule.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20
            End With
            SchemaInfo.Add(objStringValuePI)

            objDateValuePI = New DateValuePropertyInfo
            With objDateValuePI
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to the
                ' time each row is created.
                .DefaultValue = Date.Now
            End With
            SchemaInfo.Add(objDateValuePI)

            objKeyPI3 = New StringValuePropertyInfo
            With objKeyPI3
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .MaxLength = 20
            End With
            SchemaInfo.Add(objKeyPI3)

            objKeyPI4 = New DateValuePropertyInfo
            With objKeyPI4
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            SchemaInfo.Add(objKeyPI4)

            ' The concurrency id is a required Long starting at 0, with the range 0 to
            ' 999999999999, which fits well inside Long.
            objKeyPI5 = New LongValuePropertyInfo
            With objKeyPI5
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            SchemaInfo.Add(objKeyPI5)
            ' A fresh instance is created before each reuse of objDateValuePI, so the StartDate
            ' and EndDate entries do not overwrite the AddedOn entry already added to the schema.
            objDateValuePI = New DateValuePropertyInfo

            With objDateValuePI
                .Name = "StartDate"
                .ColumnName = "START_DATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "Start Date"
                .Description = "Start Date"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' StartDate's KeyPosition of 8 together with ApplicationType's 1 gives the two
                ' keyed columns, the same two names Fill puts in its filter.
                .KeyPosition = 8
                .AccessModifier = AccessModifiers.Public
            End With
            SchemaInfo.Add(objDateValuePI)

            objDateValuePI = New DateValuePropertyInfo
            With objDateValuePI
                .Name = "EndDate"
                .ColumnName = "END_DATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.NormalProperty
                .Caption = "End Date"
                .Description = "End Date"
                .IsValueType = True
                ' EndDate is optional, unlike StartDate, so a term can be stored without an end.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Public
            End With
            SchemaInfo.Add(objDateValuePI)

            ' Nothing is visible to the base collection until the finished schema is added here.
            Schemas.Add(SchemaInfo)
        End Sub
        ''' <summary>
        ''' Returns property descriptors for the mapped item type: a public static
        ''' PropertyDescriptors method on that type, including one inherited from a base, is
        ''' preferred, and otherwise the standard TypeDescriptor properties of the type are used.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim _type As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedWebApplicationTerm))

            Dim mi As System.Reflection.MethodInfo = _type.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)

            If mi Is Nothing Then
                Return System.ComponentModel.TypeDescriptor.GetProperties(_type)
            Else
                ' The method is invoked as static with no arguments, and its result is cast to
                ' PropertyDescriptorCollection.
                Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function
    End Class

#End Region

#Region " UserDefinedWebApplicationTerm "

    ''' <summary>
    ''' Item class whose properties all store and read values by name through the base Getter and
    ''' Setter, using the same names as the schema entries.
    ''' </summary>
    <System.Serializable()> _
    Public Class UserDefinedWebApplicationTerm
        Inherits BusinessObject
        Implements IUserDefinedWebApplicationTerm

        Sub New()
            MyBase.New()
        End Sub

        Sub New(ByVal Container As IBusinessObjectCollection)
            ' Passing Nothing for the row makes the item with no DataRow behind it at
            ' construction.
            MyBase.New(Container, Nothing)
        End Sub
        Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
        Public Overridable Property ApplicationType() As String _
             Implements IUserDefinedWebApplicationTerm.ApplicationType
            Get
                ' Option Strict Off lets the Getter's result be converted here at run time; a
                ' value that cannot become a String raises an exception at this line.
                Return CType((Getter("ApplicationType")), String)
            End Get
            Set(ByVal Value As String)
                Setter("ApplicationType", Value)
            End Set
        End Property
        Public Overridable Property Terms() As String _
             Implements IUserDefinedWebApplicationTerm.Terms
            Get
                Return CType((Getter("Terms")), String)
            End Get
            Set(ByVal Value As String)
                Setter("Terms", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String _
        Implements IUserDefinedWebApplicationTerm.AddedBy
            Get
                Return CType((Getter("AddedBy")), String)
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date _
         Implements IUserDefinedWebApplicationTerm.AddedOn
            Get
                Return CType((Getter("AddedOn")), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String _
        Implements IUserDefinedWebApplicationTerm.ChangedBy
            Get
                Return CType((Getter("ChangedBy")), String)
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date _
         Implements IUserDefinedWebApplicationTerm.ChangedOn
            Get
                Return CType((Getter("ChangedOn")), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        Public Overridable Property ConcurrencyId() As Long _
        Implements IUserDefinedWebApplicationTerm.ConcurrencyId
            Get
                ' The stored value is converted to Long, matching the LongValuePropertyInfo
                ' described in the schema.
                Return CType((Getter("ConcurrencyId")), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        Public Overridable Property StartDate() As Date _
         Implements IUserDefinedWebApplicationTerm.StartDate
            Get
                Return CType((Getter("StartDate")), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("StartDate", Value)
            End Set
        End Property
        Public Overridable Property EndDate() As Date _
         Implements IUserDefinedWebApplicationTerm.EndDate
            Get
                ' EndDate is optional in the schema; if Getter returns Nothing for an unset value,
                ' CType gives Date's default value, 1/1/0001 at midnight, instead of an empty
                ' value.
                Return CType((Getter("EndDate")), Date)
            End Get
            Set(ByVal Value As Date)
                Setter("EndDate", Value)
            End Set
        End Property
    End Class

#End Region

End Namespace

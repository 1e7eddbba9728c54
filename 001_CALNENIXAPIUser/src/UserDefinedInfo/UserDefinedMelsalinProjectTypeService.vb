' Holds rows of the USR_MELSALIN_PROJECT_TYPE_SERVICE table as a business-object collection and
' its item type. InitializeClass resolves the concrete list and item types through the
' application's interface mapping. InitializeSchema then describes each column, the two-part key
' and a parent-child link to project type activities. Callers load rows with Fill or make new ones
' with CreateNew or AddNew, both of which stamp AddedOn. Item properties read and write their
' values by schema property name through Getter and Setter, so those names tie the two classes
' together.
#Region " Imports "

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core


#End Region

Namespace UserDefinedInfo

''' <summary>
''' Collection of project-type/service rows from USR_MELSALIN_PROJECT_TYPE_SERVICE. Each row is
''' keyed by ProjectTypeId and then ServiceCode.
''' </summary>
<System.Serializable()> Public Class UserDefinedMelsalinProjectTypeServices
    Inherits BusinessObjectCollection
    Implements IUserDefinedMelsalinProjectTypeServices

#Region " Class Code "

#Region " Constructors "

    Public Sub New()
        MyBase.new
    End Sub

    ''' <summary>
    ''' Passes the organization and unit ids straight to the base collection; this class keeps
    ''' neither of them itself.
    ''' </summary>
    Public Sub New(ByVal OrgId As String _
                 , ByVal OrgUnitId As String)
        MyBase.new(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Used when the collection sits under a parent object under the given name.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub
    ''' <summary>
    ''' Serialization constructor that hands the stored stream data to the base collection.
    ''' </summary>
    Public Sub New(info As SerializationInfo, context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

#End Region

#Region " Base Class Overrides "

    ''' <summary>
    ''' Must run before InitializeSchema, which reads _ListInterface.FullName to name the schema;
    ''' with _ListInterface still Nothing that read would throw.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
        ' The default name is applied only when Name is empty, so a name already given, for
        ' example through the parent-object constructor, is kept.
        If Not Me.Name.Length > 0 Then Me.Name = "UserDefinedMelsalinProjectTypeServices"
        CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
        _ListInterface = GetType(IUserDefinedMelsalinProjectTypeServices)
        ' The concrete list and item types come from the application's mapping for each interface
        ' rather than from the classes in this file, so another registered implementation can
        ' stand in for them.
        _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedMelsalinProjectTypeService)
        _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub

#End Region

#Region " Item - Collection "

    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectTypeService Implements IUserDefinedMelsalinProjectTypeServices.Item
        Get
            ' An index outside 0 to Count - 1 yields Nothing rather than an exception; with three
            ' items, indexes -1 and 3 both return Nothing.
            If nIndex >= 0 And nIndex < Me.Items.Count() Then
                Return DirectCast(MyBase.Item(nIndex), IUserDefinedMelsalinProjectTypeService)
            Else
                Return Nothing
            End If
        End Get
    End Property

#End Region

#Region " Add New / Constructor "

    ''' <summary>
    ''' Loads rows by both key parts at once, for example Fill(42, "ABC") asks for rows with
    ''' ProjectTypeId 42 and ServiceCode ABC. The filter is reset first so that criteria from an
    ''' earlier call are not combined with these two before the parameterless Fill runs.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal ProjectTypeId As Int64 _
                             , ByVal ServiceCode As String) Implements IUserDefinedMelsalinProjectTypeServices.Fill
        Filter.Reset()
        Filter.Add("ProjectTypeId", ProjectTypeId)
        Filter.Add("ServiceCode", ServiceCode)
        Fill()
    End Sub

    ''' <summary>
    ''' Returns Count - 1 as the new item's index, which holds as long as the base Add appends at
    ''' the end; adding to an empty collection returns 0.
    ''' </summary>
    Public Overridable Function Add(ByVal Item As IUserDefinedMelsalinProjectTypeService) As Integer Implements IUserDefinedMelsalinProjectTypeServices.Add
        MyBase.Add(CType(Item, IBusinessObject))
        Return Count - 1
    End Function

    ''' <summary>
    ''' Creates an item, appends it, then reads back the item at the index Add returned, so the
    ''' caller receives the entry that now sits in the collection.
    ''' </summary>
    Public Overridable Function AddNew() As IUserDefinedMelsalinProjectTypeService Implements IUserDefinedMelsalinProjectTypeServices.AddNew
        Return Me(Me.Add(Me.CreateNew))
    End Function

    ''' <summary>
    ''' The new item is not placed in the collection here; use Add or AddNew for that. The cast
    ''' throws if the object BaseCreateNew returns does not implement the item interface.
    ''' </summary>
    Public Overloads Function CreateNew() As IUserDefinedMelsalinProjectTypeService Implements IUserDefinedMelsalinProjectTypeServices.CreateNew
        Dim newItem As IUserDefinedMelsalinProjectTypeService = CType(Me.BaseCreateNew, IUserDefinedMelsalinProjectTypeService)
        newItem.AddedOn = Date.Now
        Return newItem
    End Function

    Public Overridable Sub Remove(ByVal Item As IUserDefinedMelsalinProjectTypeService) Implements IUserDefinedMelsalinProjectTypeServices.Remove
        MyBase.Remove(CType(Item, IBusinessObject))
    End Sub


#End Region

#Region " Schema "

    ''' <summary>
    ''' Builds the single schema for this collection, covering seven column properties and one child
    ''' list, and registers it in Schemas at the end.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        Dim newSchema As ISchema = New Schema
        newSchema.Name = _ListInterface.FullName
        newSchema.ItemCaption = "Project Type Service"
        newSchema.TableName = "USR_MELSALIN_PROJECT_TYPE_SERVICE"
        newSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        With newSchema
            Dim Property_ProjectTypeId As New LongValuePropertyInfo
            With Property_ProjectTypeId
                .Name = "ProjectTypeId"
                .ColumnName = "PROJECT_TYPE_ID"
                .Type = GetType(System.Int64)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value

                'captions
                .Caption = "Project Type"
                .Description = "Project Type"

                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition 1 here and 2 on ServiceCode make the two a key in that order; every
                ' other column uses 0 and is not part of it.
                .KeyPosition = 1
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private

                ' ProjectTypeId defaults to 0 and is accepted from 0 through 999999999999, the
                ' largest twelve-digit number.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With

            .Add(Property_ProjectTypeId)


            Dim Property_ServiceCode As New StringValuePropertyInfo
            With Property_ServiceCode
                .Name = "ServiceCode"
                .ColumnName = "SERVICE_CODE"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value

                'captions
                .Caption = "Service Code"
                .Description = "Service Code"

                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                ' ServiceCode holds at most 24 characters and, like every text column in this
                ' schema, is non-Unicode.
                .MaxLength = 24
            End With

            .Add(Property_ServiceCode)


            Dim Property_AddedBy As New StringValuePropertyInfo
            With Property_AddedBy
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value

                'captions
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                ' AddedBy is required, yet nothing in this file fills it, so callers must set it
                ' themselves; it holds at most 20 characters.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                .MaxLength = 20
            End With

            .Add(Property_AddedBy)

            Dim Property_AddedOn As New DateValuePropertyInfo
            With Property_AddedOn
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .type = GetType(System.DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value

                'captions
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to
                ' the time each item is created.
                .DefaultValue = Date.Now
            End With

            .Add(Property_AddedOn)


            Dim Property_ChangedBy As New StringValuePropertyInfo
            With Property_ChangedBy
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value

                'captions
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                ' The change pair ChangedBy and ChangedOn is optional, unlike the AddedBy and
                ' AddedOn pair.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                .MaxLength = 20
            End With

            .Add(Property_ChangedBy)

            Dim Property_ChangedOn As New DateValuePropertyInfo
            With Property_ChangedOn
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .type = GetType(System.DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value

                'captions
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
            End With

            .Add(Property_ChangedOn)

            ' ConcurrencyId is required, defaults to 0 and shares the 0 to 999999999999 range used
            ' for ProjectTypeId.
            Dim Property_Concurrency As New LongValuePropertyInfo
            With Property_Concurrency
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(System.Int64)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value

                'captions
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"

                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private

                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With

            .Add(Property_Concurrency)


            ' Child list of project type activities, exposed on each item through the read-only
            ' UserDefinedMelsalinProjectTypeActivities property.
            Dim Property_ProjectTypeActivities As New ListPropertyInfo
            With Property_ProjectTypeActivities
                .Name = "UserDefinedMelsalinProjectTypeActivities"
                .type = GetType(IUserDefinedMelsalinProjectTypeActivities)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ChildProperty
                .IsValueType = False
                With .Relationship
                    .TargetCollectionInterface = GetType(IUserDefinedMelsalinProjectTypeActivities)
                    .MinOccurs = 0
                    .MaxOccurs = 0
                    ' Each RelationshipPair matches a property on this item to the same-named
                    ' property on an activity; both key parts are needed, since ProjectTypeId
                    ' alone would match the activities of every service under that project type.
                    .Add(New RelationshipPair("ProjectTypeId", "ProjectTypeId"))
                    .Add(New RelationshipPair("ServiceCode", "ServiceCode"))
                    .RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.ParentChild
                End With
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
            End With

            .Add(Property_ProjectTypeActivities)


        End With

        Schemas.Add(newSchema)

    End Sub

#End Region

#Region " Property Descriptors "

    ''' <summary>
    ''' Resolves the concrete item type, then prefers a public shared PropertyDescriptors method on
    ''' it, including one inherited from a base class because of FlattenHierarchy. When no such
    ''' method exists it falls back to TypeDescriptor reflection over that type's properties.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
        Dim descriptorMethod As System.Reflection.MethodInfo
        Dim apiType As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProjectTypeService))
        descriptorMethod = apiType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
        If descriptorMethod Is Nothing Then
            Return TypeDescriptor.GetProperties(apiType)
        Else
            ' Called as a shared method, with no target object and no arguments, and its result
            ' cast to the descriptor collection.
            Return CType(descriptorMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End If
    End Function

#End Region

End Class

''' <summary>
''' Item type whose typed properties are views over values the base object stores, each reached by
''' its schema property name.
''' </summary>
<Serializable()> Public Class UserDefinedMelsalinProjectTypeService
    Inherits BusinessObject
    Implements IUserDefinedMelsalinProjectTypeService


#Region " Class Code "

#Region " Constructors "

    Public Sub New()
        MyBase.new()

    End Sub

    ''' <summary>
    ''' Creates an empty item that belongs to the given collection, passing Nothing for the row,
    ''' unlike the next overload, which builds the item from an existing DataRow.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.new(Container, Nothing)

    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.new(Container, Row)

    End Sub

    ''' <summary>
    ''' Builds an item straight from a schema, with no container collection.
    ''' </summary>
    Public Sub New(ByVal Schema As ISchema)
        MyBase.new(Schema)
    End Sub

    Public Sub New(info As SerializationInfo, context As StreamingContext)
        MyBase.new(info, context)
    End Sub

#End Region

#End Region

#Region " Schema Interface "


#Region " Properties "

    ''' <summary>
    ''' Getter and Setter take the schema property name, so each string in these properties must
    ''' match a Name set in InitializeSchema; a mismatch only shows up at run time.
    ''' </summary>
    Public Overridable Property ProjectTypeId() As Int64 Implements IUserDefinedMelsalinProjectTypeService.ProjectTypeId
        Get
            Return CType(Me.Getter("ProjectTypeId"), Int64)
        End Get
        Set(ByVal Value As Int64)
            Me.Setter("ProjectTypeId", Value)
        End Set
    End Property

    Public Overridable Property ServiceCode() As String Implements IUserDefinedMelsalinProjectTypeService.ServiceCode
        Get
            Return CType(Me.Getter("ServiceCode"), String)
        End Get
        Set(ByVal Value As String)
            Me.Setter("ServiceCode", Value)
        End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinProjectTypeService.AddedBy
        Get
            Return CType(Me.Getter("AddedBy"), String)
        End Get
        Set(ByVal Value As String)
            Me.Setter("AddedBy", Value)
        End Set
    End Property

    ''' <summary>
    ''' The value read here for a new item is the one CreateNew set when the item was made.
    ''' </summary>
    Public Overridable Property AddedOn() As DateTime Implements IUserDefinedMelsalinProjectTypeService.AddedOn
        Get
            Return CType(Me.Getter("AddedOn"), DateTime)
        End Get
        Set(ByVal Value As DateTime)
            Me.Setter("AddedOn", Value)
        End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinProjectTypeService.ChangedBy
        Get
            Return CType(Me.Getter("ChangedBy"), String)
        End Get
        Set(ByVal Value As String)
            Me.Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedMelsalinProjectTypeService.ChangedOn
        Get
            Return CType(Me.Getter("ChangedOn"), DateTime)
        End Get
        Set(ByVal Value As DateTime)
            Me.Setter("ChangedOn", Value)
        End Set
    End Property

    Public Overridable Property ConcurrencyId() As Int64 Implements IUserDefinedMelsalinProjectTypeService.ConcurrencyId
        Get
            Return CType(Me.Getter("ConcurrencyId"), Int64)
        End Get

        Set(ByVal Value As Int64)
            Me.Setter("ConcurrencyId", Value)
        End Set
    End Property


    ''' <summary>
    ''' Read-only, so callers work with the child collection that Getter returns for the child list
    ''' name rather than replacing it; Bindable marks it for data binding.
    ''' </summary>
    <Bindable(True)> Public Overridable ReadOnly Property _
    UserDefinedMelsalinProjectTypeActivities() as IUserDefinedMelsalinProjectTypeActivities
         Get
             Return Ctype(Getter("UserDefinedMelsalinProjectTypeActivities"), IUserDefinedMelsalinProjectTypeActivities)
         End Get
     End Property


#End Region

#End Region

End Class

End Namespace

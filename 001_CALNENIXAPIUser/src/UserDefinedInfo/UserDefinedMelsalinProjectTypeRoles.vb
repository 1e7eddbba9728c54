' Defines a typed collection and its item type for rows of the USR_MELSALIN_PROJECT_TYPE_ROLE
' table, keyed by a project type id and a role code. The collection's InitializeSchema maps each
' property name to a column, with key positions, required flags and limits. The item's properties
' read and write through Getter and Setter by those same names, so a name changed in one place
' must change in the other. Fill resets the filter, adds both key values and then runs the
' parameterless Fill, while AddNew builds an item through CreateNew and appends it. Concrete list
' and item types are resolved from their interfaces at run time through
' Global.App.GetAPITypeForInterface.
Imports System.ComponentModel

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

    ''' <summary>
    ''' Typed collection of project type role items; it is marked Serializable and has a constructor
    ''' taking SerializationInfo and StreamingContext so it can be rebuilt when deserialized.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedMelsalinProjectTypeRoles

        Inherits BusinessObjectCollection
        Implements IUserDefinedMelsalinProjectTypeRoles
        
        '-----------------------------------------------------------------------------
        '   Constructor 
        '-----------------------------------------------------------------------------
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        '-----------------------------------------------------------------------------
        '    Single Key Constructor
        '-----------------------------------------------------------------------------
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Called when a serialized instance is rebuilt; it only forwards both arguments to the
        ''' base class.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' Sets the default name only when none was given, so a name passed to the
        ''' Name/ParentObject constructor is kept.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            If Name.Length = 0 Then Name = "UserDefinedMelsalinProjectTypeRoles"
            Me.CALNENIXNamespace = NamespaceEnum.API_UserDefinedInfo
            Me._ListInterface = GetType(IUserDefinedMelsalinProjectTypeRoles)
            ' Each type lookup depends on the interface set on the line before it, so the
            ' assignments must stay in this order.
            Me._ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            Me._ItemInterface = GetType(IUserDefinedMelsalinProjectTypeRole)
            Me._ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

        End Sub

        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectTypeRole Implements IUserDefinedMelsalinProjectTypeRoles.Item
            Get
                ' An out-of-range index returns Nothing instead of throwing; with three items,
                ' both 3 and -1 give Nothing.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return MyBase.Item(nIndex)
                Else
                    Return Nothing
                End If
            End Get
        End Property


        Public Overridable Overloads Sub Fill( _
              ByVal ProjectTypeId As Long _
              ,ByVal RoleCode As String _
        ) Implements IUserDefinedMelsalinProjectTypeRoles.Fill


            ' Clears conditions left by any earlier call, so a second Fill does not combine its
            ' values with the previous ones.
            Filter.Reset()

            Filter.Add("ProjectTypeId", ProjectTypeId)
            Filter.Add("RoleCode", RoleCode)
            ' The parameterless Fill loads rows using the two conditions just added, one for each
            ' key part defined in InitializeSchema.
            Fill()

        End Sub

        Public Overridable Function Add(ByVal Item As IUserDefinedMelsalinProjectTypeRole) As Integer Implements IUserDefinedMelsalinProjectTypeRoles.Add
            MyBase.Add(Item)
            ' The returned index assumes the base Add appends at the end; with two items already
            ' present, the new item is at Count - 1 = 2.
            Return Me.Count - 1
        End Function

        Public Overridable Function AddNew() As IUserDefinedMelsalinProjectTypeRole Implements IUserDefinedMelsalinProjectTypeRoles.AddNew
            ' CreateNew builds the item, Add appends it and returns its index, and Items reads the
            ' same item back at that index.
            Return Items(Add(CreateNew))
        End Function

        Public Function CreateNew() As IUserDefinedMelsalinProjectTypeRole Implements IUserDefinedMelsalinProjectTypeRoles.CreateNew
            ' BaseCreateNew builds an instance that is assigned to the item interface, whose
            ' concrete type InitializeClass resolved.
            Dim oItem As IUserDefinedMelsalinProjectTypeRole = MyBase.BaseCreateNew()
            ' Stamps the creation time on each new item, so every item gets its own time rather
            ' than the schema's DefaultValue.
            oItem.AddedOn = Date.Now()
            Return oItem
        End Function


        Public Overridable Sub Remove(ByVal Item As IUserDefinedMelsalinProjectTypeRole) Implements IUserDefinedMelsalinProjectTypeRoles.Remove
            MyBase.Remove(Item)
        End Sub


        ''' <summary>
        ''' Builds the single schema for this collection; its Name uses _ListInterface, so
        ''' InitializeClass must have set that field before this runs.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            Dim aProperty As StringValuePropertyInfo
            Dim dProperty As DateValuePropertyInfo

            Dim oSchema As ISchema = New Schema
            oSchema.Name = _ListInterface.FullName
            oSchema.ItemCaption = "Project Type Role"
            oSchema.TableName = "USR_MELSALIN_PROJECT_TYPE_ROLE"
            oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table


            'ID
            Dim ProjectTypeIdProperty As New LongValuePropertyInfo()

            With ProjectTypeIdProperty

                .Name = "ProjectTypeId"
                .ColumnName = "PROJECT_TYPE_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Project Type Id"
                .Description = "Project Type Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition 1 makes the project type id the first part of the composite key;
                ' properties with KeyPosition 0 are not part of it.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.GetOnly
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999

            End With
            oSchema.Add(ProjectTypeIdProperty)

            Dim RoleCodeProperty As New CodePropertyInfo()
            With RoleCodeProperty
                .Name = "RoleCode"
                .ColumnName = "ROLE_CODE"
                ' The schema records this property as AppCode, while the item exposes it as ICode
                ' through Getter and Setter.
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Role"
                .Description = "Role"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition 2 makes the role code the second key part, after ProjectTypeId.
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.GetOnly
                ' The Subsystem "USR" and Type "PROJECT_ROLES" values are attached as parameters
                ' of this code property, each created with False as its third argument.
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "PROJECT_ROLES", False))

            End With
            oSchema.Add(RoleCodeProperty)

            aProperty = New StringValuePropertyInfo()

            With aProperty
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.GetOnly
                ' Audit user names are limited to 20 characters; the same limit is set for
                ' ChangedBy below.
                .MaxLength = 20

            End With
            oSchema.Add(aProperty)

            dProperty = New DateValuePropertyInfo()
            With dProperty
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.GetOnly
                ' Date.Now is read once, when the schema is built, so CreateNew sets AddedOn to the
                ' time each row is created.
                .DefaultValue = Date.Now()
            End With
            oSchema.Add(dProperty)

            aProperty = New StringValuePropertyInfo()

            With aProperty
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                ' ChangedBy and ChangedOn are not required, so a row that has only been added can
                ' leave them empty.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.GetOnly
                .MaxLength = 20
            End With
            oSchema.Add(aProperty)

            dProperty = New DateValuePropertyInfo()
            With dProperty
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.GetOnly
            End With
            oSchema.Add(dProperty)

            'ID
            Dim ConcurrencyIdProperty As New LongValuePropertyInfo()

            With ConcurrencyIdProperty

                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                ' ConcurrencyId is required and defaults to 0, within the range 0 to 999999999999
                ' set below.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.GetOnly
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999

            End With
            oSchema.Add(ConcurrencyIdProperty)

            ' The schema only takes effect once it is registered in Schemas.
            Schemas.Add(oSchema)

        End Sub

        ''' <summary>
        ''' Resolves the concrete item type and returns its descriptors. If that type has a public
        ''' static PropertyDescriptors method, including one inherited through FlattenHierarchy, it
        ''' is invoked. Otherwise the standard TypeDescriptor.GetProperties result is returned.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection

            Dim T As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProjectTypeRole))
            Dim m As Reflection.MethodInfo = T.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
            If m Is Nothing Then
                Return TypeDescriptor.GetProperties(T)
            Else
                Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If

        End Function


    End Class


    ''' <summary>
    ''' One project type role row; every property value is stored and read through the base Getter
    ''' and Setter under the schema's property names.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedMelsalinProjectTypeRole

        Inherits BusinessObject
        Implements IUserDefinedMelsalinProjectTypeRole

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Creates an item that belongs to a collection, passing Nothing for the data row.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Creates an item that belongs to a collection and is built from an existing data row.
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

        Public Overridable Property ProjectTypeId() As Long Implements IUserDefinedMelsalinProjectTypeRole.ProjectTypeId
            Get
                ' Getter returns the value stored under "ProjectTypeId", which must match the Name
                ' given in the collection's schema.
                Return Getter("ProjectTypeId")
            End Get
            Set(ByVal Value As Long)
                Setter("ProjectTypeId", Value)
            End Set
        End Property

        Public Overridable Property RoleCode() As ICode Implements IUserDefinedMelsalinProjectTypeRole.RoleCode
            Get
                Return Getter("RoleCode")
            End Get
            Set(ByVal Value As ICode)
                Setter("RoleCode", Value)
            End Set
        End Property
        Public Overridable Property RoleCodeString() As String Implements IUserDefinedMelsalinProjectTypeRole.RoleCodeString
            Get
                ' Returns an empty string when no role code is set, instead of failing on a
                ' Nothing object.
                Dim oCode As ICode = Getter("RoleCode")
                If oCode Is Nothing Then Return String.Empty
                Return oCode.Code
            End Get
            Set(ByVal Value As String)
                ' The lookup goes through the current RoleCode's List, so RoleCode must already
                ' hold a code before this setter is used; the string is matched there and
                ' converted back to a code object.
                Me.RoleCode = Me.RoleCode.List.Item(Value).ToCodeObject
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinProjectTypeRole.AddedBy
            Get
                Return Getter("AddedBy")
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date Implements IUserDefinedMelsalinProjectTypeRole.AddedOn
            Get
                ' Reads the value that CreateNew stamped with Date.Now, unless it was overwritten
                ' later.
                Return Getter("AddedOn")
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinProjectTypeRole.ChangedBy
            Get
                Return Getter("ChangedBy")
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedMelsalinProjectTypeRole.ChangedOn
            Get
                Return Getter("ChangedOn")
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinProjectTypeRole.ConcurrencyId
            Get
                ' Reads the value stored under "ConcurrencyId", whose schema default is 0.
                Return Getter("ConcurrencyId")
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

    End Class

End Namespace

Namespace UserDefinedInfo
    ''' <summary>
    ''' Contains a collection of UserDefinedMelsalinProjectTypeActivity rows
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedMelsalinProjectTypeActivities
        Inherits Core.BusinessObjectCollection
        Implements IUserDefinedMelsalinProjectTypeActivities


#Region "Constructors"
        ''' <summary>
        ''' Initializes a new instance of the class.
        ''' </summary>
        Public Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the class.
        ''' </summary>
        ''' <param name="OrgId">The Id of the person or organization with which this collection is associated.</param>
        ''' <param name="OrgUnitId">The Id of the operating unit context in which this collection is associated.</param>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.new(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Create a new collection that is dependent on a parent object
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
            MyBase.new(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the class from a serialization stream.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' This constructor is used during deserialization and hands the stored state to the
            ' base class.
            MyBase.new(info, context)
        End Sub
#End Region

#Region "InitializeClass"
        ''' <summary>
        ''' Sets the values of the Name, CALNENIXNamespace, _ListInterface, _ListType, _ItemInterface, and _ItemType fields.
        ''' </summary>
        ''' <remarks>
        ''' The default value of _ItemInterface is derived from the name of the collection interface: by convention, the collection interface name is the same as the associated item interface name, suffixed with 's'. Therefore, the singular form of a collection interface name yields the name of the item interface. The initialization of the _ItemInterface field assumes this convention, however if the convention has not been followed then you must explicitly set the _ItemInterface field.
        ''' </remarks>
        Protected Overrides Sub InitializeClass()
            ' The default name is set only when none was supplied. A name given through the
            ' parent-object constructor is kept.
            If Me.Name.Length = 0 Then
                Me.Name = "UserDefinedMelsalinProjectTypeActivities"
            End If
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.USR
            _ListInterface = GetType(IUserDefinedMelsalinProjectTypeActivities)
            ' The concrete list and item types are resolved from their interfaces rather than
            ' fixed in this class.
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedMelsalinProjectTypeActivity)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

        End Sub
#End Region

#Region "Object properties"
        ''' <summary>
        ''' Gets the indexed IUserDefinedMelsalinProjectTypeActivity from the collection
        ''' </summary>
        ''' <value></value>
        ''' <returns>The indexed IUserDefinedMelsalinProjectTypeActivity</returns>
        ''' <remarks>If the indexed object does not exist (eg an incorrect index was provided) this property returns nothing</remarks>
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectTypeActivity Implements IUserDefinedMelsalinProjectTypeActivities.Item
            Get
                ' An index below zero or at or past Count returns Nothing instead of raising an
                ' exception, so callers must check the result for Nothing.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return MyBase.Item(nIndex)
                Else
                    Return Nothing
                End If
            End Get
        End Property
#End Region

#Region "Fill methods"
        ''' <summary>
        ''' Fill the collection with rows matching the search criteria provided
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal ProjectTypeId As Long, ByVal ServiceCode As String, ByVal ActivityCode As String) Implements IUserDefinedMelsalinProjectTypeActivities.Fill

            ' Reset clears the criteria from any earlier Fill. Without it, the new conditions
            ' would be added to the old ones.
            Filter.Reset()
            ' Filter values are passed as strings, so the numeric key is converted first. For
            ' example, 42 becomes "42".
            Filter.Add("ProjectTypeId", CStr(ProjectTypeId))
            Filter.Add("ServiceCode", ServiceCode)
            Filter.Add("ActivityCode", ActivityCode)
            ' Runs the load using only the three key conditions set above. These match KeyPosition
            ' 1 to 3 in the schema.
            Fill()
        End Sub

#End Region

#Region "Add / Remove / Create"
        ''' <summary>
        ''' Allows an existing UserDefinedMelsalinProjectTypeActivity to be added to the collection 
        ''' </summary>
        ''' <param name="Item">An existing UserDefinedMelsalinProjectTypeActivity to be added to the collection</param>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectTypeActivity) As Integer Implements IUserDefinedMelsalinProjectTypeActivities.Add
            MyBase.Add(Item)
            ' The returned index is the last position in the collection. For example, with 3 rows
            ' before the add, Count becomes 4 and 3 is returned. AddNew passes this index straight
            ' to Item.
            Return Count - 1
        End Function

        ''' <summary>
        ''' Create a new UserDefinedMelsalinProjectTypeActivity and add it to the collection
        ''' </summary>
        ''' <returns>A new UserDefinedMelsalinProjectTypeActivity</returns>
        Public Overridable Function AddNew() As IUserDefinedMelsalinProjectTypeActivity Implements IUserDefinedMelsalinProjectTypeActivities.AddNew
            ' The order matters here. CreateNew builds the row, Add appends it and gives its
            ' index, and the indexer reads the row back. A bad index would make the indexer return
            ' Nothing rather than throw.
            Return Item(Add(CreateNew()))
        End Function

        ''' <summary>
        ''' Create a new UserDefinedMelsalinProjectTypeActivity
        ''' </summary>
        Public Function CreateNew() As IUserDefinedMelsalinProjectTypeActivity Implements IUserDefinedMelsalinProjectTypeActivities.CreateNew
            Dim objItem As IUserDefinedMelsalinProjectTypeActivity = BaseCreateNew()
            objItem.AddedOn = Date.Now
            Return objItem
        End Function

        ''' <summary>
        ''' Remove the indicated item from the collection
        ''' </summary>
        ''' <param name="Item">The UserDefinedMelsalinProjectTypeActivity to be removed</param>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMelsalinProjectTypeActivity) Implements IUserDefinedMelsalinProjectTypeActivities.Remove
            MyBase.Remove(Item)
        End Sub
#End Region

#Region "InitializeSchema method"
        ''' <summary>
        ''' Sets the Schemas collection (CALNENIX.API.Core.Schema objects). Do not call this method directly.
        ''' </summary>
        ''' <remarks>Each collection is assigned a schema, which defines the properties collectively handled by the collection and its contained objects.
        ''' The schema also defines the interface between the business objects and the database table they reference from an ‘object identity’ or persistence perspective. 
        ''' The object properties, including whether those properties are required vs. optional, their respective data type, and any default values, are defined in the schema. 
        ''' The schema also defines the primary key(s) and other unique keys of the object. </remarks>
        Protected Overrides Sub InitializeSchema()
            Dim objSchema As Core.ISchema
            Dim objStringValueProperty As Core.StringValuePropertyInfo
            Dim objDateValueProperty As Core.DateValuePropertyInfo
            Dim objLongValueProperty As Core.LongValuePropertyInfo

            objSchema = New Core.Schema

            ' The schema is named after the collection interface's full name, not after the table.
            objSchema.Name = Me._ListInterface.FullName
            objSchema.ItemCaption = "Project Type Activity"
            objSchema.TableName = "USR_MELSALIN_PROJECT_TYPE_ACTIVITY"
            objSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

            objLongValueProperty = New Core.LongValuePropertyInfo
            With objLongValueProperty
                .Name = "ProjectTypeId"
                .ColumnName = "PROJECT_TYPE_ID"
                .Type = GetType(Long)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Project Type"
                .Description = "Project Type"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' ProjectTypeId, ServiceCode and ActivityCode together form the key, in positions
                ' 1, 2 and 3. No one of them identifies a row alone.
                .KeyPosition = 1
                .AccessModifier = Enumerations.AccessModifiers.Assembly
                .DefaultValue = 0
                .MinValue = 0
                ' The allowed range is 0 to 999999999999, which is twelve digits. A new row starts
                ' at the minimum, 0.
                .MaxValue = 999999999999

            End With
            objSchema.Add(objLongValueProperty)

            objStringValueProperty = New Core.StringValuePropertyInfo
            With objStringValueProperty
                .Name = "ServiceCode"
                .ColumnName = "SERVICE_CODE"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Service Code"
                .Description = "Service Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = Enumerations.AccessModifiers.Assembly
                ' Service codes longer than 24 characters fall outside this column's limit.
                ' Activity codes below use the same limit.
                .MaxLength = 24

            End With
            objSchema.Add(objStringValueProperty)

            objStringValueProperty = New Core.StringValuePropertyInfo
            With objStringValueProperty
                .Name = "ActivityCode"
                .ColumnName = "ACTIVITY_CODE"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Activity Code"
                .Description = "Activity Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = Enumerations.AccessModifiers.Assembly
                .MaxLength = 24

            End With
            objSchema.Add(objStringValueProperty)

            objStringValueProperty = New Core.StringValuePropertyInfo
            With objStringValueProperty
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                ' The added-by and added-on values are required, while the modified-by and
                ' modified-on values below are optional. A brand-new row can therefore have no
                ' modification data.
                .IsRequired = True
                .Unicode = False
                ' KeyPosition 0 marks a column that is not part of the key. This applies to all
                ' the audit and concurrency columns.
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Assembly
                ' User IDs in both audit columns are limited to 20 characters.
                .MaxLength = 20

            End With
            objSchema.Add(objStringValueProperty)

            objDateValueProperty = New Core.DateValuePropertyInfo
            With objDateValueProperty
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Assembly
                ' Date.Now is read once, while this schema is being built, so CreateNew sets AddedOn
                ' to the time each row is created.
                .DefaultValue = Date.Now

            End With
            objSchema.Add(objDateValueProperty)

            objStringValueProperty = New Core.StringValuePropertyInfo
            With objStringValueProperty
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Assembly
                .MaxLength = 20

            End With
            objSchema.Add(objStringValueProperty)

            objDateValueProperty = New Core.DateValuePropertyInfo
            With objDateValueProperty
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                ' Unlike AddedOn, this date has no default value.
                .AccessModifier = Enumerations.AccessModifiers.Assembly
            End With
            objSchema.Add(objDateValueProperty)

            objLongValueProperty = New Core.LongValuePropertyInfo
            With objLongValueProperty
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Assembly
                ' ConcurrencyId is required and starts at 0 on a new row. It uses the same 0 to
                ' 999999999999 range as ProjectTypeId.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999

            End With
            objSchema.Add(objLongValueProperty)

            ' The schema takes effect only once it is added to Schemas. Every property defined
            ' above must be added to objSchema before this line.
            Me.Schemas.Add(objSchema)

        End Sub
#End Region

#Region "PropertyDescriptors method"
        ''' <summary>
        ''' Returns a collection of PropertyDescriptor-derived classes that describe the properties of the objects in the collection.
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>Use this method in your application to get a list a collection object’s properties. These properties can then be programatically manipulated.</remarks>
        Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim objType As Type
            Dim objMI As System.Reflection.MethodInfo


            ' The item type is looked up from the interface, so descriptors describe whatever
            ' concrete type is registered for it.
            objType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProjectTypeActivity))

            ' FlattenHierarchy lets a public Shared PropertyDescriptors method declared on a base
            ' class of the item type be found. If more than one public Shared overload has that
            ' name, GetMethod raises AmbiguousMatchException.
            objMI = objType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)

            ' If the item type has no such method, its descriptors come from TypeDescriptor
            ' instead.
            If objMI Is Nothing Then
                Return System.ComponentModel.TypeDescriptor.GetProperties(objType)
            Else
                ' The first Nothing is the target, because the method is Shared. The second means
                ' no arguments are passed.
                Return CType(objMI.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If


        End Function
#End Region

    End Class

    ''' <summary>
    ''' Holds a project type activity row
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedMelsalinProjectTypeActivity
        Inherits Core.BusinessObject
        Implements IUserDefinedMelsalinProjectTypeActivity

#Region "Constructors"
        ''' <summary>
        ''' Initializes a new instance of the class.
        ''' </summary>
        Public Sub New()
            MyBase.new()
        End Sub


        ''' <summary>
        ''' Initializes a new instance of the class.
        ''' </summary>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
            ' No DataRow is given here, so the row is not built from existing loaded data.
            MyBase.new(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the class.
        ''' </summary>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.new(Container, Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the class.
        ''' </summary>
        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.new(Schema)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the class from a serialization stream.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.new(info, context)
        End Sub
#End Region

#Region "Object Properties"
        ''' <summary>
        ''' Specifies the Project Type (numeric identifier) used to filter the group of activities to be associated with the project.  [Project Type ID]
        ''' </summary>
        Public Overridable Property ProjectTypeId() As Long Implements IUserDefinedMelsalinProjectTypeActivity.ProjectTypeId
            Get
                ' The getter returns an Object, which is converted to Long here. The conversion
                ' succeeds only if the stored value can be converted to Long.
                Return CType(MyBase.Getter("ProjectTypeId"), Long)
            End Get
            Set(ByVal Value As Long)
                MyBase.Setter("ProjectTypeId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Uniquely identifies service offerings provided to customers.  [Service Code]
        ''' </summary>
        Public Overridable Property ServiceCode() As String Implements IUserDefinedMelsalinProjectTypeActivity.ServiceCode
            Get
                Return CType(MyBase.Getter("ServiceCode"), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Setter("ServiceCode", Value)
            End Set
        End Property

        ''' <summary>
        ''' Specifies the activities available to be associated with projects of the corresponding project type.  [Activity Code]
        ''' </summary>
        Public Overridable Property ActivityCode() As String Implements IUserDefinedMelsalinProjectTypeActivity.ActivityCode
            Get
                Return CType(MyBase.Getter("ActivityCode"), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Setter("ActivityCode", Value)
            End Set
        End Property

        ''' <summary>
        ''' Contains the ID of the application user that added the row.  [Added By]
        ''' </summary>
        Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinProjectTypeActivity.AddedBy
            Get
                Return CType(MyBase.Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Setter("AddedBy", Value)
            End Set
        End Property

        ''' <summary>
        ''' Contains the date on which the row was created.  [Added On]
        ''' </summary>
        Public Overridable Property AddedOn() As Date Implements IUserDefinedMelsalinProjectTypeActivity.AddedOn
            Get
                Return CType(MyBase.Getter("AddedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                MyBase.Setter("AddedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' Contains the ID of the application user that last modified the row.  [Modified By]
        ''' </summary>
        Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinProjectTypeActivity.ChangedBy
            Get
                Return CType(MyBase.Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                MyBase.Setter("ChangedBy", Value)
            End Set
        End Property

        ''' <summary>
        ''' Contains the date when the row was last modified.  [Modified On]
        ''' </summary>
        Public Overridable Property ChangedOn() As Date Implements IUserDefinedMelsalinProjectTypeActivity.ChangedOn
            Get
                Return CType(MyBase.Getter("ChangedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                MyBase.Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' Contains the incremental concurrency value for the row.  [Concurrency Id]
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinProjectTypeActivity.ConcurrencyId
            Get
                Return CType(MyBase.Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                MyBase.Setter("ConcurrencyId", Value)
            End Set
        End Property
#End Region

    End Class

End Namespace
